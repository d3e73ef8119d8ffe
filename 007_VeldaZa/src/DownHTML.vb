Imports System.IO
Imports System.IO.File
Imports System.Runtime.Serialization.Formatters.Binary
Imports Syncfusion.Windows.Forms.Tools
Imports Compona.Windows.Forms
Imports Compona.SourceCode
Imports VeldaZa.MainForm

Public Class DownHTML

#Region " Variables etc. "
    ''' <summary>
    ''' Startup folder of the application; DownHTML_Load builds the path of the syntax
    ''' definition file from it.
    ''' </summary>
    Public Appath As String = AppDomain.CurrentDomain.BaseDirectory & Path.DirectorySeparatorChar
    ''' <summary>
    ''' One dialog is kept for the form's whole life, so every SFDlg call reuses the same
    ''' instance and its settings.
    ''' </summary>
    Public SFD As New System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' Path of the last confirmed save. SFDlg offers it as the default name and replaces it
    ''' after each save; it is empty until the first one.
    ''' </summary>
    Dim strfileName As String
    Public MainForm As MainForm
    Public Nwindow As Integer = 1
#End Region

#Region " Code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Binds the editor to SyntaxDocument1, the document SFDlg writes out, so the text
        ' shown and the text saved are the same.
        Me.txtHTML.Document = Me.SyntaxDocument1
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        ' The port box is checked with IsNumeric first: "8080" becomes port 8080, while an
        ' empty box or "abc" passes 0. The returned string, fetched or not, replaces the whole
        ' editor text.
        txtHTML.Document.Text = GetHTMLPage(txtAddress.Text, chkUseProxy.Checked, _
         txtProxyAddress.Text, IIf(IsNumeric(txtProxyPort.Text), txtProxyPort.Text, 0), txtUserName.Text, _
              txtPassword.Text, txtDomain.Text)
    End Sub

    ' Gets the HTML page from the specified URL
    Public Function GetHTMLPage(ByVal URL As String, Optional ByVal UseProxy As Boolean = False, _
     Optional ByVal ProxyAddress As String = "", Optional ByVal ProxyPort As Integer = 0, _
      Optional ByVal UserName As String = "", Optional ByVal PassWord As String = "", _
        Optional ByVal Domain As String = "") As String
        ' Any failure, such as a bad URL, an unreachable host, a proxy refusal or the timeout,
        ' lands in the Catch. It shows a message and lets the function end without a Return,
        ' so it yields Nothing.
        Try
            Dim Request As System.Net.WebRequest = System.Net.WebRequest.Create(URL)
            If UseProxy = True Then
                ' When a proxy is used, credentials are always attached to it, even if the
                ' username and password are empty. A non-empty domain selects the three-part
                ' credential.
                Dim WebProxy As New System.Net.WebProxy(ProxyAddress, ProxyPort)
                If Domain <> "" Then
                    WebProxy.Credentials = _
                     New System.Net.NetworkCredential(UserName, PassWord, Domain)
                Else
                    WebProxy.Credentials = _
                     New System.Net.NetworkCredential(UserName, PassWord)
                End If
                Request.Proxy = WebProxy
            End If

            Request.Method = "GET"

            ' Timeout after 2 minutes
            Request.Timeout = 120000

            Dim Response As System.Net.WebResponse = Request.GetResponse
            ' The whole response body is read into memory in one call and decoded as UTF-8
            ' before it is returned.
            Dim Stream As New System.IO.StreamReader(Response.GetResponseStream, System.Text.Encoding.UTF8)

            Dim sHTML As String = Stream.ReadToEnd
            ' Closing the reader also closes the response stream beneath it.
            Stream.Close()

            Return sHTML
        Catch ex As Exception
            MsgBox("Could not read html page. Please check the URL is valid!")
        End Try
    End Function

    Private Sub DownHTML_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Brings the proxy fields in line with the checkbox's starting state before the user
        ' touches anything.
        Call SetupEnabled()
        Me.txtHTML.Document.SyntaxFile = Me.Appath + ".\bin\HTML.syn"
    End Sub

    Private Sub SetupEnabled()
        ' All five proxy fields follow the checkbox, so they can be edited only while the
        ' proxy is switched on.
        txtProxyAddress.Enabled = chkUseProxy.Checked
        txtUserName.Enabled = txtProxyAddress.Enabled
        txtPassword.Enabled = txtProxyAddress.Enabled
        txtDomain.Enabled = txtProxyAddress.Enabled
        txtProxyPort.Enabled = txtProxyAddress.Enabled
    End Sub


    Private Sub chkUseProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseProxy.CheckedChanged

        Dim Key As String = ""
        Dim i As Byte
        Dim temp() As String
        Dim Proxy As String = ""

        Call SetupEnabled()

        ' The registry is read only when the box becomes checked and no proxy address has been
        ' typed, so an address the user entered is never replaced.
        If chkUseProxy.Checked = True Then
            If txtProxyAddress.Text = "" Then
                ' Get IExplore proxy settings from registry
                Key = "Software\Microsoft\Windows\CurrentVersion\Internet Settings"

                ' Opened read-only from the current user's hive. ProxyServer holds either
                ' "host:port" or per-protocol entries such as "http=host:8080;ftp=host:21".
                Dim RegKey0 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Key, False)
                If Not RegKey0 Is Nothing Then
                    Proxy = CType(RegKey0.GetValue("ProxyServer"), String)
                End If

                ' A missing value comes back as Nothing, which compares equal to "" here, so
                ' it is reported as not detected.
                If Proxy <> "" Then

                    ' Check for proxy settings for all protocols
                    temp = Split(Proxy, ";")

                    ' If there is just one protocol specified
                    If UBound(temp) = 0 Then
                        Proxy = temp(0)
                    ElseIf UBound(temp) > 0 Then
                        ' For "http=host:8080;ftp=host:21", the case-insensitive test matches
                        ' "http=host:8080", and Mid from position 6 leaves "host:8080". A
                        ' later HTTP= entry would win over an earlier one.
                        For i = 0 To CType(UBound(temp), Byte)
                            If UCase(Mid(temp(i), 1, 5)) = "HTTP=" Then
                                Proxy = Mid(temp(i), 6, Len(temp(i)))
                            End If
                        Next i
                    Else
                        MsgBox("Proxy server not detected!", MsgBoxStyle.Exclamation, "Not found!")
                        Exit Sub
                    End If

                    ' Extract the address and port number
                    temp = Split(Proxy, ":")
                    ' Continuing the example, "host:8080" splits into "host" for the address
                    ' box and "8080" for the port box. A bare "host" leaves the port box as it is.
                    txtProxyAddress.Text = temp(0)
                    If UBound(temp) > 0 Then txtProxyPort.Text = temp(1)
                Else
                    MsgBox("Proxy server not detected!", MsgBoxStyle.Exclamation, "Not found!")
                End If
            End If
        End If
    End Sub

    Public Sub SFDlg()

        ' The dialog opens in the process's current working directory.
        SFD.InitialDirectory = CurDir()
        SFD.Filter = "All Files (*.*)|*.*|Html (*.html)|*.html|Htm (*.htm)|*.htm|ASP (*.asp)|*.asp|ASP.Net (*.aspx)|*.aspx|VB.Net (*.vb)|*.vb|VBScript (*.vbs)|*.vbs|JavaScript (*.js)|*.js|C#Sharp (*.cs)|*.cs|J#Sharp (*.jsl)|*.jsl|XML (*.xml)|*.xml|PHP (*.php)|*.php|Python (*.py)|*.py|CGI (*.cgi)|*.cgi|Perl (*.pl)|*.pl|Perl (*.plx)|*.plx|SQL (*.sql)|*.sql|Text (*.txt)|*.txt|Batch (*.bat)|*.bat"

        ' FilterIndex is 1-based, so 1 selects the first pair, All Files (*.*).
        SFD.FilterIndex = 1
        SFD.OverwritePrompt = True
        SFD.Title = "Save Imported HTML"
        SFD.FileName = strfileName
        If SFD.ShowDialog = DialogResult.OK Then
            strfileName = SFD.FileName
            ' False means an existing file is replaced rather than appended to. The overwrite
            ' prompt set above has already asked the user. A file that cannot be written is
            ' reported, and the file is closed whether or not the write succeeds.
            Try
                Dim strWrite As StreamWriter = New StreamWriter(strfileName, False)
                Try
                    ' Writes the document as the editor currently holds it, including any edits made
                    ' after the download.
                    strWrite.Write(SyntaxDocument1.Text)
                Finally
                    strWrite.Close()
                End Try
                strWrite = Nothing
            Catch ex As Exception
                MsgBox("Could not save " & strfileName & "!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Not saved!")
            End Try
            txtHTML.Focus()
        End If

    End Sub

    Private Sub ButtonSaveHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveHTML.Click
        SFDlg()
    End Sub

    Private Sub ButtonTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTransfer.Click
    End Sub

#End Region

#Region " ContextMenu "

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Each context-menu action is wrapped in an undo capture so the editor records it as a
        ' single step.
        txtHTML.Document.StartUndoCapture()
        txtHTML.Copy()
        txtHTML.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtHTML.Document.StartUndoCapture()
        txtHTML.Cut()
        txtHTML.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        txtHTML.Document.StartUndoCapture()
        txtHTML.Paste()
        txtHTML.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        txtHTML.Document.StartUndoCapture()
        txtHTML.Delete()
        txtHTML.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        txtHTML.Document.StartUndoCapture()
        txtHTML.SelectAll()
        txtHTML.Document.EndUndoCapture()
    End Sub


#End Region

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Close and then Dispose release the form and its components, so this instance cannot
        ' be shown again.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same teardown as the context menu's close item.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
