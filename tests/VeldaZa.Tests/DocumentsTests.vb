Imports Microsoft.Win32

''' <summary>
''' The main window for one test, with a folder of its own, and what a user does there. A dialog that
''' no answer closes is closed after 10 seconds and fails the test instead of blocking it.
''' </summary>
Public MustInherit Class EditorWindowTest
    Implements IDisposable

    Protected form As TestMainForm = NewWindow()
    Protected ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "veldaza-docs-" & Guid.NewGuid().ToString("N"))
    Private WithEvents guard As New Timer With {.Interval = 500, .Enabled = True}
    Private ReadOnly opened As New Dictionary(Of Form, Date)
    Private leftOpen As String

    Protected Sub New()
        Directory.CreateDirectory(dir)
    End Sub

    Private Sub guard_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles guard.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToArray()
            If Not opened.ContainsKey(dialog) Then
                opened(dialog) = Now
            ElseIf Now > opened(dialog).AddSeconds(10) Then
                leftOpen = "left open: " & dialog.Text
                dialog.Close()
            End If
        Next
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        guard.Dispose()
        form.Dispose()
        Directory.Delete(dir, True)
        If leftOpen IsNot Nothing Then Throw New Exception(leftOpen)
    End Sub

    ''' <summary>A file of the test folder holding the text.</summary>
    Protected Function Save(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(dir, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    Protected Function Editor(Optional ByVal doc As Form = Nothing) As Compona.Windows.Forms.SyntaxBoxControl
        Return Member(If(doc, form.ActiveMdiChild), "SyntaxBoxControl1")
    End Function

    Protected Function SyntaxFile(Optional ByVal doc As Form = Nothing) As String
        Return Editor(doc).Document.SyntaxFile
    End Function

    Protected Function Status() As String
        Return Member(form, "LabelStatus").Text
    End Function

    ''' <summary>A button of the standard toolbar, as a click raises it.</summary>
    Protected Sub Standard(ByVal button As String)
        Raise(Member(form, "ToolBarStandard"), "OnButtonClick", New ToolBarButtonClickEventArgs(Member(form, button)))
    End Sub

End Class

''' <summary>The documents: new, from a template, open, recent files, file panel, save, close, print, exit.</summary>
Public Class DocumentsTests
    Inherits EditorWindowTest

    <Fact>
    Public Sub NewMakesABlankDocumentOrOneFromATemplateWithTheSyntaxOfItsKind()
        Standard("ToolBarButtonStanNew")
        Member(form, "MenuItem90").PerformClick()
        Assert.Equal(3, form.MdiChildren.Length)
        Assert.Equal("Untitled 3", form.ActiveMdiChild.Text)
        Assert.EndsWith("\Syntax\Text.syn", SyntaxFile())
        Assert.Equal("Syntax: Text   AutoCase: Off", Status())

        Dim templates As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Templates")
        For Each kind As String In {"MenuItem39 ASPVB ASP ASP", "MenuItem40 ASPJS JavaScript JavaScript", "MenuItem42 ColdFusion ColdFusion ColdFusion",
                                    "MenuItem45 JScript JScript JScript", "MenuItem46 JSP JSP -", "MenuItem47 PHP PHP PHP", "MenuItem48 XML XML XML",
                                    "MenuItem55 CSForm CSharp C#Sharp", "MenuItem64 JSForm JSharp J#Sharp", "MenuItem73 VBForm VBNet VB.Net",
                                    "MenuItem85 WSH VBScript VBScript", "MenuItem89 bat DOSBatch DOSBatch", "MenuItem91 RTF rtf RTF",
                                    "MenuItem157 Kixtart Kixtart KiXtart", "MenuItem11 ActionScript ActionScript -"}
            Dim item() As String = kind.Split(" "c)
            Member(form, item(0)).PerformClick()
            Assert.Equal(File.ReadAllText(Path.Combine(templates, item(1) & ".neo")).Replace(vbCrLf, vbLf), Editor().Text.Replace(vbCrLf, vbLf))
            Assert.EndsWith("\Syntax\" & item(2) & ".syn", SyntaxFile())
            If item(3) <> "-" Then Assert.Equal("Syntax: " & item(3) & "   AutoCase: Off", Status())
        Next
    End Sub

    <Fact>
    Public Sub OpenReadsTheChosenFileWithTheSyntaxOfItsExtensionAndListsItAsRecent()
        Dim files As New List(Of String)
        For Each kind As String In {"Main.cs CSharp C#Sharp", "logon.kix Kixtart KiXtart", "deck.wml WAP WAP/WML"}
            Dim item() As String = kind.Split(" "c)
            files.Insert(0, Save(item(0), "text of " & item(0)))
            Answering(Sub() Member(form, "MenuItem8").PerformClick(), files(0))
            Assert.Equal(item(0), form.ActiveMdiChild.Text)
            Assert.Equal("text of " & item(0), Editor().Text)
            Assert.EndsWith("\Syntax\" & item(1) & ".syn", SyntaxFile())
            Assert.Equal("Syntax: " & item(2) & "   AutoCase: Off", Status())
        Next
        Dim count As Integer = form.MdiChildren.Length
        Answering(Sub() Standard("ToolBarButtonStanOpen"), "Cancel")
        Assert.Equal(count, form.MdiChildren.Length)
        Dim recent As MenuItem = Member(form, "MenuItemRecentFiles")
        Assert.Equal(files, recent.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).Take(3))
    End Sub

    <Fact>
    Public Sub TheFirstListedExtensionThatFitsPicksTheSyntaxAndItsCaseCounts()
        For Each kind As String In {"page.shtml HTML", "app.jsx Script", "page.jsp JSP", "app.js JavaScript", "Main.CS Text", "README Text"}
            Dim item() As String = kind.Split(" "c)
            form.TheHandler(New MenuItem(Save(item(0), "x")), EventArgs.Empty)
            Assert.EndsWith("\Syntax\" & item(1) & ".syn", SyntaxFile())
        Next
        Dim said As List(Of String) = Answering(Sub() form.TheHandler(New MenuItem(Save("query.sql", "select 1")), EventArgs.Empty), "OK")
        Assert.Contains("SQL 2000", said.Single())
        Assert.EndsWith("\Syntax\SQLServer2K_SQL.syn", SyntaxFile())
    End Sub

    <Fact>
    Public Sub ExitClosesTheFirstDocumentEmptiesTheTempFolderAndEndsTheProgram()
        Editor().SelectedText = "changed"
        form.TheHandler(New MenuItem(Save("second.txt", "old")), EventArgs.Empty)
        Editor().SelectedText = "changed "
        Dim temp As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Temp", "test.vbs")
        File.WriteAllText(temp, "MsgBox 1")
        ' Only the first document is closed (and asks to be saved); the rest go with the window.
        Dim said As List(Of String) = Answering(Sub() Member(form, "MenuItem12").PerformClick(), "No")
        Assert.StartsWith("Would you like to save ", said.Single())
        Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "second.txt")))
        Assert.False(File.Exists(temp))
        Assert.True(form.IsDisposed)
        ' Application.Exit's quit message is taken here.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub ClosingTheWindowKeepsTheRecentFilesAndTheDockLayoutForTheNextStart()
        Dim kix As String = Save("logon.kix", "? ""hello""")
        Try
            Answering(Sub() Member(form, "MenuItem8").PerformClick(), kix)
            Member(form, "MenuItem17").PerformClick()
            form.Close()
            Assert.True(form.IsDisposed)
            ' Application.Exit leaves a quit message for the next message loop, which takes it here.
            Application.DoEvents()

            form = New TestMainForm
            form.Show()
            Application.DoEvents()
            Assert.True(Member(form, "DockingManager1").GetDockVisibility(Member(form, "PanelFiles")))
            Dim recent As MenuItem = CType(Member(form, "MenuItemRecentFiles"), MenuItem).MenuItems(0)
            Assert.Equal(kix, recent.Text)
            recent.PerformClick()
            Assert.Equal("? ""hello""", Editor().Text)
            Assert.EndsWith("\Syntax\Kixtart.syn", SyntaxFile())

            File.Delete(kix)
            Dim said As List(Of String) = Answering(Sub() recent.PerformClick(), "OK")
            Assert.Contains(kix, said.Single())
            Assert.Equal(2, form.MdiChildren.Length)
        Finally
            ForgetLayout()
            For Each name As String In Registry.CurrentUser.GetValueNames().Where(Function(n) n.StartsWith("File"))
                Registry.CurrentUser.DeleteValue(name)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub TheFilePanelOpensTheChosenFileAndSaveWritesItBack()
        Dim vbs As String = Save("hello.vbs", "MsgBox 1")
        Dim folders = Member(form, "FolderListBox1")
        folders.Folder = Path.GetTempPath()
        folders.SelectedIndex = Enumerable.Range(0, folders.Items.Count).First(Function(i) folders.Items(i).ToString() = Path.GetFileName(dir))
        Dim files = Member(form, "FileListBox1")
        files.SelectedItem = "hello.vbs"
        Raise(files, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("hello.vbs", form.ActiveMdiChild.Text)
        Assert.Equal("MsgBox 1", Editor().Text)
        Assert.EndsWith("\Syntax\VBScript.syn", SyntaxFile())
        Assert.Equal("Syntax: VBScript   AutoCase: Off", Status())

        Editor().SelectAll()
        Editor().SelectedText = "MsgBox 2"
        Standard("ToolBarButtonStanSave")
        Assert.Equal("MsgBox 2", File.ReadAllText(vbs))
    End Sub

    <Fact>
    Public Sub SaveAsksANameForAnUntitledDocumentAsSaveAsDoesAndSaveAllSavesEach()
        Editor().SelectedText = "? 1"
        Dim kix As String = Path.Combine(dir, "one.kix")
        Answering(Sub() Standard("ToolBarButtonStanSave"), kix)
        Assert.Equal("? 1", File.ReadAllText(kix))
        Assert.Equal("one.kix", form.ActiveMdiChild.Text)
        Assert.EndsWith("\Syntax\Kixtart.syn", SyntaxFile())

        Dim vbs As String = Path.Combine(dir, "two.vbs")
        Answering(Sub() Member(form.ActiveMdiChild, "MenuItem6").PerformClick(), vbs)
        Assert.Equal("? 1", File.ReadAllText(vbs))
        Assert.Equal("two.vbs", form.ActiveMdiChild.Text)
        Assert.EndsWith("\Syntax\VBScript.syn", SyntaxFile())

        Editor().SelectedText = "MsgBox "
        Member(form, "MenuItem90").PerformClick()
        Editor().SelectedText = "three"
        Dim txt As String = Path.Combine(dir, "three.txt")
        Answering(Sub() Member(form, "MenuItem139").PerformClick(), txt)
        Assert.Equal("? 1MsgBox ", File.ReadAllText(vbs))
        Assert.Equal("three", File.ReadAllText(txt))
        Assert.Equal("? 1", File.ReadAllText(kix))
        ' A name typed with no extension takes the extension of the document's syntax.
        Answering(Sub() Member(form.ActiveMdiChild, "MenuItem6").PerformClick(), Path.Combine(dir, "four"))
        Assert.Equal("three", File.ReadAllText(Path.Combine(dir, "four.txt")))
    End Sub

    <Fact>
    Public Sub ClosingAChangedDocumentAsksWhetherToSaveIt()
        Dim docs As New List(Of Form)
        For Each name As String In {"yes.txt", "no.txt", "same.txt", "all1.txt", "all2.txt"}
            form.TheHandler(New MenuItem(Save(name, "old")), EventArgs.Empty)
            docs.Add(form.ActiveMdiChild)
            If name <> "same.txt" Then Editor().SelectedText = "new "
        Next

        Dim said As List(Of String) = Answering(Sub() Member(docs(0), "MenuItem30").PerformClick(), "Yes")
        Assert.Equal("Would you like to save " & Path.Combine(dir, "yes.txt") & "?", said.Single())
        Assert.Equal("new old", File.ReadAllText(Path.Combine(dir, "yes.txt")))
        Assert.Single(Answering(Sub() Member(docs(1), "MenuItem30").PerformClick(), "No"))
        Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "no.txt")))
        Assert.Empty(Answering(Sub() Member(docs(2), "MenuItem30").PerformClick()))
        Assert.True(docs.Take(3).All(Function(d) d.IsDisposed))

        said = Answering(Sub() Member(form, "MenuItem140").PerformClick(), "No", "Yes")
        Assert.Equal(2, said.Count)
        Assert.Empty(form.MdiChildren)
        Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "all1.txt")))
        Assert.Equal("new old", File.ReadAllText(Path.Combine(dir, "all2.txt")))
        ' With no document open, the IME buttons do nothing.
        Raise(Member(form, "Shape3DButtonHangulFull"), "OnClick", EventArgs.Empty)

        ' A changed untitled document stays open when its save is cancelled.
        Member(form, "MenuItem90").PerformClick()
        Editor().SelectedText = "draft"
        Dim draft As Form = form.ActiveMdiChild
        Assert.Equal(2, Answering(Sub() Member(draft, "MenuItem30").PerformClick(), "Yes", "Cancel").Count)
        Assert.False(draft.IsDisposed)
    End Sub

    <Fact>
    Public Sub PrintAndPreviewHandTheActiveDocumentToTheirDialogs()
        Dim doc As Form = form.ActiveMdiChild
        Answering(Sub() Standard("ToolBarButtonStanPrint"), "Cancel")
        Assert.IsType(Of Compona.SourceCode.SourceCodePrintDocument)(Member(form, "PrintDialog1").Document)
        Answering(Sub() Standard("ToolBarButtonStanPrintPreview"), "Close", "OK")
        Assert.IsType(Of Compona.SourceCode.SourceCodePrintDocument)(Member(form, "PrintPreviewDialog1").Document)

        Answering(Sub() Member(doc, "MenuItem8").PerformClick(), "Cancel")
        Assert.IsType(Of Compona.SourceCode.SourceCodePrintDocument)(Member(doc, "PrintDlg").Document)
        Answering(Sub() Member(doc, "MenuItem9").PerformClick(), "Close", "OK")
        Assert.IsType(Of Compona.SourceCode.SourceCodePrintDocument)(Member(doc, "PrintPrevDlg").Document)
    End Sub

End Class
