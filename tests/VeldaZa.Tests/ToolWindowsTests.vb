Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text

''' <summary>
''' The main window for one test, in a fresh folder, with a timer that answers the
''' program's modal dialogs in turn as a user would: a caption presses that button (on a message box
''' or an input box), a path is typed into a file dialog and opened or saved, an action does what it
''' says. A dialog nobody queued an answer for is closed, so no test blocks on it.
''' </summary>
Friend Class AnsweringWindow
    Implements IDisposable

    Public ReadOnly Form As TestMainForm = NewWindow()
    Public ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vz-window-" & Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private WithEvents timer As New Timer With {.Interval = 40}
    Private ReadOnly answered As New Dictionary(Of Form, Date)
    Private dialogError As Exception

    Public Sub New()
        ' Mono's file dialogs fall back to the desktop folder when the one they last showed is gone,
        ' and then refuse every name while that folder is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        timer.Start()
    End Sub

    Public Sub Answer(ParamArray replies() As Object)
        For Each r As Object In replies
            answers.Enqueue(r)
        Next
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In answered.Keys.ToArray()
            If Not f.Visible Then
                answered.Remove(f)
            ElseIf Now > answered(f).AddSeconds(5) Then
                ' An answer that did not close its dialog fails the test instead of blocking it.
                If dialogError Is Nothing Then dialogError = New Exception("still open: " & f.Text)
                answered.Remove(f)
                f.Close()
            End If
        Next
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.ContainsKey(f))
        If dialog Is Nothing Then Return
        answered(dialog) = Now
        ' Mono shows a file dialog's same window again at its next use, maybe before the next tick.
        AddHandler dialog.VisibleChanged, Sub() If Not dialog.Visible Then answered.Remove(dialog)
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(dialog)))
        Dim reply As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
        ' Answered from the dialog's own loop, so that a dialog the answer opens is answered in turn.
        dialog.BeginInvoke(New MethodInvoker(Sub() Respond(dialog, reply)))
    End Sub

    Private Sub Respond(dialog As Form, reply As Object)
        Try
            If TypeOf reply Is Action(Of Form) Then
                CType(reply, Action(Of Form))(dialog)
            ElseIf reply Is Nothing Then
                dialog.Close()
            ElseIf CStr(reply).Contains("/") Then
                Dim name As ComboBox = Descendants(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                name.Text = CStr(reply)
                Click(dialog, "Open", "Save")
            Else
                Click(dialog, CStr(reply))
            End If
        Catch ex As Exception
            dialogError = New Exception("answering " & If(TypeOf reply Is String, reply, "an action") & " to: " & Messages.LastOrDefault(), ex)
            dialog.Close()
        End Try
    End Sub

    ''' <summary>Presses the first button of the form with one of these captions.</summary>
    Public Shared Sub Click(form As Control, ParamArray captions() As String)
        Descendants(form).OfType(Of Button)().First(Function(b) captions.Contains(b.Text.Replace("&", "").Trim(), StringComparer.OrdinalIgnoreCase)).PerformClick()
    End Sub

    ''' <summary>Clicks a button (of the main window when it is a name) whatever window it is in.</summary>
    Public Sub Press(owner As Object, button As String)
        Raise(Member(owner, button), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Clicks a menu item of the window.</summary>
    Public Sub Menu(owner As Object, item As String)
        CType(Member(owner, item), MenuItem).PerformClick()
    End Sub

    ''' <summary>Clicks a toolbar button as its toolbar reports it.</summary>
    Public Sub Tool(owner As Object, toolbar As String, button As String)
        Raise(Member(owner, toolbar), "OnButtonClick", New ToolBarButtonClickEventArgs(CType(Member(owner, button), ToolBarButton)))
    End Sub

    ''' <summary>The newest open child of this type.</summary>
    Public Function Child(Of T As Form)() As T
        Return Form.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>Shows the System Tools pane at the page with this title.</summary>
    Public Sub ShowToolsPage(title As String)
        Dim pane As Control = Member(Form, "XpTaskPaneSysTools")
        If Not CBool(Member(Form, "DockingManager1").GetDockVisibility(pane)) Then Menu(Form, "MenuItem21")
        Dim picker As ComboBox = pane.Controls.OfType(Of ComboBox)().First()
        picker.SelectedIndex = picker.Items.IndexOf(title)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Puts an opener named xdg-open first on the PATH that only notes what it is asked to open;
    ''' returns the file of notes.
    ''' </summary>
    Public Function FakeOpener() As String
        Dim bin As String = Directory.CreateDirectory(Path.Combine(Dir, "opener")).FullName
        Dim notes As String = Path.Combine(bin, "opened")
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s\n' ""$1"" >> """ & notes & """" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        pathBefore = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & pathBefore)
        Return notes
    End Function
    Private pathBefore As String

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        If pathBefore IsNot Nothing Then Environment.SetEnvironmentVariable("PATH", pathBefore)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Form AndAlso x.MdiParent Is Nothing).ToArray()
            f.Dispose()
        Next
        Form.Dispose()
        Directory.Delete(Dir, True)
        If dialogError IsNot Nothing Then Throw New Exception("in a dialog", dialogError)
    End Sub
End Class

''' <summary>
''' A web server on this machine (127.0.0.1) for one test. It answers every request with a small page
''' naming the address asked for, so it serves as a site and as a proxy alike; an address with "slow"
''' is answered after a second, one with "login" asks a proxy client for its credentials (407) first
''' and shows the user it then gets.
''' </summary>
Friend NotInheritable Class LocalWeb
    Implements IDisposable

    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    Public ReadOnly Requests As New List(Of String)

    Public Sub New()
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port & "/"
        End Get
    End Property

    Private Sub Serve()
        Try
            Do
                Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim target As String = reader.ReadLine().Split(" "c)(1)
                    Dim user As String = "", line As String = reader.ReadLine()
                    Do While line <> ""
                        If line.StartsWith("Proxy-Authorization: Basic ") Then user = Encoding.UTF8.GetString(Convert.FromBase64String(line.Substring(27)))
                        line = reader.ReadLine()
                    Loop
                    SyncLock Requests
                        Requests.Add(target)
                    End SyncLock
                    If target.Contains("slow") Then Threading.Thread.Sleep(1000)
                    Dim head As String = "200 OK" & vbCrLf & "Content-Type: text/html; charset=utf-8"
                    Dim body As String = "<html><head><title>Local page</title></head><body><p>Page " & target & "</p><p>C++ is a+b=c</p><p>" & user & "</p></body></html>"
                    If target.Contains("login") AndAlso user = "" Then head = "407 Proxy Authentication Required" & vbCrLf & "Proxy-Authenticate: Basic realm=""local""" : body = ""
                    Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
                    Dim reply As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & head & vbCrLf & "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(reply, 0, reply.Length)
                    stream.Write(bytes, 0, bytes.Length)
                    client.Client.Shutdown(SocketShutdown.Send)
                End Using
            Loop
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class

''' <summary>
''' The tool windows the main window opens (binary compare, class generator, MessageBox
''' wizard, XML editor), each from its command.
''' </summary>
Public Class ToolWindowsTests

    Private Shared Sub Settings(ui As AnsweringWindow, bytes As Integer, noMap As Boolean)
        ui.Answer(New Action(Of Form)(Sub(f)
                                          CType(Member(f, "mnuBytes"), MenuItem).PerformClick()
                                          CType(Member(f, "numBufferSize"), NumericUpDown).Value = bytes
                                          CType(Member(f, "chkDispBitMap"), CheckBox).Checked = noMap
                                          AnsweringWindow.Click(f, "OK")
                                      End Sub))
    End Sub

    <Fact>
    Public Sub FileCompareFindsTheDifferenceAndMapsItWithItsSettingsKeptInTheRegistry()
        Using ui As New AnsweringWindow
            Dim a As String = Path.Combine(ui.Dir, "a.bin"), b As String = Path.Combine(ui.Dir, "b.bin")
            File.WriteAllText(a, "ABCDEFGH")
            File.WriteAllText(b, "ABXDEFGZ")
            ui.Tool(ui.Form, "ToolBarToolBox", "ToolBarButtonFileCompare")
            Dim compare As VeldaZa.frmMain = ui.Child(Of VeldaZa.frmMain)()
            Try
                Settings(ui, 4, False)
                ui.Press(compare, "ButtonSettings")
                Assert.Equal(4, Application.UserAppDataRegistry.GetValue("gIntBufferSize"))
                Assert.Equal(1, Application.UserAppDataRegistry.GetValue("gBumBufferMulti"))
                ui.Answer(a, b, "OK", "Yes")
                ui.Press(compare, "butFileABrowse")
                ui.Press(compare, "butFileBBrowse")
                Assert.Equal("b.bin", Member(compare, "txtFileBPath").Text)

                ui.Press(compare, "ButtonStart")
                Assert.Equal("The files do not match", ui.Messages.Last())
                ui.Press(compare, "ButtonDiffer")
                Assert.StartsWith("The difference map contains 8 bytes", ui.Messages.Last())
                Dim map As String = Member(Application.OpenForms.OfType(Of VeldaZa.frmBitDifMap)().Single(), "txtBitDifmap").Text
                Assert.Equal("11011110", map)
            Finally
                For Each name As String In {"gIntBufferSize", "gBumBufferMulti", "gBlnStopOnDif", "gBlnDispBitDifMap"}
                    Application.UserAppDataRegistry.DeleteValue(name, False)
                Next
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FileCompareByMd5PerBufferTellsMatchFromMismatchAndKeepsTheFileOnACancelledBrowse()
        Using ui As New AnsweringWindow
            Dim a As String = Path.Combine(ui.Dir, "a.bin"), b As String = Path.Combine(ui.Dir, "b.bin"), c As String = Path.Combine(ui.Dir, "c.bin")
            File.WriteAllText(a, "ABCDEFGH")
            File.WriteAllText(b, "ABCDEFGH")
            File.WriteAllText(c, "ABCDEFGX")
            ui.Menu(ui.Form, "MenuItem146")
            Dim compare As VeldaZa.frmMain = ui.Child(Of VeldaZa.frmMain)()
            Try
                Settings(ui, 4, True)
                ui.Press(compare, "ButtonSettings")
                Assert.Equal("True", Application.UserAppDataRegistry.GetValue("gBlnDispBitDifMap"))
                ui.Answer(a, b, "OK", "Cancel", c, "OK")
                ui.Press(compare, "butFileABrowse")
                ui.Press(compare, "butFileBBrowse")
                ui.Press(compare, "ButtonStart")
                Assert.Equal("The files match", ui.Messages.Last())
                ui.Press(compare, "butFileBBrowse")
                Assert.Equal("b.bin", Member(compare, "txtFileBPath").Text)
                ui.Press(compare, "butFileBBrowse")
                ui.Press(compare, "ButtonStart")
                Assert.Equal("The files do not match", ui.Messages.Last())

                ui.Press(compare, "ButtonDiffer")
                Assert.Equal(2, ui.Messages.Count)
                Assert.Empty(Application.OpenForms.OfType(Of VeldaZa.frmBitDifMap)())
            Finally
                For Each name As String In {"gIntBufferSize", "gBumBufferMulti", "gBlnStopOnDif", "gBlnDispBitDifMap"}
                    Application.UserAppDataRegistry.DeleteValue(name, False)
                Next
            End Try
        End Using
    End Sub

    Private Shared Function Field(name As String, type As Integer, withProperty As Boolean, button As String) As Action(Of Form)
        Return Sub(f)
                   Member(f, "txtName").Text = name
                   Member(f, "cbTypes").SelectedIndex = type
                   Member(f, If(withProperty, "RbYesProperty", "RbNoProperty")).Checked = True
                   AnsweringWindow.Click(f, button)
               End Sub
    End Function

    <Fact>
    Public Sub ClassGeneratorAddsAndEditsFieldsAndSavesTheClass()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem163")
            Dim gen As VeldaZa.ClassGen = ui.Child(Of VeldaZa.ClassGen)()
            Dim fields As ListBox = Member(gen, "lbFields"), props As ListBox = Member(gen, "lbProperties")
            Member(gen, "txtClassName").Text = "Customer"
            ui.Answer(New Action(Of Form)(Sub(f)
                                              Field("mName", 11, False, "Apply")(f)
                                              Field("mAge", 6, True, "OK")(f)
                                          End Sub))
            ui.Press(gen, "btnNewField")
            Assert.Equal({"Private mName As String", "Private mAge As Integer"}, fields.Items.Cast(Of String)())
            Assert.Equal({"Public Property Age() As Integer"}, props.Items.Cast(Of String)())

            fields.SelectedIndex = 1
            ui.Answer(Field("mYears", 6, True, "OK"))
            ui.Press(gen, "btnEditField")
            fields.SelectedIndex = 0
            ui.Answer(Field("mTitle", 11, True, "OK"))
            ui.Press(gen, "btnEditField")
            Assert.Equal({"Private mTitle As String", "Private mYears As Integer"}, fields.Items.Cast(Of String)())
            Assert.Equal({"Public Property Years() As Integer", "Public Property Title() As String"}, props.Items.Cast(Of String)())

            Dim saved As String = Path.Combine(ui.Dir, "Customer.vb")
            ui.Answer(saved)
            ui.Press(gen, "btnSaveFile")
            Assert.Equal("Public Class Customer|Private mTitle As String|Private mYears As Integer||" &
                         vbTab & "Public Property Years As Integer|" & vbTab & vbTab & "Get|" & vbTab & vbTab & vbTab & "Return mYears|" & vbTab & vbTab & "End Get|" &
                         vbTab & vbTab & "Set(ByVal Value as Integer)|" & vbTab & vbTab & vbTab & "mYears=Value|" & vbTab & vbTab & "End Set|" & vbTab & "End Property|",
                         String.Join("|", File.ReadAllLines(saved).Take(13)))
            Assert.Equal({vbTab & "Public Property Title As String", "End Class"}, {File.ReadAllLines(saved)(13), File.ReadAllLines(saved).Last()})
        End Using
    End Sub

    <Fact>
    Public Sub ClassGeneratorRefusesASecondFieldOfOneNameAndASaveWithoutAClassName()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem163")
            Dim gen As VeldaZa.ClassGen = ui.Child(Of VeldaZa.ClassGen)()
            ui.Answer(New Action(Of Form)(Sub(f)
                                              Field("mName", 11, False, "Apply")(f)
                                              Field("mName", 6, False, "OK")(f)
                                          End Sub), "OK", "OK")
            ui.Press(gen, "btnNewField")
            Assert.Equal({"Private mName As String"}, CType(Member(gen, "lbFields"), ListBox).Items.Cast(Of String)())
            ui.Press(gen, "btnSaveFile")
            Assert.Equal({"The field is already present in the Class, please try another name", "Please enter a name for your class"}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub MessageBoxWizardPreviewsGeneratesAndCopiesTheCodeAndResets()
        Using ui As New AnsweringWindow
            ui.Tool(ui.Form, "ToolBarToolBox", "ToolBarButtonMsgWiz")
            Dim wiz As VeldaZa.MBox = ui.Child(Of VeldaZa.MBox)()
            Member(wiz, "txtTitle").Text = "save changes"
            Member(wiz, "txtMessage").Text = vbCrLf & "Hello" & vbCrLf & "World" & vbCrLf
            Member(wiz, "rdoYesNo").Checked = True
            Member(wiz, "rdoQuestion").Checked = True
            Dim preview As String = ""
            ui.Answer(New Action(Of Form)(Sub(f)
                                              preview = f.Text & ": " & String.Join(",", Descendants(f).OfType(Of Button)().Select(Function(b) b.Text))
                                              AnsweringWindow.Click(f, "No")
                                          End Sub))
            ui.Press(wiz, "btnPreview")
            Assert.Equal("Hello" & vbCrLf & "World", ui.Messages.Single())
            Assert.Equal("Save Changes: Yes,No", preview)

            ui.Press(wiz, "btnCopy")
            Dim code As String = vbTab & "MessageBox.Show(""Hello"" & vbCrLf _" & vbCrLf & vbTab & "& ""World"", ""Save Changes"" , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)"
            Assert.Equal(code, Member(wiz, "txtCode").Document.Text)
            Assert.Equal(code, Clipboard.GetText())
            Member(wiz, "rdoSelectCase").Checked = True
            ui.Answer("Yes")
            ui.Press(wiz, "btnCopy")
            Assert.Equal(vbTab & "Dim Result As DialogResult|" & vbTab & "Result = MessageBox.Show(""Hello"" & vbCrLf _|" & vbTab & "& ""World"", ""Save Changes"" , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)|" &
                         vbTab & "Select Case Result|" & vbTab & vbTab & "Case DialogResult.Yes|" & vbTab & vbTab & "Case DialogResult.No|" & vbTab & vbTab & "Case Else|" & vbTab & "End Select",
                         Clipboard.GetText().Replace(vbCrLf & vbCrLf, "|").Replace(vbCrLf, "|"))

            Member(wiz, "txtInputTitle").Text = "your name"
            Member(wiz, "txtInputMessage").Text = "Who are you?"
            Member(wiz, "txtReturnValue").Text = "s"
            Member(wiz, "txtDefaultValue").Text = "Ann"
            ui.Answer("No")
            ui.Press(wiz, "btnInputCopy")
            Assert.Equal("s = InputBox(""Who are you?"", ""Your Name"", ""Ann"")", Clipboard.GetText())
            Assert.Equal("Do you want to add a Select Case Cancel statement", ui.Messages.Last())

            ui.Press(wiz, "btnReset")
            ui.Press(wiz, "btnInputReset")
            Assert.Equal("||||||", String.Join("|", {"txtTitle", "txtMessage", "txtInputTitle", "txtInputMessage", "txtReturnValue", "txtDefaultValue"}.Select(Function(n) Member(wiz, n).Text)) & "|")
        End Using
    End Sub

    <Fact>
    Public Sub MessageBoxWizardWantsAMessageForEitherBox()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem149")
            Dim wiz As VeldaZa.MBox = ui.Child(Of VeldaZa.MBox)()
            Member(wiz, "txtCode").Document.Text = "kept"
            ui.Answer("OK", "OK")
            ui.Press(wiz, "btnCopy")
            ui.Press(wiz, "btnInputCopy")
            Assert.Equal({"Must have a message to continue", "Must have a message to continue"}, ui.Messages)
            Assert.Equal("kept", Member(wiz, "txtCode").Document.Text)
        End Using
    End Sub

    <Fact>
    Public Sub XmlEditorReadsAFileIntoTheGridShowsItsSchemaAndSavesIt()
        Using ui As New AnsweringWindow
            Dim books As String = Path.Combine(ui.Dir, "books.xml"), saved As String = Path.Combine(ui.Dir, "saved.xml")
            File.WriteAllText(books, "<books><book><title>Emma</title><price>5</price></book><book><title>Ulysses</title><price>9</price></book></books>")
            ui.Tool(ui.Form, "ToolBarXML", "ToolBarButtonXMLEditor")
            Dim editor As VeldaZa.XMLEdit = ui.Child(Of VeldaZa.XMLEdit)()
            Assert.StartsWith("XML Editor", editor.Text)

            ui.Answer(books)
            ui.Menu(editor, "MenuItem4")
            Dim data As Object = Member(editor, "ds")
            Assert.Equal("Emma|Ulysses", data.Tables("book").Rows(0)("title") & "|" & data.Tables("book").Rows(1)("title"))
            Assert.Same(data, Member(editor, "dg1").DataSource)
            ui.Menu(editor, "MenuItem5")
            Assert.Contains("<xs:element name=""title""", Member(editor, "txtSchema").Document.Text)

            data.Tables("book").Rows(0)("price") = "6"
            ' A cancelled read and a read of a broken file keep the edited data.
            File.WriteAllText(Path.Combine(ui.Dir, "broken.xml"), "<books><book>")
            ui.Answer("Cancel", Path.Combine(ui.Dir, "broken.xml"), "OK")
            ui.Menu(editor, "MenuItem4")
            ui.Tool(editor, "ToolBarXML", "ToolBarButtonReadXML")
            Assert.Same(data, Member(editor, "ds"))
            Assert.Single(ui.Messages)
            ui.Answer(saved)
            ui.Menu(editor, "MenuItem6")
            Assert.Contains("<book><title>Emma</title><price>6</price></book>", RegularExpressions.Regex.Replace(File.ReadAllText(saved), "\s", ""))
            ' The toolbar's Save XML File saves the same data, with the schema editor unedited.
            ui.Answer(Path.Combine(ui.Dir, "saved2.xml"))
            ui.Tool(editor, "ToolBarXML", "ToolBarButtonSaveXML")
            Assert.Equal(File.ReadAllText(saved), File.ReadAllText(Path.Combine(ui.Dir, "saved2.xml")))
        End Using
    End Sub

    <Fact>
    Public Sub HtmlDownloadFetchesAPageDirectlyAndThroughTheProxyAndSavesIt()
        Using ui As New AnsweringWindow, web As New LocalWeb
            ui.Tool(ui.Form, "ToolBarToolBox", "ToolBarButtonHTML")
            Dim down As VeldaZa.DownHTML = ui.Child(Of VeldaZa.DownHTML)()
            Member(down, "txtAddress").Text = web.Url & "news.html"
            ui.Press(down, "btnGo")
            Dim page As String = Member(down, "SyntaxDocument1").Text
            Assert.Contains("<p>Page /news.html</p><p>C++ is a+b=c</p>", page)

            Dim saved As String = Path.Combine(ui.Dir, "news.html")
            ui.Answer(saved)
            ui.Press(down, "ButtonSaveHTML")
            Assert.Equal(page, File.ReadAllText(saved))

            Member(down, "txtProxyAddress").Text = "127.0.0.1"
            Member(down, "chkUseProxy").Checked = True
            Member(down, "txtProxyPort").Text = web.Port.ToString()
            Member(down, "txtUserName").Text = "ann"
            Member(down, "txtPassword").Text = "secret"
            Member(down, "txtDomain").Text = "CORP"
            Member(down, "txtAddress").Text = "http://www.product-site.example/login"
            ui.Press(down, "btnGo")
            Assert.Contains("<p>Page http://www.product-site.example/login</p><p>C++ is a+b=c</p><p>CORP\ann:secret</p>", Member(down, "SyntaxDocument1").Text)
            Assert.Empty(ui.Messages)

            ' A file that cannot be written (a full disk) is reported.
            ui.Answer("/dev/full", "OK", "OK")
            ui.Press(down, "ButtonSaveHTML")
            Assert.StartsWith("Could not save /dev/full!", ui.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub HtmlDownloadTakesTheProxyFromTheInternetSettingsSaysWhenThereIsNoneAndWhenAPageCannotBeRead()
        Const settings As String = "Software\Microsoft\Windows\CurrentVersion\Internet Settings"
        Dim existed As Boolean = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(settings) IsNot Nothing
        Using ui As New AnsweringWindow, web As New LocalWeb
            ui.Menu(ui.Form, "MenuItem148")
            Dim down As VeldaZa.DownHTML = ui.Child(Of VeldaZa.DownHTML)()
            Dim useProxy As CheckBox = Member(down, "chkUseProxy")
            Try
                If existed Then Microsoft.Win32.Registry.CurrentUser.OpenSubKey(settings, True).DeleteValue("ProxyServer", False)
                ui.Answer("OK")
                useProxy.Checked = True
                Assert.Equal("Proxy server not detected!", ui.Messages.Single())

                ' A proxy given with no port fills the address alone.
                useProxy.Checked = False
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey(settings).SetValue("ProxyServer", "proxy.example")
                useProxy.Checked = True
                Assert.Equal("proxy.example", Member(down, "txtProxyAddress").Text)
                Member(down, "txtProxyAddress").Text = ""

                useProxy.Checked = False
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey(settings).SetValue("ProxyServer", "ftp=files.example:21;http=127.0.0.1:" & web.Port)
                useProxy.Checked = True
                Assert.Equal("127.0.0.1:" & web.Port, Member(down, "txtProxyAddress").Text & ":" & Member(down, "txtProxyPort").Text)
                Assert.True(Member(down, "txtDomain").Enabled)
            Finally
                If existed Then
                    Microsoft.Win32.Registry.CurrentUser.OpenSubKey(settings, True).DeleteValue("ProxyServer", False)
                Else
                    Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(settings, False)
                End If
            End Try

            useProxy.Checked = False
            web.Dispose()
            Member(down, "txtAddress").Text = web.Url & "gone"
            ui.Answer("OK")
            ui.Press(down, "btnGo")
            Assert.Equal("Could not read html page. Please check the URL is valid!", ui.Messages.Last())
            Assert.Equal("", Member(down, "SyntaxDocument1").Text)
        End Using
    End Sub

    Private Shared Function Typed(text As String) As Action(Of Form)
        Return Sub(f)
                   Descendants(f).OfType(Of TextBox)().First().Text = text
                   AnsweringWindow.Click(f, "OK")
               End Sub
    End Function

    <Fact>
    Public Sub WysiwygEditorMakesAPageFormatsAndEditsItThroughItsToolbarsAndMenusSavesAndOpensIt()
        Using ui As New AnsweringWindow
            ui.Menu(ui.Form, "MenuItem197")
            Dim page As VeldaZa.DHTML = ui.Child(Of VeldaZa.DHTML)()
            Dim editor As Object = Member(page, "AxDHTMLEdit1")
            Dim box As TextBox = CType(editor, Control).Controls(0)
            Assert.Equal("WYSIWYG", page.Text)
            Assert.Equal("<html>" & vbCrLf & "<body>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf, box.Text)

            Member(page, "ColorDropDownControl1").SelectedIndex = 3
            Dim colour As String = Member(page, "ColorDropDownControl1").SelectedItem.Color.ToKnownColor().ToString()
            Member(page, "FontComboBox1").SelectedIndex = -1
            Assert.Equal(1, CType(Member(page, "FontComboBox1"), ComboBox).Items.Cast(Of String)().Count(Function(name) name = "Verdana"))
            Dim applied As New List(Of String)
            Dim apply = Sub(text As String, command As Action)
                            box.Text = text
                            box.SelectAll()
                            command()
                            applied.Add(box.Text)
                        End Sub
            For Each button As String In {"Bold", "Italic", "Underline", "Left", "Center", "Right", "ORDERLIST", "UNORDERLIST", "Color", "TextBackColor", "Delete"}
                apply("Hi", Sub() ui.Tool(page, "ToolBarDHTML", "ToolBarButton" & button))
            Next
            ui.Answer(Typed("pic.png"), Typed("http://example.test/"))
            apply("Hi", Sub() ui.Tool(page, "ToolBarDHTML", "ToolBarButtonPicture"))
            apply("Hi", Sub() ui.Tool(page, "ToolBar2", "ToolBarButtonLink"))
            For Each button As String In {"Foward", "Backward", "FontSizeUp", "FontSizeDown"}
                apply("<p>Hi</p>", Sub() ui.Tool(page, "ToolBar2", "ToolBarButton" & button))
            Next
            apply("<a href=""x"">Hi</a>", Sub() ui.Tool(page, "ToolBar2", "ToolBarButtonUnLink"))
            apply("Hi", Sub() Member(page, "FontComboBox1").SelectedItem = "Verdana")
            Assert.Equal({"<b>Hi</b>", "<i>Hi</i>", "<u>Hi</u>", "<div align=""left"">Hi</div>", "<div align=""center"">Hi</div>", "<div align=""right"">Hi</div>",
                          "<ol>" & vbCrLf & "<li>Hi</li>" & vbCrLf & "</ol>", "<ul>" & vbCrLf & "<li>Hi</li>" & vbCrLf & "</ul>",
                          "<font color=""" & colour & """>Hi</font>", "<span style=""background-color:" & colour & """>Hi</span>", "",
                          "<img src=""pic.png"">", "<a href=""http://example.test/"">Hi</a>",
                          "<p style=""z-index:1"">Hi</p>", "<p style=""z-index:-1"">Hi</p>", "<font size=""4""><p>Hi</p></font>", "<font size=""2""><p>Hi</p></font>",
                          "Hi", "<font face=""Verdana"">Hi</font>"}, applied)

            box.Text = "one two"
            box.SelectAll()
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonCopy")
            ui.Menu(page, "MenuItem18")
            Assert.Equal("", box.Text)
            ui.Menu(page, "MenuItem17")
            Assert.Equal("one two", box.Text)
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonUndo")
            Assert.Equal("", box.Text)
            ui.Menu(page, "MenuItem13")
            Assert.Equal("one two", box.Text)
            ui.Menu(page, "MenuItem21")
            ui.Menu(page, "MenuItem1")
            Assert.Equal("", box.Text)
            ui.Menu(page, "MenuItem12")
            box.Select(0, 0)
            ui.Answer(Typed("two"))
            ui.Tool(page, "ToolBar2", "ToolBarButtonFind")
            Assert.Equal("two", box.SelectedText)
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonPreview")
            Assert.True(editor.BrowseMode)
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonPreview")
            Assert.False(editor.BrowseMode)

            Dim first As String = Path.Combine(ui.Dir, "first.htm"), second As String = Path.Combine(ui.Dir, "second.htm")
            ui.Answer(first)
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonHTMLSave")
            Assert.Equal("one two", File.ReadAllText(first))
            box.Text = "changed"
            ui.Menu(page, "MenuItem9")
            Assert.Equal("changed", File.ReadAllText(first))
            ui.Answer(second)
            ui.Menu(page, "MenuItem10")
            Assert.Equal("changed", File.ReadAllText(second))
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonHTMLNew")
            Assert.Equal("", editor.CurrentDocumentPath)
            ui.Answer(first)
            ui.Tool(page, "ToolBarDHTML", "ToolBarButtonHTMLOpen")
            Assert.Equal("changed", box.Text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TheActiveDocumentGoesToTheWysiwygEditorAndWithoutOneAnEmptyPageIsOffered()
        Using ui As New AnsweringWindow
            Dim saved As String = Path.Combine(ui.Dir, "page.html")
            Member(ui.Form.ActiveMdiChild, "SyntaxDocument1").Text = "<p>hello</p>"
            ui.Answer("OK", saved)
            ui.Tool(ui.Form, "ToolBarToolBox", "ToolBarButtonPush")
            Assert.StartsWith("You must SAVE the current file", ui.Messages.Single())
            Assert.Equal("<p>hello</p>", File.ReadAllText(saved))
            Dim page As VeldaZa.DHTML = ui.Child(Of VeldaZa.DHTML)()
            Assert.Equal("<p>hello</p>", CType(Member(page, "AxDHTMLEdit1"), Control).Controls(0).Text)
            Assert.Equal(saved, Member(page, "AxDHTMLEdit1").CurrentDocumentPath)

            ui.Answer("Yes")
            ui.Menu(ui.Form, "MenuItem198")
            Assert.StartsWith("You must first have file open", ui.Messages.Last())
            Assert.Equal(2, ui.Form.MdiChildren.OfType(Of VeldaZa.DHTML)().Count())
            Assert.Equal("<html>" & vbCrLf & "<body>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf, CType(Member(ui.Child(Of VeldaZa.DHTML)(), "AxDHTMLEdit1"), Control).Controls(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AssemblyBrowserListsTheTypesShowsTheMembersAndInfoAndClears()
        Using ui As New AnsweringWindow
            ui.ShowToolsPage("Assembly Browser")
            Dim assembly As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "licX.dll")
            ui.Answer(assembly)
            ui.Press(ui.Form, "ButtonOpenAssembles")
            Dim types As ListBox = Member(ui.Form, "lbNamespaces")
            Assert.Equal({"licX.EvaluationLicenseUsedEventArgs", "licX.LicXLicenseComponent", "licX.LicXLicenseProvider", "licX.LicenseCheckFailedEventArgs"}, types.Items.Cast(Of String)().OrderBy(Function(t) t, StringComparer.Ordinal))
            Assert.True(Member(ui.Form, "MenuItem3").Enabled)

            types.SelectedItem = "licX.LicXLicenseComponent"
            Dim root As TreeNode = CType(Member(ui.Form, "tvInternals"), TreeView).Nodes.Cast(Of TreeNode)().Single()
            Dim members = Function(category As String) root.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = category).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
            Assert.Equal("Class: LicXLicenseComponent", root.Text)
            Assert.Equal({".ctor", ".ctor"}, members("Constructors"))
            Assert.Empty(members("Static Constructors"))
            Assert.Contains("LicenseCheckFailed", members("Instance Events"))
            Assert.Contains("OnLicenseCheckFailed", members("Instance Methods"))

            ui.Press(ui.Form, "ButtonAssemblyInfo")
            Dim output As Control = Member(ui.Form, "PanelOutput")
            Assert.True(Member(ui.Form, "DockingManager1").GetDockVisibility(output))
            Assert.Matches("^Assembly Information\r\n\r\nFull Name: licX, Version=[0-9.]+, Culture=neutral, PublicKeyToken=null\r\nLocation:  /.+/licX\.dll\r\n$", Member(ui.Form, "EditControlOutput").Text)

            ui.Press(ui.Form, "ButtonAssemblyClear")
            Assert.False(Member(ui.Form, "DockingManager1").GetDockVisibility(output))
            Assert.Empty(types.Items)
            Assert.Equal(0, CType(Member(ui.Form, "tvInternals"), TreeView).Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AssemblyBrowserSaysWhenAFileIsNotAnAssembly()
        Using ui As New AnsweringWindow
            ui.ShowToolsPage("Assembly Browser")
            Dim notes As String = Path.Combine(ui.Dir, "notes.dll")
            File.WriteAllText(notes, "not an assembly")
            ui.Answer(notes, "OK")
            ui.Press(ui.Form, "ButtonOpenAssembles")
            Assert.Equal(notes & " is not an assembly. ", ui.Messages.Single())
            Assert.False(Member(ui.Form, "MenuItem3").Enabled)
            Assert.Empty(CType(Member(ui.Form, "lbNamespaces"), ListBox).Items)
        End Using
    End Sub

    <Fact>
    Public Sub FindAndReplaceInFilesRewritesTheFolderShowingEachFileAndHonoursCaseAndSubfolders()
        Using ui As New AnsweringWindow
            Dim top As String = Directory.CreateDirectory(Path.Combine(ui.Dir, "top")).FullName
            Dim a As String = Path.Combine(top, "a.txt"), b As String = Path.Combine(Directory.CreateDirectory(Path.Combine(top, "sub")).FullName, "b.txt")
            File.WriteAllText(a, "Hello hello HELLO")
            File.WriteAllText(b, "hello")
            ui.ShowToolsPage("Find and Replace in Files")
            Member(ui.Form, "buttonEdit2").TextBox.Text = top
            Member(ui.Form, "txtSearch").Text = "hello"
            Member(ui.Form, "txtReplace").Text = "bye"
            Dim progress As String = ""
            ui.Answer("Yes", New Action(Of Form)(Sub(f)
                                                     progress = Member(ui.Form, "Label33").Visible & " " & Member(ui.Form, "LblFilename").Text
                                                     AnsweringWindow.Click(f, "OK")
                                                 End Sub))
            ui.Press(ui.Form, "btnReplace")
            Assert.Equal("bye bye bye", File.ReadAllText(a))
            Assert.Equal("hello", File.ReadAllText(b))
            Assert.Equal("True " & a, progress)
            Assert.Equal("File replace complete.", ui.Messages.Last())
            Assert.False(Member(ui.Form, "Label33").Visible)

            File.WriteAllText(a, "Hello hello HELLO")
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            Dim c As String = Path.Combine(top, "sub", "c.txt")
            File.WriteAllBytes(c, ansi.GetBytes("café hello"))
            Member(ui.Form, "chkCase").Checked = True
            Member(ui.Form, "chkSubdirectories").Checked = True
            ui.Answer("Yes", "OK")
            ui.Press(ui.Form, "btnReplace")
            Assert.Equal("Hello bye HELLO", File.ReadAllText(a))
            Assert.Equal("bye", File.ReadAllText(b))
            Assert.Equal(ansi.GetBytes("café bye"), File.ReadAllBytes(c))

            ui.Press(ui.Form, "Push3DButtonClearAll")
            Assert.Equal("||", Member(ui.Form, "buttonEdit2").TextBox.Text & "|" & Member(ui.Form, "txtSearch").Text & "|" & Member(ui.Form, "txtReplace").Text)
        End Using
    End Sub

    <Fact>
    Public Sub FindAndReplaceInFilesWantsAllThreeEntriesAnExistingPathAndConsent()
        Using ui As New AnsweringWindow
            Dim a As String = Path.Combine(ui.Dir, "a.txt")
            File.WriteAllText(a, "hello")
            ui.ShowToolsPage("Find and Replace in Files")
            ui.Answer("Yes", "OK")
            ui.Press(ui.Form, "btnReplace")
            Member(ui.Form, "buttonEdit2").TextBox.Text = Path.Combine(ui.Dir, "missing")
            Member(ui.Form, "txtSearch").Text = "hello"
            ui.Answer("Yes", "OK")
            ui.Press(ui.Form, "btnReplace")
            Member(ui.Form, "txtReplace").Text = "bye"
            ui.Answer("Yes", "OK")
            ui.Press(ui.Form, "btnReplace")
            Member(ui.Form, "buttonEdit2").TextBox.Text = a
            ui.Answer("No")
            ui.Press(ui.Form, "btnReplace")
            Assert.Equal({"You must select a valid file or folder path.", "You must enter a replace string.", "The file or folder path you have entered is not valid."},
                         ui.Messages.Where(Function(m) Not m.StartsWith("Warning!")))
            Assert.Equal("hello", File.ReadAllText(a))
        End Using
    End Sub

    <Fact>
    Public Sub RenameExtensionsGivesEveryFileOfTheFolderTheNewOne()
        Using ui As New AnsweringWindow
            For Each name As String In {"a.txt", "b.txt", "c.log"}
                File.WriteAllText(Path.Combine(ui.Dir, name), name)
            Next
            Directory.CreateDirectory(Path.Combine(ui.Dir, "sub"))
            File.WriteAllText(Path.Combine(ui.Dir, "sub", "d.txt"), "d")
            ui.ShowToolsPage("Find and Replace in Files")
            Member(ui.Form, "buttonEdit2").TextBox.Text = ui.Dir
            ui.ShowToolsPage("Rename Extensions")
            Member(ui.Form, "ExtTextBox").Text = "log"
            ui.Answer("OK")
            ui.Press(ui.Form, "ButtonRenameExt")
            Assert.Equal({"a.log", "b.log", "c.log"}, Directory.GetFiles(ui.Dir).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            Assert.Equal("a.txt", File.ReadAllText(Path.Combine(ui.Dir, "a.log")))
            Assert.True(File.Exists(Path.Combine(ui.Dir, "sub", "d.txt")))
            Assert.Equal("All file extensions have been successfully renamed tolog", ui.Messages.Single())

            Member(ui.Form, "ExtTextBox").Text = ".bak"
            ui.Answer("OK")
            ui.Press(ui.Form, "ButtonRenameExt")
            Assert.StartsWith("Remove the period", ui.Messages.Last())
            Assert.True(File.Exists(Path.Combine(ui.Dir, "a.log")))

            ' a.txt would become a.log, which another file holds: both files are kept.
            File.WriteAllText(Path.Combine(ui.Dir, "a.txt"), "new a")
            Member(ui.Form, "ExtTextBox").Text = "log"
            ui.Answer("OK")
            ui.Press(ui.Form, "ButtonRenameExt")
            Assert.StartsWith("ERROR:", ui.Messages.Last())
            Assert.Equal("a.txt", File.ReadAllText(Path.Combine(ui.Dir, "a.log")))
            Assert.Equal("new a", File.ReadAllText(Path.Combine(ui.Dir, "a.txt")))
        End Using
    End Sub

End Class
