Imports mshtml
Imports SHDocVw
Imports DHTMLEDLib
Imports RepositoryTypeLib
Imports System.Text
Imports System.ComponentModel
Imports System
Imports System.IO
Imports System.Reflection
Imports Compona.SourceCode
Imports Compona.SourceOutlining
Imports NineRays.Windows.Forms.Magnetic
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTree
Imports Syncfusion.Runtime.Serialization

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region "MainForm Code - User Defined Code"

#Region "Globals, etc"

    '-------------------------------------

#End Region

    ''' <summary>
    ''' Adds each top-level public type's full name to lbNamespaces. BeginUpdate/EndUpdate make the
    ''' list repaint once rather than once per type. Type.IsPublic is False for nested types, so
    ''' nested public types are not listed. The list is not cleared here; callers clear it first. An
    ''' empty array adds nothing.
    ''' </summary>
    Private Sub updateModuleTypes(ByRef tTypes() As Type)
        Dim tType As Type

        lbNamespaces.BeginUpdate()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        For Each tType In tTypes
            ' Only want to do public Types/Objects.
            If tType.IsPublic Then
                ' Storing the full name lets lbNamespaces_SelectedIndexChanged find the type again
                ' with Assembly.GetType.
                lbNamespaces.Items.Add(tType.FullName)
            End If
        Next
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        lbNamespaces.EndUpdate()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Rebuilds tvInternals for the chosen type: a root node, then one category per member kind,
    ''' each filled by printElements. The steps must stay paired in this order, because addCategory
    ''' leaves its new node selected and printElements adds under whatever node is selected.
    ''' </summary>
    Private Sub lbNamespaces_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNamespaces.SelectedIndexChanged
        'All objects go under this node
        '---------------------------------------------------------------------
        Dim tType As System.Type = aAssembly.GetType(lbNamespaces.SelectedItem)

        ' A new root node is built for each selection, and the old tree is cleared below, so nodes
        ' from the previously chosen type never remain.
        tnRootNode = New System.Windows.Forms.TreeNode
        tnRootNode.Text = "Class: " & tType.Name

        With tvInternals
            .Nodes.Clear()
            .Nodes.Add(tnRootNode)
            .SelectedNode = tnRootNode
        End With
        '---------------------------------------------------------------------

        'All constructors are added under this node
        '----------------------------------------------------------------------------------------------------
        addCategory("Constructors")
        ' The instance constructors, private ones included; the static one has its own category.
        Dim coConstructor() As System.Reflection.ConstructorInfo = tType.GetConstructors(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        printElements(coConstructor)
        '----------------------------------------------------------------------------------------------------


        'All static fields are added under this node
        '----------------------------------------------------------------------------------------------
        addCategory("Static Fields")
        Dim fiField() As System.Reflection.FieldInfo = tType.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        printElements(fiField)
        '----------------------------------------------------------------------------------------------

        'All static properties are added under this node
        '----------------------------------------------------------------------------------------------------------
        addCategory("Static Properties")
        Dim piProperty() As System.Reflection.PropertyInfo = tType.GetProperties(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        printElements(piProperty)
        '----------------------------------------------------------------------------------------------------------

        'All static events are added under this node
        '------------------------------------------------------------------------------------------------
        addCategory("Static Events")
        Dim eiEvent() As System.Reflection.EventInfo = tType.GetEvents(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        printElements(eiEvent)
        '------------------------------------------------------------------------------------------------

        'All static methods are added under this node
        '------------------------------------------------------------------------------------------------
        addCategory("Static Methods")
        ' GetMethods also returns special-name methods, so property accessors such as get_X and
        ' event add_/remove_ methods appear here alongside ordinary methods.
        Dim miMethod() As System.Reflection.MethodInfo = tType.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        printElements(miMethod)
        '------------------------------------------------------------------------------------------------

        'All static constructors are added under this node
        '-------------------------------------------------------------------------------------------------------
        addCategory("Static Constructors")
        Dim coConstructors() As System.Reflection.ConstructorInfo = tType.GetConstructors(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        printElements(coConstructors)
        '-------------------------------------------------------------------------------------------------------


        'All instance fields are added under this node
        '-------------------------------------------------------------------------------------------------------
        addCategory("Instance Fields")
        ' Without DeclaredOnly, instance lookups also return members inherited from base types,
        ' but not private members declared in those base types.
        Dim fiField1() As System.Reflection.FieldInfo = tType.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        printElements(fiField1)
        '-------------------------------------------------------------------------------------------------------

        'All instance properties are added under this node
        '------------------------------------------------------------------------------------------------------------
        addCategory("Instance Properties")
        Dim piProperty1() As System.Reflection.PropertyInfo = tType.GetProperties(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        printElements(piProperty1)
        '------------------------------------------------------------------------------------------------------------

        'All instance events are added under this node
        '------------------------------------------------------------------------------------------------
        addCategory("Instance Events")
        Dim eiEvent1() As System.Reflection.EventInfo = tType.GetEvents(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        printElements(eiEvent1)
        '------------------------------------------------------------------------------------------------

        '------------------------------------------------------------------------------------------------
        addCategory("Instance Methods")
        Dim miMethod1() As System.Reflection.MethodInfo = tType.GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        printElements(miMethod1)
        '------------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Lists each member's name under the currently selected node. Any derived array, such as
    ''' ConstructorInfo() or FieldInfo(), is accepted through array covariance. Constructors appear
    ''' as ".ctor" and ".cctor". An empty array leaves its category node with no children.
    ''' </summary>
    Private Sub printElements(ByVal miElements() As System.Reflection.MemberInfo)
        Dim miElement As System.Reflection.MemberInfo

        For Each miElement In miElements
            tnNode = New System.Windows.Forms.TreeNode()
            tnNode.Text = miElement.Name.ToString
            tvInternals.SelectedNode.Nodes.Add(tnNode)
        Next
    End Sub

    ''' <summary>
    ''' Adds a category title under the root and leaves it selected, so that the next printElements
    ''' call fills this category. tnRootNode must already be in tvInternals.
    ''' </summary>
    Private Sub addCategory(ByVal sTitle As String)
        tnNode = New System.Windows.Forms.TreeNode()
        tnNode.Text = sTitle
        With tvInternals
            .SelectedNode = tnRootNode
            .SelectedNode.Nodes.Add(tnNode)
            .SelectedNode = tnNode
        End With
    End Sub

    ''' <summary>
    ''' Lets the user pick a .dll or .exe, starting under the framework folder of the Windows path,
    ''' then reloads the browser. Cancelling the dialog leaves the current list and tree untouched.
    ''' </summary>
    Private Sub ButtonOpenAssembles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenAssembles.Click
        Dim WinPath
        WinPath = mdMain.GetWinPath()
        With ofdAssemblies
            .InitialDirectory = WinPath & ".\Microsoft.NET\Framework\"
            .Filter = "Assemblies (*.dll *.exe)|*.dll; *.exe"
            .FilterIndex = 1
            ' RestoreDirectory puts the process's current directory back after the dialog closes,
            ' so relative paths used elsewhere keep working.
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                sAssemblyLocation = .FileName
                ' The old list and tree are cleared before loading, so names from two assemblies
                ' never mix.
                lbNamespaces.Items.Clear()
                tvInternals.Nodes.Clear()
                loadAssembly(sAssemblyLocation)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the output panel and writes the assembly's full name and location into it. Under On
    ''' Error Resume Next, any statement that throws, for example when no assembly is loaded, is
    ''' skipped, so the panel may show only the heading.
    ''' </summary>
    Private Sub ButtonAssemblyInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAssemblyInfo.Click
        DockingManager1.SetDockVisibility(PanelOutput, True)
        On Error Resume Next
        Dim sOutput As New StringBuilder

        With sOutput
            .Append("Assembly Information" & vbCrLf & vbCrLf)
            .Append("Full Name: " & aAssembly.FullName & vbCrLf)
            .Append("Location:  " & aAssembly.Location & vbCrLf)
        End With

        EditControlOutput.Clear()
        EditControlOutput.Text = sOutput.ToString()
    End Sub

    ''' <summary>
    ''' Hides the output panel and empties the list and the tree. aAssembly itself is left as it
    ''' was.
    ''' </summary>
    Private Sub ButtonAssemblyClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAssemblyClear.Click
        DockingManager1.SetDockVisibility(PanelOutput, False)
        lbNamespaces.Items.Clear()
        tvInternals.Nodes.Clear()
    End Sub

    ''' <summary>
    ''' Opens the PersistenceStoreName subkey under HKEY_CURRENT_USER for writing, creating it if it
    ''' is missing, and returns the RegistryKey as an Object. Each call opens a new key handle.
    ''' </summary>
    Private Function GetPersistPath()
        Dim key As Microsoft.Win32.RegistryKey
        key = Microsoft.Win32.Registry.CurrentUser
        key = key.CreateSubKey(PersistenceStoreName)
        Return key
    End Function

    ''' <summary>
    ''' Trial check. If Install.xml exists in the GetSysPath folder, its date is the expiry date and
    ''' is compared with CurDate. Otherwise this is the first run: the current time plus 30 days is
    ''' written to the file, the file path is passed to the registry serializer, and the date is
    ''' read back and shown.
    ''' </summary>
    Public Function KillDate()

        Dim InstallPath As String
        Dim dCurrent As Date
        Dim TSpan As New TimeSpan

        TSpan = New TimeSpan(30, 0, 0, 0) '30days
        dCurrent = Now

        s = GetSysPath()
        InstallPath = s & "Install.xml"

        If IO.File.Exists(InstallPath) Then

            Dim InstallFile As IO.StreamReader
            ' The whole file is parsed as a single date. The True argument lets the reader detect
            ' the encoding from a byte order mark.
            InstallFile = New IO.StreamReader(InstallPath, True)
            Dim InstallDate As Date
            InstallDate = Date.Parse(InstallFile.ReadToEnd)

            ' Date.Compare returns -1, 0 or 1. The result is kept as text in ChkDate, and the
            ' branches below convert it back to a number for the comparison.
            ChkDate = Date.Compare(CurDate, InstallDate)

            ' -1 means CurDate is before the expiry date. Both 0 and 1 are treated as expired. For
            ' example, on day 30 at the stored time, Compare gives 0.
            If ChkDate = -1 Then 'Term Not Expired
                MsgBox("This version of VeldaZa is in evaluation mode and will expire " & InstallDate)
            ElseIf ChkDate = 0 Then 'Term Expired
                MsgBox("Your Trial Evaluation of VeldaZa 1.8 has expired! Please visit www.editorvendor.example to purchase a valid license.")
                ' Disabling the main window blocks all input to it. Clearing TopMost lets the
                ' modeless RegWiz window show above it.
                Me.Enabled = False
                Me.TopMost = False
                Dim regForm As New RegWiz
                regForm.Show()
            ElseIf ChkDate = 1 Then 'Term Expired
                MsgBox("Your Trial Evaluation of VeldaZa 1.8 has expired! Please visit www.editorvendor.example to purchase a valid license.")
                Me.Enabled = False
                Me.TopMost = False
                Dim regForm As New RegWiz
                regForm.Show()
            End If
        Else
            ' Registry-mode serializer bound to the key that GetPersistPath returns.
            Dim serial As New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath) 'Registry

            Dim sw As IO.StreamWriter
            ' FileMode.Create overwrites any existing file. Writing a Date uses the current
            ' culture's default format, and Date.Parse below reads it back in the same culture.
            sw = New IO.StreamWriter(New IO.FileStream(InstallPath, IO.FileMode.Create))
            ' For example, if Now is day 0 at 10:00, the file holds day 30 at 10:00.
            sw.Write(dCurrent.Add(TSpan))
            sw.Close()
            ' The install path is passed as the entry name, and a fresh key from GetPersistPath is
            ' passed as the value.
            serial.SerializeObject(InstallPath, GetPersistPath)

            Dim SR As IO.StreamReader
            SR = New IO.StreamReader(InstallPath, True)
            Dim InstallDate As Date
            ' Reads only the first line. Write added no line break, so that line is the whole
            ' date.
            InstallDate = Date.Parse(SR.ReadLine)

            MsgBox("This version of NeoSAR will expire " & InstallDate & ". Please visit http://www.editorvendor.example to obtain a valid license.")
        End If
    End Function

    ''' <summary>
    ''' Same flow as KillDate. Only the expired branches differ: they call MeExit instead of
    ''' disabling the form and opening RegWiz.
    ''' </summary>
    Public Sub KillDateOld()

        Dim InstallPath As String
        Dim dCurrent As Date
        Dim TSpan As New TimeSpan

        TSpan = New TimeSpan(30, 0, 0, 0) '30days
        dCurrent = Now

        s = GetSysPath()
        InstallPath = s & "Install.xml"

        If IO.File.Exists(InstallPath) Then

            Dim InstallFile As IO.StreamReader
            InstallFile = New IO.StreamReader(InstallPath, True)
            Dim InstallDate As Date
            InstallDate = Date.Parse(InstallFile.ReadToEnd)

            ChkDate = Date.Compare(CurDate, InstallDate)

            If ChkDate = -1 Then 'Term Not Expired
                MsgBox("This Evaluation Copy of VeldaZa 1.8 will expire " & InstallDate)
            ElseIf ChkDate = 0 Then 'Term Expired
                MsgBox("This Evaluation Copy of VeldaZa 1.8 has expired! Please visit www.editorvendor.example to purchase a the full version.")
                MeExit()
            ElseIf ChkDate = 1 Then 'Term Expired
                MsgBox("This Evaluation Copy of VeldaZa 1.8 has expired! Please visit www.editorvendor.example to purchase a the full version.")
                MeExit()
            End If
        Else
            Dim serial As New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath) 'Registry

            Dim sw As IO.StreamWriter
            sw = New IO.StreamWriter(New IO.FileStream(InstallPath, IO.FileMode.Create))
            sw.Write(dCurrent.Add(TSpan))
            sw.Close()
            serial.SerializeObject(InstallPath, GetPersistPath)

            Dim SR As IO.StreamReader
            SR = New IO.StreamReader(InstallPath, True)
            Dim InstallDate As Date
            InstallDate = Date.Parse(SR.ReadLine)

            MsgBox("This Evaluation Copy of VeldaZa 1.8 will expire " & InstallDate)

        End If
    End Sub

    ''' <summary>
    ''' Lists one folder in lvwBrowser: an up-level item, then subfolders, then files, so folders
    ''' always come first. lvwBrowser_DoubleClick depends on the up-level item being at index 0.
    ''' </summary>
    Private Sub LoadFilesInDirectory(ByVal currentDirectoryValue As String)
        Dim DirectoryInfo As System.IO.DirectoryInfo
        Dim currentFolder As System.IO.DirectoryInfo
        Dim currentFile As System.IO.FileInfo
        Dim currentDirectories() As System.IO.DirectoryInfo
        Dim currentFiles() As System.IO.FileInfo

        Dim DirItem As ListViewItem
        Dim FileItem As ListViewItem

        Try
            lvwBrowser.Items.Clear()
            ' The item is added at index 0 with image 11. The double-click handler treats index 0
            ' as "go to the parent folder".
            lvwBrowser.Items.Add("Go Up One Level", 11)
            currentDirectory = currentDirectoryValue
            currentFolder = New System.IO.DirectoryInfo(currentDirectory)

            ' GetDirectories runs before anything else is added. If it is refused, the list holds
            ' only the up-level item.
            currentDirectories = currentFolder.GetDirectories()

            currentFiles = currentFolder.GetFiles()

            For Each DirectoryInfo In currentDirectories
                DirItem = lvwBrowser.Items.Add(DirectoryInfo.Name)
                ' Image 0 marks folders and image 1 marks files.
                DirItem.ImageIndex = 0
            Next

            For Each currentFile In currentFiles
                FileItem = lvwBrowser.Items.Add(currentFile.Name)
                FileItem.ImageIndex = 1
            Next
        Catch ex As System.UnauthorizedAccessException
            MessageBox.Show("Some files may not be visible due to permission settings.", "Invisible", _
             MessageBoxButtons.OK, MessageBoxIcon.Information, _
             MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Navigates the snippet browser or opens a file from it. Under On Error Resume Next, the first
    ''' two lines fail quietly when the active child is not an EditDocument, and the rest still
    ''' runs.
    ''' </summary>
    Private Sub lvwBrowser_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwBrowser.DoubleClick
        On Error Resume Next
        ActiveDoc = CType(ActiveMdiChild, EditDocument)
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' A non-zero count converts to True, so nothing happens when no item is selected.
        If lvwBrowser.SelectedItems.Count Then
            If lvwBrowser.Items(0).Selected Then 'Go Back/Down a curdirectory
                Dim ParentFolder As New System.IO.DirectoryInfo(currentDirectory)
                ' At a drive root, Parent is Nothing, so going up does nothing there.
                If Not ParentFolder.Parent Is Nothing Then
                    LoadFilesInDirectory(ParentFolder.Parent.FullName)
                End If
            Else
                Dim ItemName As String = lvwBrowser.SelectedItems(0).Text
                ' Check to see if the user selected a directory.
                If System.IO.Directory.Exists(currentDirectory & "\" & ItemName) Then
                    ' Now populate it. Account for the root directory not having a backslash.
                    If currentDirectory = "C:\" Then
                        LoadFilesInDirectory(currentDirectory & ItemName)
                    Else
                        LoadFilesInDirectory(currentDirectory & "\" & ItemName)
                    End If
                End If
                ' A file opens into this form's own snippet editor, not into a new child window.
                If System.IO.File.Exists(currentDirectory & "\" & ItemName) Then 'Open current file
                    mF = mFso.GetFile(currentDirectory & "\" & ItemName)
                    ' Wrapping the load in an undo capture makes the whole text replacement a
                    ' single undo step.
                    SyntaxBoxControl1.Document.StartUndoCapture()
                    ' MyScriptsOpen builds its path as filepath + Tempfile, so Tempfile holds the
                    ' full path here.
                    Tempfile = currentDirectory & "\" & ItemName
                    MyScriptsOpen()
                    SyntaxBoxControl1.Focus()
                    SyntaxBoxControl1.Document.EndUndoCapture()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the snippet popup: visible becomes hidden and hidden becomes visible. The 0 here
    ''' converts to False.
    ''' </summary>
    Private Sub ButtonInsertControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInsertControls.Click
        If Me.PopupControlMyCode.Visible = True Then
            Me.PopupControlMyCode.Visible = 0
        Else
            If Me.PopupControlMyCode.Visible = 0 Then
                Me.PopupControlMyCode.Visible = Not PopupControlMyCode.Visible
            End If
        End If
    End Sub

    Private Sub MenuItem174_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem174.Click
        CreateCodeFileNew()
    End Sub

    ''' <summary>
    ''' Creates a folder under the current browser folder and then relists it. For example,
    ''' "C:\Snips" with the typed name "Web" gives "C:\Snips\Web".
    ''' </summary>
    Private Sub MenuItem175_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem175.Click
        sPath = InputBox("Please type in the name of the folder you want to create.", "Create Folder")
        LPath = currentDirectory
        LPathSPath = LPath + "\" + sPath
        CreateFolder(LPathSPath)
        LoadFilesInDirectory(currentDirectory)
    End Sub

    ''' <summary>
    ''' Deletes the selected item. A folder is checked for first, then a file. The list is refreshed
    ''' afterwards either way.
    ''' </summary>
    Private Sub MenuItem176_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem176.Click
        On Error Resume Next
        Dim ItemName As String = lvwBrowser.SelectedItems(0).Text
        LPath = currentDirectory & "\" & ItemName
        If System.IO.Directory.Exists(currentDirectory & "\" & ItemName) Then
            DeleteFolder(LPath)
        Else
            If System.IO.File.Exists(currentDirectory & "\" & ItemName) Then
                DeleteFile(LPath)
            End If
        End If

        LoadFilesInDirectory(currentDirectory)
    End Sub

    ''' <summary>
    ''' Opens the selected snippet file in a new EditDocument through MyFileOpen, then hides the
    ''' popup.
    ''' </summary>
    Private Sub ButtonOpenScript_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenScript.Click
        On Error Resume Next
        Dim SelDoc As EditDocument
        SelDoc = CType(ActiveMdiChild, EditDocument)

        Dim ItemName As String = lvwBrowser.SelectedItems(0).Text
        Tempfile = currentDirectory & "\" & ItemName
        LP = 15
        MyFileOpen()

        Me.PopupControlMyCode.Visible = 0

    End Sub

    ''' <summary>
    ''' Moves the whole snippet editor text to the active document's caret through the clipboard.
    ''' The snippet pane is left empty and the clipboard is replaced. The popup is hidden
    ''' afterwards.
    ''' </summary>
    Private Sub ButtonInsertScript_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonInsertScript.Click
        On Error Resume Next
        ActiveDoc = CType(ActiveMdiChild, EditDocument)
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        If ActiveMdiChild Is ActiveDoc Then
            SyntaxBoxControl1.SelectAll()
            SyntaxBoxControl1.Cut()
            ' Focus moves to the target editor before Paste, so the text lands at that document's
            ' caret.
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Paste()
            SyntaxBoxControl1.Refresh()

        Else
        End If
        Me.PopupControlMyCode.Visible = 0

    End Sub

    Private Sub ButtonSaveScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveScript.Click
        SaveCodeFile()
        Me.PopupControlMyCode.Visible = 0

    End Sub

    Private Sub ButtonCreateScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCreateScript.Click
        CreateCodeFileAs()
        Me.PopupControlMyCode.Visible = 0
    End Sub

    Private Sub ButtonClearScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearScript.Click
        SyntaxBoxControl1.Document.Clear()

    End Sub

    ''' <summary>
    ''' Same clipboard move as ButtonInsertScript_Click_1, but the popup stays as it is.
    ''' </summary>
    Private Sub MenuItem177_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem177.Click
        On Error Resume Next
        ActiveDoc = CType(ActiveMdiChild, EditDocument)
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        If ActiveMdiChild Is ActiveDoc Then

            SyntaxBoxControl1.SelectAll()
            SyntaxBoxControl1.Cut()
            ActiveDoc.SyntaxBoxControl1.Focus()
            ActiveDoc.SyntaxBoxControl1.Paste()
            SyntaxBoxControl1.Refresh()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same as ButtonOpenScript_Click_1, but the popup is not hidden.
    ''' </summary>
    Private Sub MenuItem178_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem178.Click
        On Error Resume Next
        Dim SelDoc As EditDocument
        SelDoc = CType(ActiveMdiChild, EditDocument)

        Dim ItemName As String = lvwBrowser.SelectedItems(0).Text
        Tempfile = currentDirectory & "\" & ItemName
        LP = 15
        MyFileOpen()

    End Sub

    Private Sub MenuItem179_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem179.Click
        SaveCodeFile()
    End Sub

    Private Sub MenuItem193_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem193.Click
        SyntaxBoxControl1.Document.Clear()
    End Sub

    Private Sub MenuItem180_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem180.Click
        CreateCodeFileAs()
    End Sub

    Private Sub MenuItem182_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem182.Click
        SyntaxBoxControl1.Copy()
    End Sub

    Private Sub MenuItem181_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem181.Click
        SyntaxBoxControl1.Cut()
    End Sub

    Private Sub MenuItem183_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem183.Click
        SyntaxBoxControl1.Paste()

    End Sub

    Private Sub MenuItem191_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem191.Click
        SyntaxBoxControl1.SelectAll()
    End Sub

    ''' <summary>
    ''' Opens an empty EditDocument titled "Untitled n", marked as saved so it counts as unchanged,
    ''' with the plain text syntax from Appath + SynPath. It then runs GetSyntaxType and resets the
    ''' AutoStatus text. Returns Nothing.
    ''' </summary>
    Function ShowMDFIChild()
        Dim childForm As New EditDocument
        childForm.MdiParent = Me
        childForm.filename = "Untitled " + Nwindow.ToString
        childForm.TextSaved = True
        childForm.Show()
        Nwindow = Nwindow + 1

        ' The syntax file is assigned after Show, once the child exists on screen.
        childForm.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"
        childForm.SyntaxBoxControl1.Focus()
        GetSyntaxType()
        AutoStatus = "   AutoCase: Off"
    End Function

    ''' <summary>
    ''' Opens a DownHTML child. TabbedMDIOn is set to 0 and then to 1, the same pair used after
    ''' every child opened in this document, and then the child is brought to the front.
    ''' </summary>
    Function RipHTML()
        Dim childForm As New DownHTML
        childForm.MdiParent = Me
        childForm.Show()
        TabbedMDIOn = 0
        TabbedMDIOn = 1
        childForm.BringToFront()
    End Function

    ''' <summary>
    ''' Treats DChild's editor text as a file path and opens that file in a new EditDocument with
    ''' HTML syntax. DChild must be set, and its text must name a readable file.
    ''' </summary>
    Function DownChild()
        strfileName = DChild.SyntaxDocument1.Text

        Dim childForm As New EditDocument
        Dim r As IO.StreamReader
        ' The True argument detects the encoding from a byte order mark. The reader is closed once
        ' the text has been copied.
        r = New IO.StreamReader(strfileName, True)
        childForm.SyntaxDocument1.Text = r.ReadToEnd
        r.Close()
        r = Nothing

        childForm.MdiParent = Me
        childForm.filename = "Untitled " + Nwindow.ToString
        childForm.Show()
        Nwindow = Nwindow + 1

        childForm.SyntaxDocument1.SyntaxFile = Appath + ".\bin\HTML.syn"
        childForm.SyntaxBoxControl1.Focus()

    End Function

    ''' <summary>
    ''' Opens a Browser child and navigates it to ActiveURL. Navigate2 is called after Show.
    ''' </summary>
    Function ShowBrowser()
        Dim childForm As New Browser
        childForm.MdiParent = Me
        childForm.Show()
        childForm.AxWebBrowser.Navigate2(ActiveURL)
        childForm.Text = "Browser"
    End Function

    ''' <summary>
    ''' Opens a WYSIWYG child with a new blank document, created after Show.
    ''' </summary>
    Function ShowDHTML()
        Dim childForm As New DHTML

        childForm.MdiParent = Me
        childForm.Show()
        childForm.AxDHTMLEdit1.NewDocument()
        childForm.Text = "WYSIWYG"
    End Function

    ''' <summary>
    ''' Sends the active document's saved file to a new WYSIWYG child. Errors are skipped by On
    ''' Error Resume Next.
    ''' </summary>
    Function PushDHTML()
        On Error Resume Next
        Dim filenametemp As String

        Dim RCode As Integer
        ActiveDoc = CType(ActiveMdiChild, EditDocument)
        filenametemp = ActiveDoc.filename

        If ActiveMdiChild Is ActiveDoc Then

            ' Titles starting with "Untitled " mark documents never saved to a path, so the save
            ' dialog is offered first.
            If filenametemp Like "Untitled *" Then
                MsgBox("You must SAVE the current file before passing it to the WYSIWYG Editor")
                ActiveDoc.SFDlg()
                filenametemp = ActiveDoc.filename
            End If


            Dim childForm As New DHTML

            childForm.MdiParent = Me
            ' The second argument False loads the file without prompting the user.
            childForm.AxDHTMLEdit1.LoadDocument(filenametemp, False)
            childForm.Show()
            childForm.Text = "WYSIWYG"
        Else
            ' When no code document is active, the user can choose to open an empty WYSIWYG editor
            ' instead.
            RCode = MsgBox("You must first have file open or selected in code view before passing it the WYSIWYG Editor. Would you like to open the WYSIWYG Editor with a new document?", vbYesNo)
            If RCode = vbYes Then
                ShowDHTML()
            Else

            End If
        End If

    End Function

    ''' <summary>
    ''' Reads filepath + Tempfile whole into a new EditDocument titled "Untitled n", so the opened
    ''' file is treated as unsaved, then runs TemplateParser and GetSyntaxType. If the file cannot
    ''' be opened, the error occurs before any child is created.
    ''' </summary>
    Function MyFileOpen()
        strfileName = filepath + Tempfile

        Dim childForm As New EditDocument
        Dim r As IO.StreamReader
        r = New IO.StreamReader(strfileName, True)
        childForm.SyntaxDocument1.Text = r.ReadToEnd
        r.Close()
        r = Nothing

        childForm.MdiParent = Me
        childForm.filename = "Untitled " + Nwindow.ToString
        childForm.Show()
        Nwindow = Nwindow + 1

        childForm.SyntaxBoxControl1.Focus()

        TemplateParser()
        GetSyntaxType()
    End Function

    ''' <summary>
    ''' Replaces the text of this form's own snippet editor with the file at filepath + Tempfile.
    ''' </summary>
    Function MyScriptsOpen()
        strfileName = filepath + Tempfile

        Dim r As IO.StreamReader
        r = New IO.StreamReader(strfileName, True)
        SyntaxDocument1.Text = r.ReadToEnd
        r.Close()
        r = Nothing

        SyntaxBoxControl1.Focus()
    End Function

    ''' <summary>
    ''' Opens a frmMain child, then applies the TabbedMDIOn pair and brings the child to the front.
    ''' </summary>
    Function ShowFileCompare()
        Dim childform As New frmMain
        childform.MdiParent = Me
        childform.Show()
        TabbedMDIOn = 0
        TabbedMDIOn = 1
        childform.BringToFront()
    End Function

    Function ShowClassGen()
        Dim childform As New ClassGen
        childform.MdiParent = Me
        childform.Show()
        TabbedMDIOn = 0
        TabbedMDIOn = 1
        childform.BringToFront()
    End Function

    ''' <summary>
    ''' Titles the XML child "XML Editor" plus the counter, with no space. For example, "XML
    ''' Editor4". The counter is incremented before Show.
    ''' </summary>
    Function ShowXMLEdit()
        Dim childform As New XMLEdit
        childform.MdiParent = Me
        childform.Text = "XML Editor" + Nwindow.ToString
        Nwindow = Nwindow + 1
        childform.Show()
        TabbedMDIOn = 0
        TabbedMDIOn = 1
        childform.BringToFront()
    End Function


    ''' <summary>
    ''' Sets the child's Name rather than its Text, so the window caption is not changed here.
    ''' </summary>
    Function ShowMsgWiz()
        Dim childform As New MBox
        childform.MdiParent = Me
        childform.Name = "MsgBox Wizard"
        childform.Show()
        TabbedMDIOn = 0
        TabbedMDIOn = 1
        childform.BringToFront()
    End Function

    ''' <summary>
    ''' Deletes every file in bin/Temp and in bin/Temp/Net under Appath. Subfolders are left in
    ''' place.
    ''' </summary>
    Function ClearTemp()
        Dim NetPath As String
        Dim TempPath As String
        Dim Files() As String
        Dim NetFiles() As String
        Dim F As Object

        NetPath = Appath + "./bin/Temp/Net"
        TempPath = Appath + "./bin/Temp"

        ' Both file lists are read outside the Try, so a missing folder throws before anything is
        ' deleted.
        Files = Directory.GetFiles(TempPath)
        NetFiles = Directory.GetFiles(NetPath)

        ' The Finally block is empty and there is no Catch, so the first file that cannot be
        ' deleted stops the loop and the error reaches the caller.
        Try
            For Each F In Files
                Kill(F)
            Next
            For Each F In NetFiles
                Kill(F)
            Next
        Finally
        End Try
    End Function

#End Region

End Class
