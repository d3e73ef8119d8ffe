Imports VB = Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.IO.StreamReader
Imports System.Collections.Comparer
Imports System.Management
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.ServiceProcess
Imports System.Configuration.Install
Imports System.Runtime.InteropServices
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Tools
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports NineRays.Windows.Forms.Alvas.FileControls


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    'Event - Syntax Set Buttons
    Public Function ComboBoxSyntaxSet()

        ' Picks the syntax definition for the form's SyntaxDocument1 from the label chosen in
        ' ComboBoxSyntax. The selected item is tested with Is against each label in turn, and
        ' the first branch that matches wins. The path is always Appath, then SynPath, then a
        ' fixed .syn file name. For example, choosing "Perl" sets SyntaxFile to Appath +
        ' SynPath + "Perl.syn". Nothing is returned; the only effect is the assignment.
        If ComboBoxSyntax.SelectedItem Is "ASP" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ASP.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "VB.Net" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "CSS" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSS.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "C# Sharp" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSharp.syn"


        ElseIf ComboBoxSyntax.SelectedItem Is "C/C++" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "C++.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Cobol" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Cobol.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "ColdFusion" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ColdFusion.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "DataFlex" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DataFlex.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Delphi" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Delphi.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "DOSBatch" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DOSBatch.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Fortran90" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Fortran90.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "FoxPro" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "FoxPro.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "HTML" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Java" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Java.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "JavaScript" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JavaScript.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "JScript" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JScript.syn"


        ElseIf ComboBoxSyntax.SelectedItem Is "J# Sharp" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JSharp.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "LotusScript" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "LotusScript.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "MSIL" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MSIL.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "MySql SQL" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MySQL_SQL.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Oracle SQL" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Oracle_SQL.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Perl" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Perl.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "PHP" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "PHP.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Povray" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Povray.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Python" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Python.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "RTF" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "rtf.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "SmallTalk" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "SQL Server 2000" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer2K_SQL.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "SQL Server 7" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer7_SQL.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "System Policies" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SystemPolicies.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Text" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Turbo Pascal" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "TurboPascal.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Tcl" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Tcl.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Visual Basic 6" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VB.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "VB.Net" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "VBScript" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBScript.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "VRML 97" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VRML97.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "XML / XSL / XSLT" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "XML.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "SmallTalk" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"

        ElseIf ComboBoxSyntax.SelectedItem Is "Kixtart" Then
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Kixtart.syn"

        Else
            Me.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"

        End If
    End Function
    ''' <summary>
    ''' Applies the chosen syntax to Me.SyntaxDocument1, the form's own document, not to the
    ''' active MDI child. GetSyntaxType reads the child's document for the status bar.
    ''' </summary>
    Private Sub ButtonSetSyntax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetSyntax.Click
        '//Set Syntax

        Me.ComboBoxSyntaxSet()

    End Sub

    ''' <summary>
    ''' One handler serves every browse toolbar button and dispatches on e.Button. Under On
    ''' Error Resume Next, any statement that raises an error is skipped and the next one runs,
    ''' so a failed cast or navigation never reaches the user.
    ''' </summary>
    Private Sub ToolBarBrowse_ButtonClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarBrowse.ButtonClick
        On Error Resume Next

        ' If the active child cannot be assigned to ActiveBrowse, the error is skipped and
        ' ActiveBrowse keeps its earlier value. The later "ActiveMdiChild Is ActiveBrowse"
        ' checks therefore compare against whichever form was last stored here.
        ActiveBrowse = ActiveMdiChild

        ' Go: navigates or records the address typed in ComboBoxNav and keeps the address
        ' history in its drop-down list.
        If e.Button Is ToolBarButtonGo Then
            Dim MyNewItem, MyTrim As String
            Dim MyItemFound, FoundItem As Boolean
            Dim BrowseText, MyBrowseText As String

            ' With at least one tab open, the address is used in place. With no tabs, the Else
            ' branch below opens a browser window first.
            If tabbedMDIManager.MdiChildren.Length > 0 Then
                If ActiveMdiChild Is ActiveBrowse Then
                    If ComboBoxNav.Text.Length > 13 Then
                        ActiveURL = ComboBoxNav.Text
                        ' Only this branch navigates an existing browser. ActiveURL keeps the
                        ' typed text for the Back, Forward, Home and Refresh buttons to show
                        ' later.
                        ActiveBrowse.AxWebBrowser.Navigate(ActiveURL)

                        MyNewItem = ComboBoxNav.Text

                        If MyNewItem = "" Then
                            Exit Sub
                        Else
                            MyItemFound = False
                            Dim Item As Object
                            ' Linear scan of the history list with string equality, so an
                            ' address already present is not added a second time.
                            For Each Item In ComboBoxNav.Items
                                MyTrim = Item
                                If MyTrim = MyNewItem Then
                                    MyItemFound = True
                                    Exit For
                                End If
                            Next

                            If MyItemFound = False Then
                                ComboBoxNav.Items.Add(MyNewItem)
                            End If

                        End If


                    Else
                        MsgBox("The Specified URL Does Not Appear to be Valid")
                    End If
                Else
                    ' The active child is not the stored browser, so the address is only
                    ' remembered in ActiveURL and the history list; nothing navigates here.
                    If ComboBoxNav.Text.Length > 13 Then
                        ActiveURL = ComboBoxNav.Text

                        MyBrowseText = ComboBoxNav.Text

                        If MyBrowseText = "" Then
                            Exit Sub
                        Else
                            FoundItem = False
                            Dim Item As Object
                            For Each Item In ComboBoxNav.Items
                                BrowseText = Item
                                If BrowseText = MyBrowseText Then
                                    FoundItem = True
                                    Exit For
                                End If
                            Next

                            If FoundItem = False Then
                                ComboBoxNav.Items.Add(MyBrowseText)
                            End If

                        End If

                    Else
                        MsgBox("The Specified URL Does Not Appear to be Valid")
                    End If
                End If
            Else
                ' No tabs are open. ActiveURL is set before ShowBrowser is called, and the
                ' text is written back to the combo afterwards.
                ActiveURL = ComboBoxNav.Text
                Me.ShowBrowser()
                ComboBoxNav.Text = ActiveURL


                MyNewItem = ComboBoxNav.Text
                ' This path has no length check, so an empty address is the only case that
                ' skips the history update.
                If MyNewItem = "" Then
                    Exit Sub
                Else
                    MyItemFound = False
                    Dim Item As Object
                    For Each Item In ComboBoxNav.Items
                        MyTrim = Item
                        If MyTrim = MyNewItem Then
                            MyItemFound = True
                            Exit For
                        End If
                    Next

                    If MyItemFound = False Then
                        ComboBoxNav.Items.Add(MyNewItem)

                    End If
                End If
            End If

        ElseIf e.Button Is ToolBarButtonBack Then
            ' Back, Forward, Home and Refresh act only when the active child is the stored
            ' browser. Afterwards the combo is reset to ActiveURL, the last address entered
            ' through Go, not to the page the control moved to.
            If ActiveMdiChild Is ActiveBrowse Then
                ActiveBrowse.AxWebBrowser.GoBack()
                ComboBoxNav.Text = ActiveURL

            End If

        ElseIf e.Button Is ToolBarButtonForward Then
            If ActiveMdiChild Is ActiveBrowse Then
                ActiveBrowse.AxWebBrowser.GoForward()
                ComboBoxNav.Text = ActiveURL
            End If


        ElseIf e.Button Is ToolBarButtonHome Then


            If ActiveMdiChild Is ActiveBrowse Then
                ActiveBrowse.AxWebBrowser.GoHome()
                ComboBoxNav.Text = ActiveURL

            End If

        ElseIf e.Button Is ToolBarButtonRefresh Then

            If ActiveMdiChild Is ActiveBrowse Then
                ActiveBrowse.AxWebBrowser.Refresh()
                ComboBoxNav.Text = ActiveURL
            End If


        ElseIf e.Button Is ToolBarButtonStop Then

            ' The Stop button stops the page that the active browser form is loading.
            If ActiveMdiChild Is ActiveBrowse Then
                ActiveBrowse.AxWebBrowser.Stop()
            End If

        ElseIf e.Button Is ToolBarButtonIE Then
            ' Opens content in the system's default handler through ShellOpen. Nothing
            ' happens when no tab is open.
            If tabbedMDIManager.MdiChildren.Length > 0 Then
                ' Text of 10 characters or fewer is treated as "no address." In that case the
                ' active document's text is previewed as a page; longer text is launched
                ' directly as an address.
                If ComboBoxNav.Text.Length <= 10 Then
                    On Error Resume Next
                    ActiveDoc = ActiveMdiChild


                    If ActiveMdiChild Is ActiveDoc Then

                        Dim FilePath As String
                        ' The preview always goes to the same file under Appath.
                        ' FileMode.Create truncates an existing file, so each preview
                        ' overwrites the last one.
                        FilePath = Appath + ".\bin\Temp\test.html"
                        Dim Writer As New StreamWriter(New FileStream(FilePath, FileMode.Create))
                        Writer.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                        ' Close flushes and releases the file before ShellOpen hands it to
                        ' another program.
                        Writer.Close()

                        ActiveURL = Appath + ".\bin\Temp\test.html"
                        ShellOpen(ActiveURL)


                    Else

                    End If

                Else

                    ActiveURL = ComboBoxNav.Text
                    ' The combo text is passed unchanged to ShellOpen, so the shell
                    ' decides what opens it, whether a web address or a local path.
                    ShellOpen(ActiveURL)
                End If
            Else
                Exit Sub
            End If
        End If



    End Sub

    ''' <summary>
    ''' Shows the active document's syntax in LabelStatus, with AutoStatus appended. The name is
    ''' derived from the suffix of the document's SyntaxFile path. EndsWith is case-sensitive
    ''' and the first matching branch wins. For example, a path ending in "VBNet.syn" gives
    ''' "Syntax: VB.Net" plus AutoStatus. If no suffix matches, the label keeps whatever text it
    ''' already had.
    ''' </summary>
    Private Function GetSyntaxType()

        On Error Resume Next
        ' Errors here are skipped as well, so ActiveBrowse keeps its earlier value whenever
        ' the active child cannot be stored in it.
        ActiveBrowse = ActiveMdiChild


        If ActiveMdiChild Is ActiveBrowse Then
            ' The label is cleared first when the active child is the stored browser. A later
            ' match on a document's syntax file overwrites this.
            LabelStatus.Text = ""
        End If

        ' With no tabs open there is no document to describe, so the status text is emptied.
        If tabbedMDIManager.MdiChildren.Length <= 0 Then
            LabelStatus.Text = ""
        Else
            On Error Resume Next

            ' If the active child cannot be assigned to ActiveDoc, the error is skipped and
            ' the suffix checks read the previously stored document.
            ActiveDoc = ActiveMdiChild

            'Syntax Determine 
            If ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("HTML.syn") Then
                ' HTML.syn and WML.syn do not collide. "HTML.syn" ends in "TML.syn", never
                ' "WML.syn", so each one reaches its own branch.
                LabelStatus.Text = "Syntax: HTML" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("ASP.syn") Then
                LabelStatus.Text = "Syntax: ASP" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("C++.syn") Then
                LabelStatus.Text = "Syntax: C++" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("CSharp.syn") Then
                LabelStatus.Text = "Syntax: C#Sharp" + AutoStatus


            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("ColdFusion.syn") Then
                LabelStatus.Text = "Syntax: ColdFusion" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Cobol.syn") Then
                LabelStatus.Text = "Syntax: Cobol" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("CSS.syn") Then
                LabelStatus.Text = "Syntax: CSS" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("DataFlex.syn") Then
                LabelStatus.Text = "Syntax: DataFlex" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("DOSBatch.syn") Then
                LabelStatus.Text = "Syntax: DOSBatch" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Fortran90.syn") Then
                LabelStatus.Text = "Syntax: Fortran90" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("FoxPro.syn") Then
                LabelStatus.Text = "Syntax: FoxPro" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Java.syn") Then
                LabelStatus.Text = "Syntax: Java" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("JavaScript.syn") Then
                LabelStatus.Text = "Syntax: JavaScript" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("JSharp.syn") Then
                LabelStatus.Text = "Syntax: J#Sharp" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("JScript.syn") Then
                LabelStatus.Text = "Syntax: JScript" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("LotusScript.syn") Then
                LabelStatus.Text = "Syntax: LotusScript" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Kixtart.syn") Then
                LabelStatus.Text = "Syntax: KiXtart" + AutoStatus


            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("rtf.syn") Then
                LabelStatus.Text = "Syntax: RTF" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Text.syn") Then
                LabelStatus.Text = "Syntax: Text" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("VBScript.syn") Then
                LabelStatus.Text = "Syntax: VBScript" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("VBNet.syn") Then
                LabelStatus.Text = "Syntax: VB.Net" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("MSIL.syn") Then
                LabelStatus.Text = "Syntax: MSIL" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Perl.syn") Then
                LabelStatus.Text = "Syntax: Perl" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("PHP.syn") Then
                LabelStatus.Text = "Syntax: PHP" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Povray.syn") Then
                LabelStatus.Text = "Syntax: Povray" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Python.syn") Then
                LabelStatus.Text = "Syntax: Python" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("SystemPolicies.syn") Then
                LabelStatus.Text = "Syntax: System Policies" + AutoStatus


            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("VB.syn") Then
                ' "VB.syn" is tested after "VBNet.syn". This is not a collision: "VBNet.syn"
                ' does not end with "VB.syn", so each maps to its own label.
                LabelStatus.Text = "Syntax: VB6" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("XML.syn") Then
                LabelStatus.Text = "Syntax: XML" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("VRML97.syn") Then
                LabelStatus.Text = "Syntax: VRML97" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Tcl.syn") Then
                LabelStatus.Text = "Syntax: Tcl" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("TurboPascal.syn") Then
                LabelStatus.Text = "Syntax: Turbo Pascal" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("SmallTalk.syn") Then
                LabelStatus.Text = "Syntax: SmallTalk" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("SQLServer2K_SQL.syn") Then
                LabelStatus.Text = "Syntax: SQL Server 2K" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("SQLServer7_SQL.syn") Then
                LabelStatus.Text = "Syntax: SQL Server 7" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("MySQL_SQL.syn") Then
                LabelStatus.Text = "Syntax: SQL MySQL" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Oracle_SQL.syn") Then
                LabelStatus.Text = "Syntax: SQL Oracle" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Fortran90.syn") Then
                LabelStatus.Text = "Syntax: Fortran 90" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("Delphi.syn") Then
                LabelStatus.Text = "Syntax: Delphi" + AutoStatus

            ElseIf ActiveDoc.SyntaxDocument1.SyntaxFile.EndsWith("WAP.syn") Then
                LabelStatus.Text = "Syntax: WAP/WML" + AutoStatus

            End If
        End If

    End Function

    ''' <summary>
    ''' Runs each time a different MDI child becomes active, so the status bar follows the tab
    ''' the user switches to.
    ''' </summary>
    Private Sub MainForm_MdiChildActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        GetSyntaxType()
    End Sub

    '//Preferences - Translate
    Private Sub MenuItem198_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem198.Click
        ' Delegates to PushDHTML; all of the menu item's behavior lives in that method.
        PushDHTML()
    End Sub
    Private Sub MenuItem197_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem197.Click
        ' Delegates to ShowDHTML.
        ShowDHTML()
    End Sub

    '//About
    Private Sub MenuItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem31.Click
        ' Shows fixed about text in a plain message box.
        MsgBox("PriviRel Inc. - VeldaZa Demo Version 1.8.0")
    End Sub

    ''' <summary>
    ''' Opens a folder browser whose BrowseForEverything style allows either a file or a folder
    ''' to be picked. The selection arrives through a callback rather than the dialog's return
    ''' value.
    ''' </summary>
    Private Sub buttonEditChildButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonEditChildButton2.Click
        'Creating and setting up the Browse for folder dialog.
        Dim dlg As New Syncfusion.Windows.Forms.FolderBrowser
        ' The callback handler must be attached before ShowDialog, because the chosen path
        ' only reaches buttonEdit2 through that event.
        AddHandler dlg.FolderBrowserCallback, New Syncfusion.Windows.Forms.FolderBrowserCallbackEventHandler(AddressOf buttonEditChildButton2_Browsed)
        dlg.Style = Syncfusion.Windows.Forms.FolderBrowserStyles.BrowseForEverything
        dlg.Description = "Select a File or Folder"
        'Showing the dialog
        dlg.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Copies the picked path into buttonEdit2, the same box btnReplace reads as the target of
    ''' the replace.
    ''' </summary>
    Private Sub buttonEditChildButton2_Browsed(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.FolderBrowserCallbackEventArgs)
        'Gets the selected "path" .
        buttonEdit2.TextBox.Text = e.Path
    End Sub
    'find and replace

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click

        ' The run cannot be stopped once it begins, so the user confirms first. Answering No
        ' leaves without changes.
        If MsgBox("Warning! This action cannot be cancled once started. Continue with find and replace?", MsgBoxStyle.YesNo, "Warning!") = MsgBoxResult.Yes Then
            ' All three inputs must be non-empty. Because of this, the replace string cannot
            ' be empty, and this form cannot be used to delete text.
            If buttonEdit2.TextBox.TextLength < 1 Then
                MsgBox("You must select a valid file or folder path.")
                Exit Sub
            End If

            If txtSearch.TextLength < 1 Then
                MsgBox("You must enter a search string.")
                Exit Sub
            End If

            If txtReplace.TextLength < 1 Then
                MsgBox("You must enter a replace string.")
                Exit Sub
            End If

            ' Label33 is made visible while the replace runs. Only the completion path hides
            ' it again.
            Me.Label33.Visible = True

            Dim strPath As String = buttonEdit2.TextBox.Text

            ' A new FileWorx.FileSystem is created for each run and stored in the WithEvents
            ' field myFileSystem. That field is what lets myFileSystem_UpdateDisplay receive
            ' its events.
            myFileSystem = New FileWorx.FileSystem()
            With myFileSystem
                '-----------Optional Settings-----------
                .MatchCase = chkCase.Checked
                ' The match-case and subdirectory options are copied from the check boxes
                ' before Replace runs, so they apply to this run only.
                .SearchSubdirectories = chkSubdirectories.Checked

                '-----------Required Settings-----------
                .SearchString = txtSearch.Text
                .ReplaceString = txtReplace.Text

                '---if returns false, then strPath is not valid
                If .Replace(strPath) = False Then
                    MsgBox("The file or folder path you have entered is not valid.", vbExclamation + vbOKOnly, "File Replace")
                    Exit Sub
                End If
            End With

            MsgBox("File replace complete.", vbInformation + vbOKOnly, "File Replace")

            ' Clears the per-file progress text that UpdateDisplay wrote during the run.
            Me.LblFilename.Text = ""
            Me.LblFilename.Refresh()
            Me.Label33.Visible = False
        Else
            Exit Sub 'User choose No
        End If
    End Sub

    'File Replace events-----------------------------
    Private Sub myFileSystem_UpdateDisplay(ByVal file As String) Handles myFileSystem.UpdateDisplay
        ' Shows the file name passed by the UpdateDisplay event. Refresh repaints the label at
        ' once rather than waiting for the next paint message.
        Me.LblFilename.Text = file
        Me.LblFilename.Refresh()
    End Sub

    ''' <summary>
    ''' Resets the path, search and replace boxes. The match-case and subdirectory check boxes
    ''' keep their state.
    ''' </summary>
    Private Sub Push3DButtonClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Push3DButtonClearAll.Click
        buttonEdit2.TextBox.Clear()
        txtSearch.Clear()
        txtReplace.Clear()
    End Sub

#Region " Task Manager "
    ''' <summary>
    ''' Lists the running processes, then Timer2 lists them again at each tick.
    ''' </summary>
    Private Sub StartTskMgrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartTskMgrButton.Click
        ListProcesses()
        Timer2.Start()
    End Sub

    Private Sub StopTskMgrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopTskMgrButton.Click
        Timer2.Stop()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ListProcesses()
    End Sub

    ''' <summary>
    ''' Ends the process of the selected row, found again by its id.
    ''' </summary>
    Private Sub cmdEndProc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEndProc.Click
        If lvwProcesses.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            Dim proc As Process = Process.GetProcessById(CInt(lvwProcesses.SelectedItems(0).SubItems(1).Text))
            proc.Kill()
            proc.WaitForExit(5000)
        Catch ex As System.Exception
            MsgBox("ERROR: " & ex.Message & "  The process was not ended.")
        End Try
        ListProcesses()
    End Sub

    ''' <summary>
    ''' Fills lvwProcesses with image name, id, user and window title, keeping the selected process
    ''' and the scrolled position. The user name needs WMI (Win32_Process.GetOwner), which .NET's
    ''' Process does not give, so that column stays empty.
    ''' </summary>
    Private Function ListProcesses()
        On Error Resume Next
        Dim selected As String = ""
        Dim top As Integer = 0
        If lvwProcesses.SelectedItems.Count > 0 Then selected = lvwProcesses.SelectedItems(0).SubItems(1).Text
        If Not lvwProcesses.TopItem Is Nothing Then top = lvwProcesses.TopItem.Index
        lvwProcesses.BeginUpdate()
        lvwProcesses.Items.Clear()
        Dim proc As Process
        For Each proc In Process.GetProcesses()
            ' A process that ends while the list is filled fails on its own row, which is left out.
            ' One without a main window has no title (Mono's MainWindowTitle gives "null" for it).
            Dim title As String = ""
            If Not proc.MainWindowHandle.Equals(IntPtr.Zero) Then title = proc.MainWindowTitle
            Dim item As New ListViewItem(New String() {proc.ProcessName, proc.Id.ToString(), "", title})
            lvwProcesses.Items.Add(item)
            item.Selected = (item.SubItems(1).Text = selected)
        Next
        lvwProcesses.EndUpdate()
        lvwProcesses.TopItem = lvwProcesses.Items(Math.Min(top, lvwProcesses.Items.Count - 1))
    End Function
#End Region

#Region " Services "
    ''' <summary>
    ''' Lists the services of the machine named in txtMachine ("." is this machine). Where the
    ''' service manager cannot be reached the list stays empty and the error is shown.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        lvwServices.Items.Clear()
        Try
            Dim svc As ServiceController
            For Each svc In ServiceController.GetServices(txtMachine.Text)
                lvwServices.Items.Add(New ListViewItem(New String() {svc.ServiceName, svc.DisplayName, svc.Status.ToString()}))
            Next
        Catch ex As System.Exception
            MsgBox("ERROR: " & ex.Message & "  The services of """ & txtMachine.Text & """ could not be listed.")
        End Try
    End Sub

    ''' <summary>
    ''' Enables Start for a stopped service and Stop for a running one, by the state of the clicked row.
    ''' </summary>
    Private Sub lvwServices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwServices.Click
        If lvwServices.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim state As String = lvwServices.SelectedItems(0).SubItems(2).Text
        cmdStart.Enabled = (state = ServiceControllerStatus.Stopped.ToString())
        cmdStop.Enabled = (state = ServiceControllerStatus.Running.ToString())
    End Sub

    ''' <summary>
    ''' Stops the selected service, waits for it to stop and lists the services again.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        If lvwServices.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try
            Dim svc As New ServiceController(lvwServices.SelectedItems(0).Text, txtMachine.Text)
            svc.Stop()
            svc.WaitForStatus(ServiceControllerStatus.Stopped, TimeSpan.FromSeconds(30))
        Catch ex As System.Exception
            MsgBox("ERROR: " & ex.Message & "  The service was not stopped.")
            Exit Sub
        End Try
        cmdRefresh_Click(sender, e)
    End Sub
#End Region

End Class
