Imports System.Windows.Forms
Public Class RegWiz

  Public Appath As String = AppDomain.CurrentDomain.BaseDirectory & IO.Path.DirectorySeparatorChar

  Public Sub New()
    MyBase.New()
    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  Private Sub Shape3DButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shape3DButton1.Click

    Dim keyvalue As String = Me.TextBoxReg.Text

    Dim sfile As String
    sfile = Appath & ".\VeldaZa.MainForm.lic"
    ' FileMode.Create truncates any existing file, so the licence file only ever holds the latest
    ' entry; it is written before the empty check, so an empty entry leaves an empty file.
    Dim sw As New System.IO.StreamWriter(New System.IO.FileStream(sfile, IO.FileMode.Create))
    sw.Write(keyvalue.ToString())
    sw.Close()

    If keyvalue = "" Then
      MsgBox("A Valid License was Not Entered")
      ' An empty key ends the whole application, not just this dialog.
      System.Windows.Forms.Application.Exit()
    Else
      MsgBox("License Number Successfully Installed")
    End If
    Me.Close()
  End Sub

  Private Sub RegWiz_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    Me.BringToFront()
    Me.TopMost = True
  End Sub
End Class
