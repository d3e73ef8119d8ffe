Imports System.Linq
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' The main window as the tests of issue 15 reach it, with a folder of their own, and what a user does
''' there: the members of the window's parts, their protected On* raisers, and a timer that answers the
''' dialogs a job opens.
''' </summary>
Public MustInherit Class EditorWindowTest
    Implements IDisposable

    Protected form As New TestMainForm
    Protected ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "veldaza-docs-" & Guid.NewGuid().ToString("N"))

    Protected Sub New()
        Directory.CreateDirectory(dir)
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(dir, True)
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

    ''' <summary>
    ''' Runs the action while a timer answers each dialog it opens with the next reply: a reply that is
    ''' a button's caption presses it, "Close" closes a dialog without such a button, another is typed
    ''' into the dialog's name or text box and confirmed (after the tick, so that a dialog the reply
    ''' opens is answered too). A dialog still open half a second later is closed. Returns the dialogs'
    ''' texts.
    ''' </summary>
    Protected Shared Function Answering(ByVal action As Action, ByVal ParamArray replies() As String) As List(Of String)
        Dim shown As New List(Of String)
        Dim pending As New Queue(Of String)(replies)
        Dim seen As New Dictionary(Of Form, Integer)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                                           If seen.ContainsKey(dialog) Then
                                               seen(dialog) += 1
                                               If seen(dialog) > 5 Then dialog.Close()
                                               Continue For
                                           End If
                                           seen(dialog) = 0
                                           Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                                           shown.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                                           Dim answer As String = If(pending.Count > 0, pending.Dequeue(), "Cancel")
                                           dialog.BeginInvoke(New Action(Sub() Reply(dialog, answer)))
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Private Shared Sub Reply(ByVal dialog As Form, ByVal reply As String)
        Dim all As List(Of Control) = Descendants(dialog).ToList()
        Dim button As Button = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = reply)
        If button Is Nothing AndAlso reply = "Close" Then
            dialog.Close()
        ElseIf button Is Nothing Then
            button = all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save" OrElse b.Text = "OK")
            Dim entry As Control = all.FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
            If entry Is Nothing Then
                entry = all.OfType(Of TextBox)().First(Function(t) t.Visible AndAlso Not t.ReadOnly)
            Else
                ' A file dialog goes to the file's folder first, as a user types it.
                entry.Text = Path.GetDirectoryName(reply)
                button.PerformClick()
            End If
            entry.Text = reply
        End If
        If button IsNot Nothing Then button.PerformClick()
    End Sub

    Protected Shared Iterator Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandChild As Control In Descendants(child)
                Yield grandChild
            Next
        Next
    End Function

    ''' <summary>A field or property of the object, whatever its access, declared on its type or a base type.</summary>
    Protected Shared Function Member(ByVal obj As Object, ByVal name As String) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim t As Type = obj.GetType()
        Do
            Dim p As PropertyInfo = t.GetProperty(name, flags)
            If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
            Dim f As FieldInfo = t.GetField(name, flags)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Calls a method of the object, whatever its access (an On* event raiser or a private routine).</summary>
    Protected Shared Function Raise(ByVal target As Object, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim t As Type = target.GetType()
        Do While t.GetMethod(method, flags) Is Nothing
            t = t.BaseType
        Loop
        Return t.GetMethod(method, flags).Invoke(target, args)
    End Function

End Class

''' <summary>Issue 15's documents: new, from a template, open, recent files, file panel, save, close, print, exit.</summary>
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
    Public Sub ExitKeepsTheRecentFilesAndTheDockLayoutForTheNextStart()
        Dim layout As String = "Software\" & Application.ProductName
        Dim kix As String = Save("logon.kix", "? ""hello""")
        Try
            Answering(Sub() Member(form, "MenuItem8").PerformClick(), kix)
            Member(form, "MenuItem17").PerformClick()
            Member(form, "MenuItem12").PerformClick()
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
            Registry.CurrentUser.DeleteSubKeyTree(layout & "\DockingManager", False)
            Registry.CurrentUser.DeleteSubKeyTree(layout & "\CommandBars", False)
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
