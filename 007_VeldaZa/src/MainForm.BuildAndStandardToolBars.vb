Imports Comzept.Genesis.NetRix.Editor
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap
Imports licX
Imports mshtml
Imports System.Windows.Forms
Imports System.Web
Imports System.ServiceProcess

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form
	

    Private Sub FolderListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FolderListBox1.SelectedIndexChanged
        ' Keeps the file list on the same folder as the folder list and records that folder in
        ' CurDir.
        CurDir = FolderListBox1.Folder.ToString()
        FileListBox1.Folder = FolderListBox1.Folder
    End Sub

    Private Sub FileListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox1.DoubleClick
        ' A failure at any step does not stop the method. For example, if the file cannot be read,
        ' the new window is still shown with no text.
        On Error Resume Next
        Dim FrmEd As New EditDocument
        Dim fi As IO.StreamReader
        LSText = "Document Loading"
        ' Windows accepts "/" as a separator, so folder "C:\src" and file "a.cs" give
        ' "C:\src/a.cs".
        strfileName = FileListBox1.Folder.ToString() & "/" & FileListBox1.FileName
        FrmEd.MdiParent = Me
        ' The True argument lets the reader detect the encoding from a byte-order mark, so UTF-8
        ' and Unicode files with a BOM are decoded correctly.
        fi = New IO.StreamReader(strfileName, True)
        FrmEd.SyntaxDocument1.Text = fi.ReadToEnd()
        fi.Close()
        fi = Nothing
        ' The whole path is stored, so saving writes back to the file; compile and execute later
        ' derive the exe name from this value.
        FrmEd.filename = strfileName
        FrmEd.Show()
        OFX2()
        FrmEd.SyntaxBoxControl1.Focus()
    End Sub

    ''' <summary>
    ''' Open, on the file list's context menu: the same as a double-click on the chosen file.
    ''' </summary>
    Private Sub MenuItem171_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem171.Click
        FileListBox1_DoubleClick(sender, e)
    End Sub

    ''' <summary>
    ''' Run with Associated Program: the chosen file goes to ShellOpen, so the program registered
    ''' for its type opens it.
    ''' </summary>
    Private Sub MenuItem172_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem172.Click
        On Error Resume Next
        ShellOpen(FileListBox1.Folder.ToString() & "/" & FileListBox1.FileName)
    End Sub

    Private Sub ToolBarNet_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarNet.ButtonClick
        If e.Button Is ToolBarButtonExecute Then
            On Error Resume Next
            ' The cast fails when the active child is not an EditDocument, for example a Browser
            ' window. On Error Resume Next then skips the assignment, ActiveDoc keeps its old
            ' value, and the Is test below is False, so nothing runs.
            ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)
            If Me.ActiveMdiChild Is ActiveDoc Then
                curfile = ActiveDoc.filename
                ' Like with * matches any name that starts with "Untitled ", for example "Untitled
                ' 2". Such a buffer has never been saved, so the user is sent to the save dialog
                ' instead of running it.
                If curfile Like "Untitled *" Then
                    MsgBox("You must SAVE the current file before attempting to execute")
                    ActiveDoc.SFDlg()
                Else
                    MyExecute()
                End If
            End If
        ElseIf e.Button Is Me.ToolBarButtonBuild Then
            On Error Resume Next
            ' Same guard as the execute branch, but this one builds without running the result.
            ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)
            If Me.ActiveMdiChild Is ActiveDoc Then
                curfile = ActiveDoc.filename
                If curfile Like "Untitled *" Then
                    MsgBox("You must SAVE the current file before attempting to compile")
                    ActiveDoc.SFDlg()
                Else
                    MyCompiler()
                End If
            End If

        End If

    End Sub


    ''' <summary>
    ''' Compiles the active buffer to an exe named after it and starts that exe if the build reports
    ''' nothing. It differs from MyCompiler only in launching the result and in not requesting debug
    ''' information.
    ''' </summary>
    Public Sub MyExecute()
        EditControlOutput.Clear()
        DockingManager1.SetDockVisibility(PanelOutput, True)
        ' Keeps everything up to and including the last dot, then appends exe. For "hello.cs",
        ' LastIndexOf gives 5, Substring(0, 6) gives "hello.", and the result is "hello.exe". A
        ' name with no dot gives -1, an empty prefix and just "exe".
        Dim exeFileName As String = ActiveDoc.filename.Substring(0, ActiveDoc.filename.LastIndexOf(".") + 1) & "exe"
        ' GetCurrentProvider returns Nothing when the language and extension do not match.
        ' CreateCompiler on the next line then raises an error, which ends this method and is
        ' absorbed by the calling handler's On Error Resume Next.
        Dim myCodeDOMProvider As System.CodeDom.Compiler.CodeDomProvider = GetCurrentProvider()
        Dim myCodeCompiler As System.CodeDom.Compiler.ICodeCompiler = myCodeDOMProvider.CreateCompiler()
        Dim myCompilerParameters As System.CodeDom.Compiler.CompilerParameters = New System.CodeDom.Compiler.CompilerParameters
        ' Only these three assemblies are referenced, so a script that uses types from any other
        ' assembly fails to compile.
        myCompilerParameters.ReferencedAssemblies.Add("System.dll")
        myCompilerParameters.ReferencedAssemblies.Add("System.Windows.Forms.dll")
        myCompilerParameters.ReferencedAssemblies.Add("Microsoft.VisualBasic.dll")
        myCompilerParameters.GenerateExecutable = True
        myCompilerParameters.OutputAssembly = exeFileName
        ' The source is the live editor text rather than the file on disk, so unsaved edits are
        ' what gets compiled.
        Dim myCompilerResults As System.CodeDom.Compiler.CompilerResults = myCodeCompiler.CompileAssemblyFromSource(myCompilerParameters, ActiveDoc.SyntaxBoxControl1.Document.Text)
        ' The Errors collection also holds warnings; HasErrors counts errors alone, so a build
        ' with only warnings starts the exe.
        If myCompilerResults.Errors.HasErrors Then
            EditControlOutput.Text = ("Errors encountered while building " & myCompilerResults.PathToAssembly & ": " & vbCrLf)
            Dim myCompilerError As System.CodeDom.Compiler.CompilerError
            For Each myCompilerError In myCompilerResults.Errors
                EditControlOutput.AppendText((myCompilerError.ToString & vbCrLf))
            Next
        Else
            EditControlOutput.Text = (myCompilerResults.PathToAssembly & " was sucessfully built with no errors.")
            System.Diagnostics.Process.Start(exeFileName)
        End If
    End Sub

    ''' <summary>
    ''' Builds the same exe as MyExecute, adding debug information, but does not run it.
    ''' </summary>
    Public Sub MyCompiler()
        EditControlOutput.Clear()
        DockingManager1.SetDockVisibility(PanelOutput, True)
        Dim exeFileName As String = ActiveDoc.filename.Substring(0, ActiveDoc.filename.LastIndexOf(".") + 1) & "exe"
        Dim myCodeDOMProvider As System.CodeDom.Compiler.CodeDomProvider = GetCurrentProvider()
        Dim myCodeCompiler As System.CodeDom.Compiler.ICodeCompiler = myCodeDOMProvider.CreateCompiler()
        Dim myCompilerParameters As System.CodeDom.Compiler.CompilerParameters = New System.CodeDom.Compiler.CompilerParameters
        myCompilerParameters.ReferencedAssemblies.Add("System.dll")
        myCompilerParameters.ReferencedAssemblies.Add("System.Windows.Forms.dll")
        myCompilerParameters.ReferencedAssemblies.Add("Microsoft.VisualBasic.dll")
        myCompilerParameters.GenerateExecutable = True
        myCompilerParameters.OutputAssembly = exeFileName
        ' Asks the compiler to also write debug symbols for the exe.
        myCompilerParameters.IncludeDebugInformation = True
        Dim myCompilerResults As System.CodeDom.Compiler.CompilerResults = myCodeCompiler.CompileAssemblyFromSource(myCompilerParameters, ActiveDoc.SyntaxBoxControl1.Document.Text)
        If myCompilerResults.Errors.HasErrors Then
            EditControlOutput.Text = ("Errors encountered while building " & myCompilerResults.PathToAssembly & ": " & vbCrLf)
            Dim myCompilerError As System.CodeDom.Compiler.CompilerError
            For Each myCompilerError In myCompilerResults.Errors
                EditControlOutput.AppendText((myCompilerError.ToString & vbCrLf))
            Next
        Else
            EditControlOutput.Text = (myCompilerResults.PathToAssembly & " was sucessfully built with no errors.")
        End If
    End Sub

    ''' <summary>
    ''' Chooses the compiler from the Compile Type combo and checks that the file extension matches.
    ''' On any mismatch it shows a message and returns Nothing to the build or execute method.
    ''' </summary>
    Private Function GetCurrentProvider() As System.CodeDom.Compiler.CodeDomProvider
        Dim myCodeDOMProvider As System.CodeDom.Compiler.CodeDomProvider
        Dim mySourceFileExtension As String = System.IO.Path.GetExtension(ActiveDoc.filename)

        ' The case labels must match the combo's item strings exactly; an unselected combo yields
        ' Nothing, which falls through to Case Else.
        Select Case CType(ComboBoxComType.SelectedItem, String)
            Case "C#Sharp"
                ' GetExtension includes the dot, for example ".cs" for "a.cs", so a file without
                ' an extension fails every check.
                If mySourceFileExtension.EndsWith(".cs") Then
                    myCodeDOMProvider = New Microsoft.CSharp.CSharpCodeProvider
                Else
                    MsgBox("This is not a valid C#Sharp (.cs) source file")
                    Exit Function
                End If
            Case "VB.Net"
                If mySourceFileExtension.EndsWith(".vb") Then
                    myCodeDOMProvider = New Microsoft.VisualBasic.VBCodeProvider
                Else
                    MsgBox("This is not a valid VB.Net (.vb) source file")
                    Exit Function
                End If
            ' The "J#Sharp" entry is served by the JScript provider and accepts .js files.
            Case "J#Sharp"
                If mySourceFileExtension.EndsWith(".js") Then
                    myCodeDOMProvider = New Microsoft.JScript.JScriptCodeProvider
                Else
                    MsgBox("This is not a valid J#Sharp (.js) source file")
                    Exit Function
                End If
            Case Else
                MsgBox("You must select a ""Compile Type"" before execution")
                ' Hides again the output panel that the calling build or execute method has just
                ' shown, because nothing will be written to it.
                DockingManager1.SetDockVisibility(PanelOutput, False)
                Exit Function
        End Select

        GetCurrentProvider = myCodeDOMProvider
    End Function

    ''' <summary>
    ''' Connects the standard toolbar to the active document: new and open, save and save all,
    ''' clipboard actions, find, undo and redo, printing and print preview.
    ''' </summary>
    Private Sub ToolBarStandard_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarStandard.ButtonClick
            On Error Resume Next
            If e.Button Is ToolBarButtonStanNew Then
                ShowMDFIChild()
            ElseIf e.Button Is Me.ToolBarButtonStanOpen Then
                OFDlg()

            ElseIf e.Button Is Me.ToolBarButtonStanSave Then
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                On Error Resume Next
                ActiveDoc.SaveFile()

            ElseIf e.Button Is Me.ToolBarButtonStanSaveAll Then
                SaveAll()

            ElseIf e.Button Is Me.ToolBarButtonStanCut Then
                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Cut()
                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

            ElseIf e.Button Is Me.ToolBarButtonStanCopy Then
                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Copy()

            ElseIf e.Button Is Me.ToolBarButtonStanPaste Then
                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Paste()
                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

            ElseIf e.Button Is Me.ToolBarButtonStanFind Then
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.MyShowFind()

            ElseIf e.Button Is Me.ToolBarButtonStanFindNext Then
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.MyFindNext()

            ElseIf e.Button Is Me.ToolBarButtonStanUndo Then
                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.SyntaxBoxControl1.Undo()

            ElseIf e.Button Is Me.ToolBarButtonStanRedo Then

                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ActiveDoc.SyntaxBoxControl1.Redo()

            ElseIf e.Button Is Me.ToolBarButtonStanPrint Then
                ' Printing needs an open child window; with none, the handler leaves before any
                ' cast.
                If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
                    Exit Sub
                End If

                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                ' The print document wraps the SyntaxBox document, so it prints the current
                ' buffer, including edits not yet saved.
                Dim printDoc As New Compona.SourceCode.SourceCodePrintDocument(ActiveDoc.SyntaxBoxControl1.Document)
                PrintDialog1.Document = printDoc
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    printDoc.Print()
                End If

            ElseIf e.Button Is Me.ToolBarButtonStanPrintPreview Then
                If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
                    Exit Sub
                End If

                On Error Resume Next
                ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
                Dim printDoc As New Compona.SourceCode.SourceCodePrintDocument(ActiveDoc.SyntaxBoxControl1.Document)
                PrintPreviewDialog1.Document = printDoc
                PrintPreviewDialog1.ShowDialog()

            End If
    End Sub

    ''' <summary>
    ''' Switches MDI layout between tabbed and classic arrangements, shows or hides all tool panels
    ''' together, and previews the active buffer as an HTML page.
    ''' </summary>
    Private Sub ToolBarWindows_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarWindows.ButtonClick
        On Error Resume Next
        If e.Button Is Me.ToolBarButtonViewCascade Then
            ' Every classic layout turns tabbed mode off and clears MenuItem30, which the Tabbed
            ' button keeps equal to TabbedMDIOn.
            TabbedMDIOn = False
            LayoutMdi(MdiLayout.Cascade)
            MenuItem30.Checked = False
        ElseIf e.Button Is Me.ToolBarButtonViewTileVertically Then
            TabbedMDIOn = False
            LayoutMdi(MdiLayout.TileVertical)
            MenuItem30.Checked = False
        ElseIf e.Button Is Me.ToolBarButtonViewTileHorizontally Then
            TabbedMDIOn = False
            LayoutMdi(MdiLayout.TileHorizontal)
            MenuItem30.Checked = False
        ElseIf e.Button Is Me.ToolBarButtonViewTabbed Then
            ' Toggles tabbed mode, so True becomes False and False becomes True, and MenuItem30's
            ' check follows the new value.
            TabbedMDIOn = Not (TabbedMDIOn = True)
            MenuItem30.Checked = (TabbedMDIOn = True)
        ElseIf e.Button Is Me.ToolBarButtonViewArrange Then
            TabbedMDIOn = False
            LayoutMdi(MdiLayout.ArrangeIcons)
            MenuItem30.Checked = False
        ElseIf e.Button Is Me.ToolBarButtonViewRestoreDock Then
            ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)
            ' Reloads the saved docking layout and then checks all eleven panel menu items to
            ' match the restored panels.
            DockingManager1.LoadDockState()
            MenuItem15.Checked = True
            MenuItem16.Checked = True
            MenuItem17.Checked = True
            MenuItem18.Checked = True
            MenuItem19.Checked = True
            MenuItem20.Checked = True
            MenuItem21.Checked = True
            MenuItem22.Checked = True
            MenuItem23.Checked = True
            MenuItem173.Checked = True
            MenuItem194.Checked = True
            DockingManager1.PersistState = True
            On Error Resume Next
            ' BChild stays Nothing until a browser window has been created. The error raised here
            ' is then skipped, and the active editor is still laid out, refreshed and focused.
            BChild.ResumeLayout()
            ActiveDoc.SyntaxBoxControl1.ResumeLayout()
            ActiveDoc.SyntaxBoxControl1.Refresh()
            ActiveDoc.SyntaxBoxControl1.Focus()

        ElseIf e.Button Is Me.ToolBarButtonHideAll Then
            ' Hides nine tool panels but leaves PanelOutput alone, then unchecks the same eleven
            ' menu items that Restore Dock checks.
            DockingManager1.PersistState = True
            DockingManager1.SetDockVisibility(PanelCode, False)
            DockingManager1.SetDockVisibility(PanelSyntax, False)
            DockingManager1.SetDockVisibility(PanelHelp, False)
            DockingManager1.SetDockVisibility(XpTaskPaneSysTools, False)
            DockingManager1.SetDockVisibility(PanelControls, False)
            DockingManager1.SetDockVisibility(PanelSymbols, False)
            DockingManager1.SetDockVisibility(PanelScripts, False)
            DockingManager1.SetDockVisibility(PanelTools, False)
            DockingManager1.SetDockVisibility(PanelFiles, False)

            MenuItem15.Checked = False
            MenuItem16.Checked = False
            MenuItem17.Checked = False
            MenuItem18.Checked = False
            MenuItem19.Checked = False
            MenuItem20.Checked = False
            MenuItem21.Checked = False
            MenuItem22.Checked = False
            MenuItem23.Checked = False
            MenuItem173.Checked = False
            MenuItem194.Checked = False

        ElseIf e.Button Is ToolBarButtonViewPreviewPage Then
            If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If

            On Error Resume Next
            ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
            If Me.ActiveMdiChild Is ActiveDoc Then
                ' FileMode.Create overwrites test.html on every preview, so the browser always
                ' shows the current buffer, whether or not it has been saved.
                Dim BrowserInput As String = Appath & ".\bin\Temp\test.html"
                Dim FileOutput As New StreamWriter(New FileStream(BrowserInput, FileMode.Create))
                FileOutput.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                FileOutput.Close()
                ActiveURL = Appath & ".\bin\Temp\test.html"
                ShowBrowser()
            End If
        ElseIf e.Button Is Me.ToolBarButtonDHTML Then
        End If

    End Sub

    ''' <summary>
    ''' Acts on the active document for each button of the editor-tools toolbar. A click while no
    ''' EditDocument is active does nothing.
    ''' </summary>
    Private Sub ToolBarEditorTools_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarEditorTools.ButtonClick
        On Error Resume Next
        ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
        If ActiveDoc Is Nothing Or Not Me.ActiveMdiChild Is ActiveDoc Then
            Exit Sub
        End If
        Dim i As Integer
        With ActiveDoc.SyntaxBoxControl1
            If e.Button Is Me.ToolBarButtonToolsBookmark Then
                .ToggleBookmark()
            ElseIf e.Button Is Me.ToolBarButtonToolsNextBookMark Then
                .GotoNextBookmark()
            ElseIf e.Button Is Me.ToolBarButtonToolsPrevBookmark Then
                .GotoPreviousBookmark()
            ElseIf e.Button Is Me.ToolBarButtonToolsRemoveBookmarks Then
                For i = 0 To .Document.Count - 1
                    .Document(i).Bookmarked = False
                Next
            ElseIf e.Button Is Me.ToolBarButtonToolsViewWhiteSpace Then
                .ShowWhitespace = Not .ShowWhitespace
            ElseIf e.Button Is Me.ToolBarButtonToolsOutlining Then
                .Document.Folding = Not .Document.Folding
            ElseIf e.Button Is Me.ToolBarButtonToolsGoto Then
                .ShowGotoLine()
            ElseIf e.Button Is Me.ToolBarButtonToolsBrace Then
                .BracketMatching = Not .BracketMatching
            ElseIf e.Button Is Me.ToolBarButtonToolsPageUp Then
                ' A page is as many rows as the editor shows at its font's height.
                .Caret.MoveUp(.ClientSize.Height \ .Font.Height, False)
            ElseIf e.Button Is Me.ToolBarButtonToolsPageDown Then
                .Caret.MoveDown(.ClientSize.Height \ .Font.Height, False)
            ElseIf e.Button Is Me.ToolBarSmartIndentScope Then
                .Indent = Compona.Windows.Forms.SyntaxBox.IndentStyle.Scope
            ElseIf e.Button Is Me.ToolBarButtonSmartIndentOff Then
                .Indent = Compona.Windows.Forms.SyntaxBox.IndentStyle.None
            ElseIf e.Button Is Me.ToolBarButtonSmartIndentOn Then
                .Indent = Compona.Windows.Forms.SyntaxBox.IndentStyle.Smart
            ElseIf e.Button Is Me.ToolBarButtonSort Then
                MySortX()
            ElseIf e.Button Is Me.ToolBarButtonNormalize Then
                AutoCaseParser()
            End If
        End With
    End Sub

#Region "Main Menu Items"

    ''' <summary>
    ''' Sorts the active buffer's text with SortX through two temporary files and shows the output
    ''' in a new "Results n" window; the source document's text is not changed.
    ''' </summary>
    Public Function MySortX()
        On Error Resume Next
        ' The results window is created and numbered before the active document is checked, so
        ' Nwindow advances even when no sort runs.
        Dim FrmEd As New EditDocument
        FrmEd.MdiParent = Me
        FrmEd.filename = "Results " & Nwindow.ToString()
        Nwindow = Nwindow + 1
        Dim SortInputPath, SortOutputPath As String
        SortOutputPath = Appath & "./bin/Temp/temp.txt"
        SortInputPath = Appath & "./bin/Temp/sort.txt"

        Dim SortX As New SortX2NET.SortX
        SortX.DevKey = "YOUR_SORTX_DEVKEY"
        ActiveDoc = CType(Me.ActiveMdiChild, EditDocument) 'Assigns Active document
        ' Runs only when the active child is an EditDocument; otherwise FrmEd is never shown.
        If Me.ActiveMdiChild Is ActiveDoc Then
            ActiveDoc.SyntaxDocument1.StartUndoCapture()

            ' The document text goes to sort.txt, which is passed as Execute's first argument.
            ' temp.txt is created empty and passed second, and after Execute its contents become
            ' the results window text.
            Dim fs As New StreamWriter(New FileStream(SortInputPath, FileMode.Create))
            fs.Write(ActiveDoc.SyntaxDocument1.Text)
            fs.Close()
            Dim NewFile As StreamWriter = System.IO.File.CreateText(SortOutputPath)
            NewFile.Close()
            SortX.ShowProgressForm = False
            SortX.Execute(SortInputPath, SortOutputPath)
            Dim SR As New StreamReader(SortOutputPath)
            FrmEd.SyntaxDocument1.Text = SR.ReadToEnd()
            FrmEd.Show()
            SR.Close()
            SR = Nothing
            ActiveDoc.SyntaxDocument1.EndUndoCapture()
        End If
    End Function

#End Region


End Class
