''' <summary>The snippet library: the My Code panel's folder list, its snippet editor and their context menu.</summary>
Public Class SnippetsTests
    Inherits EditorWindowTest

    Private ReadOnly code As String = Path.Combine(dir, "code")
    Private ReadOnly list As ListView

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(code, "HTML"))
        File.WriteAllText(Path.Combine(code, "Hello.vbs"), "MsgBox ""hi""")
        File.WriteAllText(Path.Combine(code, "HTML", "Table.html"), "<table></table>")
        ' The library lists this test's folder instead of the program's bin/Code.
        Raise(form, "LoadFilesInDirectory", code)
        list = Member(form, "lvwBrowser")
    End Sub

    <Fact>
    Public Sub TheLibraryBrowsesItsFoldersAndASnippetGoesIntoTheDocumentOrAnEditorOfItsOwn()
        Assert.Equal({"Go Up One Level", "HTML", "Hello.vbs"}, Listed())
        Open("HTML")
        Assert.Equal({"Go Up One Level", "Table.html"}, Listed())
        Open("Go Up One Level")
        Assert.Equal({"Go Up One Level", "HTML", "Hello.vbs"}, Listed())
        Open("Hello.vbs")
        Dim snippet As Compona.Windows.Forms.SyntaxBoxControl = Member(form, "SyntaxBoxControl1")
        Assert.Equal("MsgBox ""hi""", snippet.Text)

        Member(form, "ButtonInsertControls").PerformClick()
        Assert.True(Member(form, "PopupControlMyCode").Visible)
        Member(form, "ButtonInsertScript").PerformClick()
        Assert.Equal("MsgBox ""hi""", Editor().Text)
        Assert.False(Member(form, "PopupControlMyCode").Visible)

        Member(form, "ButtonInsertControls").PerformClick()
        Member(form, "ButtonOpenScript").PerformClick()
        Assert.Equal(2, form.MdiChildren.Length)
        Assert.Equal("MsgBox ""hi""", Editor().Text)
        Assert.EndsWith("\Syntax\Text.syn", SyntaxFile())

        Dim tree As Control = Member(form, "UltraTreeCode")
        Dim view As TreeView = tree.Controls(0)
        view.ExpandAll()
        view.SelectedNode = view.Nodes(0).Nodes(0)
        Editor().Text = ""
        Raise(tree, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(CStr(view.SelectedNode.Tag).Replace(vbCrLf, vbLf), Editor().Text.Replace(vbCrLf, vbLf))
    End Sub

    <Fact>
    Public Sub SaveWritesTheSnippetEvenAfterADocumentWasOpened()
        Open("Hello.vbs")
        Dim other As String = Save("other.vbs", "other")
        Dim files = Member(form, "FileListBox1")
        files.Folder = dir
        files.SelectedItem = "other.vbs"
        Raise(files, "OnDoubleClick", EventArgs.Empty)

        Dim snippet As Compona.Windows.Forms.SyntaxBoxControl = Member(form, "SyntaxBoxControl1")
        snippet.SelectedText = "' saved" & vbCrLf
        Member(form, "ButtonInsertControls").PerformClick()
        Dim said As List(Of String) = Answering(Sub() Member(form, "ButtonSaveScript").PerformClick(), "OK")
        Assert.Equal("Code File Hello.vbs has been saved", said.Single())
        Assert.Equal("' saved" & vbCrLf & "MsgBox ""hi""", File.ReadAllText(Path.Combine(code, "Hello.vbs")))
        Assert.Equal("other", File.ReadAllText(other))
    End Sub

    <Fact>
    Public Sub NewFileNewFolderSaveAsAndDeleteChangeTheFolder()
        Answering(Sub() Member(form, "MenuItem174").PerformClick(), "empty.txt")
        Answering(Sub() Member(form, "MenuItem175").PerformClick(), "Web")
        Member(form, "SyntaxBoxControl1").Text = "copied"
        Answering(Sub() Member(form, "MenuItem180").PerformClick(), "copy.vbs")
        Assert.Equal("", File.ReadAllText(Path.Combine(code, "empty.txt")))
        Assert.True(Directory.Exists(Path.Combine(code, "Web")))
        Assert.Equal("copied", File.ReadAllText(Path.Combine(code, "copy.vbs")))
        Assert.Equal({"Go Up One Level", "HTML", "Web", "copy.vbs", "empty.txt", "Hello.vbs"}.OrderBy(Function(n) n), Listed().OrderBy(Function(n) n))

        For Each name As String In {"Web", "empty.txt"}
            list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name).Selected = True
            Member(form, "MenuItem176").PerformClick()
            list.SelectedItems.Clear()
        Next
        Assert.False(Directory.Exists(Path.Combine(code, "Web")))
        Assert.False(File.Exists(Path.Combine(code, "empty.txt")))
        Assert.DoesNotContain("Web", Listed())
    End Sub

    <Fact>
    Public Sub TheSnippetEditorsMenuCutsCopiesPastesSelectsAllAndClears()
        Dim snippet As Compona.Windows.Forms.SyntaxBoxControl = Member(form, "SyntaxBoxControl1")
        snippet.Text = "abc def"
        Member(form, "MenuItem191").PerformClick()
        Assert.Equal("abc def", snippet.SelectedText)
        Member(form, "MenuItem182").PerformClick()
        Member(form, "MenuItem193").PerformClick()
        Assert.Equal("", snippet.Text)
        Member(form, "MenuItem183").PerformClick()
        Assert.Equal("abc def", snippet.Text)
        snippet.Select(0, 4)
        Member(form, "MenuItem181").PerformClick()
        Assert.Equal("def", snippet.Text)
        snippet.Select(3, 0)
        Member(form, "MenuItem183").PerformClick()
        Assert.Equal("defabc ", snippet.Text)
        Member(form, "ButtonInsertControls").PerformClick()
        Member(form, "ButtonClearScript").PerformClick()
        Assert.Equal("", snippet.Text)
    End Sub

    Private Function Listed() As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>A double-click on the list's item.</summary>
    Private Sub Open(ByVal name As String)
        list.SelectedItems.Clear()
        list.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name).Selected = True
        Raise(list, "OnDoubleClick", EventArgs.Empty)
    End Sub

End Class
