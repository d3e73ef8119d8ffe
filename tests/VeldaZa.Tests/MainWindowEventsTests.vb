''' <summary>
''' The main window's events: the file list's context menu, the task manager, services and
''' regular-expression pages, the editor-tools toolbar and the system-tools tree.
''' </summary>
Public Class MainWindowEventsTests
    Inherits EditorWindowTest

    <Fact>
    Public Sub FileListMenuOpensTheChosenFileAndRunsItWithItsProgram()
        ' A document that is not itself executable, run by the program the desktop's opener has for it
        ' (the associations ScriptWindow sets up).
        Dim script As String = Save("words.pl", "open(F, '>', '" & Path.Combine(dir, "ran") & "'); print F 'ran'; close(F);" & vbLf)
        Dim associations As String = ScriptWindow.Setup
        Dim files = Member(form, "FileListBox1")
        files.Folder = dir
        files.SelectedItem = "words.pl"

        Member(form, "MenuItem171").PerformClick()
        Assert.Equal(File.ReadAllText(script).Replace(vbLf, vbCrLf), Member(form.ActiveMdiChild, "SyntaxDocument1").Text)

        Member(form, "MenuItem172").PerformClick()
        Dim ran As String = Path.Combine(dir, "ran")
        Assert.True(WaitFor(Function() File.Exists(ran) AndAlso File.ReadAllText(ran) = "ran"))
    End Sub

    <Fact>
    Public Sub TaskManagerListsTheProcessesKeepsThemCurrentEndsOneAndStops()
        ShowPage("Task Manager")
        Dim list As ListView = Member(form, "lvwProcesses")
        Raise(Member(form, "StartTskMgrButton"), "OnClick", EventArgs.Empty)
        Assert.NotNull(RowOf(list, Process.GetCurrentProcess().Id))

        Using child As Process = Process.Start("sleep", "60")
            Assert.True(WaitFor(Function() RowOf(list, child.Id) IsNot Nothing))
            Dim row As ListViewItem = RowOf(list, child.Id)
            Assert.Equal("sleep", row.Text)

            row.Selected = True
            Raise(Member(form, "cmdEndProc"), "OnClick", EventArgs.Empty)
            Assert.True(child.HasExited)
            Assert.Null(RowOf(list, child.Id))
        End Using

        Raise(Member(form, "StopTskMgrButton"), "OnClick", EventArgs.Empty)
        Assert.False(Member(form, "Timer2").Enabled)
    End Sub

    <Fact>
    Public Sub EndingAProcessThatHasEndedMeanwhileIsReported()
        ShowPage("Task Manager")
        Dim list As ListView = Member(form, "lvwProcesses")
        Using child As Process = Process.Start("sleep", "60")
            Raise(Member(form, "StartTskMgrButton"), "OnClick", EventArgs.Empty)
            Raise(Member(form, "StopTskMgrButton"), "OnClick", EventArgs.Empty)
            RowOf(list, child.Id).Selected = True
            child.Kill()
            child.WaitForExit()

            Dim shown = Answering(Sub() Raise(Member(form, "cmdEndProc"), "OnClick", EventArgs.Empty), "OK")
            Assert.StartsWith("ERROR: ", Assert.Single(shown))
            Assert.Null(RowOf(list, child.Id))
        End Using
    End Sub

    ' Mono has no service manager here: ServiceController's calls throw NotImplementedException.
    <Fact>
    Public Sub ServicesRefreshAndStopReportThatThisSystemHasNoServiceManagerAndAClickEnablesWhatApplies()
        ShowPage("Services")
        Dim list As ListView = Member(form, "lvwServices")
        Dim shown = Answering(Sub() Raise(Member(form, "cmdRefresh"), "OnClick", EventArgs.Empty), "OK")
        Assert.StartsWith("ERROR: ", Assert.Single(shown))
        Assert.Contains("services of ""."" could not be listed", shown(0))
        Assert.Empty(list.Items)

        Dim running As ListViewItem = list.Items.Add(New ListViewItem(New String() {"cron", "Regular background program processing daemon", "Running"}))
        Dim stopped As ListViewItem = list.Items.Add(New ListViewItem(New String() {"b", "B", "Stopped"}))
        running.Selected = True
        Raise(list, "OnClick", EventArgs.Empty)
        Assert.False(Member(form, "cmdStart").Enabled)
        Assert.True(Member(form, "cmdStop").Enabled)
        shown = Answering(Sub() Raise(Member(form, "cmdStop"), "OnClick", EventArgs.Empty), "OK")
        Assert.Contains("service was not stopped", Assert.Single(shown))

        stopped.Selected = True
        Raise(list, "OnClick", EventArgs.Empty)
        Assert.True(Member(form, "cmdStart").Enabled)
        Assert.False(Member(form, "cmdStop").Enabled)
    End Sub

    <Fact>
    Public Sub RegexPageListsTheMatchesWithTheChosenOptions()
        ShowPage("Regular Expressions")
        Member(form, "TextBox1").Text = "^b\w+"
        Member(form, "TextBox2").Text = "Bob" & vbCrLf & "bill"
        Member(form, "CheckBox1").Checked = True
        Member(form, "CheckBox2").Checked = True
        Raise(Member(form, "TestRegExButton"), "OnClick", EventArgs.Empty)
        Assert.Equal("2 match(es)" & vbCrLf & "0: Bob" & vbCrLf & "5: bill" & vbCrLf, Member(form, "TextBox3").Text)

        Member(form, "CheckBox1").Checked = False
        Member(form, "CheckBox2").Checked = False
        Raise(Member(form, "TestRegExButton"), "OnClick", EventArgs.Empty)
        Assert.Equal("0 match(es)" & vbCrLf, Member(form, "TextBox3").Text)
    End Sub

    <Fact>
    Public Sub ABadPatternIsReportedNotThrown()
        Member(form, "TextBox1").Text = "(b"
        Member(form, "TextBox2").Text = "bob"
        Raise(Member(form, "TestRegExButton"), "OnClick", EventArgs.Empty)
        Assert.StartsWith("ERROR: ", Member(form, "TextBox3").Text)
    End Sub

    ' Sort and Normalize (MySortX, AutoCaseParser) are tried through this toolbar by EditorToolsTests.
    <Fact>
    Public Sub EditorToolsMarkAndClearBookmarksAndPageThroughTheDocument()
        Dim doc = form.ActiveMdiChild
        Dim box = Member(doc, "SyntaxBoxControl1")
        box.Document.Text = String.Join(vbCrLf, Enumerable.Range(1, 200).Select(Function(i) "line " & i))
        box.Caret.MoveDown(3, False)
        EditorTool("ToolBarButtonToolsBookmark")
        box.Caret.MoveDown(5, False)
        EditorTool("ToolBarButtonToolsBookmark")
        EditorTool("ToolBarButtonToolsNextBookMark")
        Assert.Equal(3, box.Caret.Position.Y)
        EditorTool("ToolBarButtonToolsPrevBookmark")
        Assert.Equal(8, box.Caret.Position.Y)
        EditorTool("ToolBarButtonToolsRemoveBookmarks")
        Assert.Empty(Enumerable.Range(0, box.Document.Count).Where(Function(i) box.Document(i).Bookmarked))

        Dim page As Integer = box.ClientSize.Height \ box.Font.Height
        Assert.True(page > 1)
        EditorTool("ToolBarButtonToolsPageDown")
        Assert.Equal(8 + page, box.Caret.Position.Y)
        EditorTool("ToolBarButtonToolsPageUp")
        EditorTool("ToolBarButtonToolsPageUp")
        Assert.Equal(0, box.Caret.Position.Y)
    End Sub

    <Fact>
    Public Sub SystemToolsTreeStartsTheChosenTool()
        ShowPage("System Tools")
        Dim calc As Process = Member(form, "ProcessCalc")
        calc.StartInfo.FileName = Executable("calc", "calculator")
        Dim tree As Control = Member(form, "UltraTreeSystemTools")
        Dim nodes As TreeView = tree.Controls(0)
        nodes.SelectedNode = nodes.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Calculator")
        Raise(tree, "OnDoubleClick", EventArgs.Empty)
        Assert.True(calc.WaitForExit(30000))
        Assert.Equal("ran", File.ReadAllText(Path.Combine(dir, "calculator")).Trim())
    End Sub

    ' ---- helpers ----

    ''' <summary>An executable shell script in the test folder that writes "ran" into the file named.</summary>
    Private Function Executable(ByVal name As String, ByVal marker As String) As String
        Dim file As String = Path.Combine(dir, name)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo ran > '" & Path.Combine(dir, marker) & "'" & vbLf)
        Process.Start("chmod", "+x '" & file & "'").WaitForExit()
        Return file
    End Function

    ''' <summary>Shows the System Tools pane (View menu) and picks the page from its list, as a user does.</summary>
    Private Sub ShowPage(ByVal title As String)
        Member(form, "MenuItem21").PerformClick()
        Dim pane As Control = Member(form, "XpTaskPaneSysTools")
        pane.Controls.OfType(Of ComboBox)().Single().SelectedItem = title
        Application.DoEvents()
    End Sub

    Private Sub EditorTool(ByVal button As String)
        Raise(Member(form, "ToolBarEditorTools"), "OnButtonClick", New ToolBarButtonClickEventArgs(Member(form, button)))
    End Sub

    Private Shared Function RowOf(ByVal list As ListView, ByVal id As Integer) As ListViewItem
        Return list.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.SubItems(1).Text = id.ToString())
    End Function

End Class
