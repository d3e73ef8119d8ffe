Imports System.ComponentModel
Imports System.IO
Imports System.Web
Imports System.Xml

Imports Compona.SourceCode
Imports Compona.Windows.Forms
Imports Syncfusion.Windows.Forms.Edit
Imports Comzept.Genesis.NetRix.Editor
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form


	Private Sub MenuItem187_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem187.Click
		' With no MDI children there is no document to run, so the handler leaves before writing
		' any temp file or starting any process.
		If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
			Return
		End If

		' From this point, any runtime error skips to the next statement instead of leaving the
		' handler. A failing cast, file open or process start therefore does not raise an
		' exception to the caller.
		On Error Resume Next
		' If the active child is not an EditDocument, the cast fails and, under Resume Next,
		' ActiveDoc keeps its previous value. The identity check on the next line then catches the
		' mismatch.
		ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)

		' This identity test confirms that the cast on the previous line really replaced ActiveDoc
		' with the current child. If ActiveDoc still holds an older document, the two references
		' differ and nothing is written or run.
		If Not (Me.ActiveMdiChild Is ActiveDoc) Then
			Return
		Else
			Dim atempfile As String

			' The path is Appath, then a backslash, then ".\bin\Temp\test.rexx". The "." segment
			' refers to the same folder, so the file lands in Appath's bin\Temp folder under a
			' fixed name.
			atempfile = Appath & "\" & ".\bin\Temp\test.rexx"

			Dim atfile As FileStream
			Dim atwriter As StreamWriter

			' FileMode.Create overwrites any earlier test.rexx, so each run replaces the previous
			' script text rather than appending to it.
			atfile = New FileStream(atempfile, FileMode.Create, FileAccess.Write)
			If Err.Number <> 0 Then MsgBox(Err.Description) : Return
			' Create a new stream to write to the file
			atwriter = New StreamWriter(atfile)
			' Text to be written to the file

			atwriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
			' Close flushes the writer and closes the underlying FileStream. It must run before
			' the process starts, or the interpreter could find a partly written or locked file.
			atwriter.Close()
			If Err.Number <> 0 Then
				MsgBox(Err.Description)
				Return
			End If

			' Opens test.rexx (MY_REXX) with its program.
			ShellOpen(Me.MY_REXX)
		End If
	End Sub

	Private Sub MenuItem188_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem188.Click
		' Same empty-workspace guard as the REXX handler: with no open children, nothing is
		' written or started.
		If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
			Return
		End If
		' Errors from here on are skipped rather than raised, exactly as in the other run
		' handlers.
		On Error Resume Next
		ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)

		' This identity check is true only when the cast above succeeded for the current child.
		' Otherwise the handler stops before it overwrites test.php with another document's text.
		If Not (Me.ActiveMdiChild Is ActiveDoc) Then
			Return
		Else
			Dim atempfile As String

			' The result is Appath followed by "\.\bin\Temp\test.php". The file name is fixed, so
			' only one PHP script is kept between runs.
			atempfile = Appath & "\" & ".\bin\Temp\test.php"

			Dim atfile As FileStream
			Dim atwriter As StreamWriter

			' FileMode.Create truncates an existing test.php, so every run starts from the active
			' editor's current text.
			atfile = New FileStream(atempfile, FileMode.Create, FileAccess.Write)
			If Err.Number <> 0 Then MsgBox(Err.Description) : Return
			' Create a new stream to write to the file
			atwriter = New StreamWriter(atfile)
			' Text to be written to the file

			atwriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
			' The writer must be closed, and the file flushed and released, before MY_PHP is
			' started.
			atwriter.Close()
			If Err.Number <> 0 Then
				MsgBox(Err.Description)
				Return
			End If

			' Only the MY_PHP command string is launched. The handler neither waits for the
			' process to exit nor captures its output into EditControlOutput.
			ShellOpen(Me.MY_PHP)
		End If
	End Sub

	Private Sub MenuItem160_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem160.Click

		Dim aprogram As String

		' The relative path is appended directly to Appath with no separator added. The utility is
		' found only if Appath already ends in one, since Appath + "./bin/..." is a plain string
		' join.
		aprogram = Appath + "./bin/Utilities/XML.exe"
		' Process.Start launches the helper as its own process and returns at once. This form
		' passes no document text or file name to it.
		System.Diagnostics.Process.Start(aprogram)


	End Sub

	Private Sub MenuItem159_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem159.Click

		Dim aprogram As String

		' Same direct join as the XML helper: Appath immediately followed by
		' "./bin/Utilities/XMLZip.exe".
		aprogram = Appath + "./bin/Utilities/XMLZip.exe"
		System.Diagnostics.Process.Start(aprogram)


	End Sub

	Private Sub MenuItem161_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem161.Click
		Dim aprogram As String

		' Appath plus "./bin/Utilities/XMLQuery.exe", with no separator inserted between them.
		aprogram = Appath + "./bin/Utilities/XMLQuery.exe"
		System.Diagnostics.Process.Start(aprogram)
	End Sub

	Private Sub MenuItem190_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem190.Click
		Dim aprogram As String

		' Appath plus "./bin/Utilities/XSD.exe", joined as plain strings.
		aprogram = Appath + "./bin/Utilities/XSD.exe"
		System.Diagnostics.Process.Start(aprogram)
	End Sub

	Private Sub MenuItem163_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem163.Click
		' The class generator comes from ShowClassGen rather than an external executable, so it
		' runs inside this process.
		ShowClassGen()
	End Sub

	Private Sub MenuItem170_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem170.Click
		Dim aprogram As String

		' Appath plus "./bin/Utilities/FileDirCom.exe", joined without adding a separator.
		aprogram = Appath + "./bin/Utilities/FileDirCom.exe"
		System.Diagnostics.Process.Start(aprogram)
	End Sub

	Private Sub MenuItem150_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem150.Click
		ShowXMLEdit()
	End Sub

	Private Sub MenuItem149_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem149.Click
		ShowMsgWiz()
	End Sub

	Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click

		' If the tabbed MDI option is on, turn it off. If not, turn it on.
		If Me.TabbedMDIOn = True Then
			Me.TabbedMDIOn = False
		Else
			' Both branches assign the opposite of the current TabbedMDIOn, so each click toggles
			' between tabbed and window display.
			Me.TabbedMDIOn = True
		End If

		' Set the checked state of this menu to the state of the property.
		Me.MenuItem30.Checked = Me.TabbedMDIOn = True
	End Sub

	''' <summary>
	''' Each layout handler turns tabbed mode off first, so LayoutMdi works on ordinary child
	''' windows. It then unchecks MenuItem30 so the tabbed toggle matches the new state.
	''' </summary>
	Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
		Me.TabbedMDIOn = False
		' TileHorizontal stacks the child windows one above another.
		LayoutMdi(MdiLayout.TileHorizontal)
		Me.MenuItem30.Checked = False
	End Sub

	Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
		Me.TabbedMDIOn = False
		' TileVertical places the child windows side by side, after tabbed mode has been turned
		' off.
		LayoutMdi(MdiLayout.TileVertical)
		Me.MenuItem30.Checked = False
	End Sub

	Private Sub MenuItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem27.Click
		Me.TabbedMDIOn = False
		' Cascade overlaps the child windows with a diagonal offset, after tabbed mode has been
		' turned off.
		LayoutMdi(MdiLayout.Cascade)
		Me.MenuItem30.Checked = False
	End Sub

	Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
		Me.TabbedMDIOn = False
		' ArrangeIcons lines up only minimized children. Windows that are not minimized keep their
		' size and position.
		LayoutMdi(MdiLayout.ArrangeIcons)
		Me.MenuItem30.Checked = False
	End Sub

	''' <summary>
	''' LoadDesignerDockState returns every docking panel to the layout set in the designer.
	''' Visibility changes from the toggles below are replaced by that layout.
	''' </summary>
	Private Sub MenuItem201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem201.Click
		'Code Block to load the docking state defined in the designer.
		DockingManager1.LoadDesignerDockState()
	End Sub

	''' <summary>
	''' This single event handler keeps all panel menu checks in step with the docking manager,
	''' however a panel was shown or hidden. For example, closing a panel from its own caption
	''' unchecks its menu item here.
	''' </summary>
	Private Sub DockingManager1_DockVisibilityChanged(ByVal sender As Object, ByVal arg As Syncfusion.Windows.Forms.Tools.DockVisibilityChangedEventArgs) Handles DockingManager1.DockVisibilityChanged
		' PersistState is set to True on every visibility change, not once at startup. This keeps
		' state persistence enabled whenever panels are shown or hidden.
		DockingManager1.PersistState = True

		Me.MenuItem15.Checked = Me.DockingManager1.GetDockVisibility(PanelCode) = True
		Me.MenuItem16.Checked = Me.DockingManager1.GetDockVisibility(PanelControls) = True
		Me.MenuItem194.Checked = Me.DockingManager1.GetDockVisibility(PanelOutput) = True
		Me.MenuItem17.Checked = Me.DockingManager1.GetDockVisibility(PanelFiles) = True
		Me.MenuItem18.Checked = Me.DockingManager1.GetDockVisibility(PanelScripts) = True
		Me.MenuItem19.Checked = Me.DockingManager1.GetDockVisibility(PanelSymbols) = True
		Me.MenuItem20.Checked = Me.DockingManager1.GetDockVisibility(PanelSyntax) = True
		' MenuItem21 and MenuItem173 both mirror XpTaskPaneSysTools. MenuItem21 gets its state
		' here, and MenuItem173 is set just below through the If block.
		Me.MenuItem21.Checked = Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True
		Me.MenuItem22.Checked = Me.DockingManager1.GetDockVisibility(PanelTools) = True
		Me.MenuItem23.Checked = Me.DockingManager1.GetDockVisibility(PanelHelp) = True
		If Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True Then
			' The Integer is converted to Boolean, so 1 checks the item and 0 clears it. The
			' result matches the comparison used for MenuItem21.
			Me.MenuItem173.Checked = 1
		Else
			Me.MenuItem173.Checked = 0
		End If
	End Sub

	''' <summary>
	''' Each panel toggle follows the same pattern: read the panel's dock visibility, set the
	''' opposite, then read it back to set the menu check.
	''' </summary>
	Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
		' If the panel is visible it is hidden. Otherwise the inner test shows it when the manager
		' reports it as not visible.
		If Me.DockingManager1.GetDockVisibility(PanelCode) = True Then
			Me.DockingManager1.SetDockVisibility(PanelCode, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelCode) = False Then
				Me.DockingManager1.SetDockVisibility(PanelCode, True)
			End If
		End If

		' The check mark is read back from the docking manager instead of being taken from the
		' branch above. It therefore shows the visibility the manager actually reports after the
		' change.
		Me.MenuItem15.Checked = Me.DockingManager1.GetDockVisibility(PanelCode) = True
	End Sub

	Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click

		If Me.DockingManager1.GetDockVisibility(PanelControls) = True Then
			Me.DockingManager1.SetDockVisibility(PanelControls, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelControls) = False Then
				Me.DockingManager1.SetDockVisibility(PanelControls, True)
			End If
		End If
		' The check state comes from the docking manager after the toggle, not from the branch
		' above.
		Me.MenuItem16.Checked = Me.DockingManager1.GetDockVisibility(PanelControls) = True
	End Sub

	''' <summary>
	''' The output panel toggle differs from the others: it also empties EditControlOutput.
	''' </summary>
	Private Sub MenuItem194_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem194.Click

		If Me.DockingManager1.GetDockVisibility(PanelOutput) = True Then
			Me.DockingManager1.SetDockVisibility(PanelOutput, False)
			' Clearing here means that when the panel is shown again it starts blank, instead of
			' showing text from before it was hidden.
			EditControlOutput.Clear()


		Else
			If Me.DockingManager1.GetDockVisibility(PanelOutput) = False Then
				Me.DockingManager1.SetDockVisibility(PanelOutput, True)
				' Showing the panel also clears it, so the output area always opens empty,
				' whatever the panel's earlier state.
				EditControlOutput.Clear()

			End If
		End If
		' The check comes from the visibility the manager reports after the toggle.
		Me.MenuItem194.Checked = Me.DockingManager1.GetDockVisibility(PanelOutput) = True
	End Sub

	Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click

		If Me.DockingManager1.GetDockVisibility(PanelFiles) = True Then
			Me.DockingManager1.SetDockVisibility(PanelFiles, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelFiles) = False Then
				Me.DockingManager1.SetDockVisibility(PanelFiles, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem17.Checked = Me.DockingManager1.GetDockVisibility(PanelFiles) = True
	End Sub

	Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click

		If Me.DockingManager1.GetDockVisibility(PanelScripts) = True Then
			Me.DockingManager1.SetDockVisibility(PanelScripts, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelScripts) = False Then
				Me.DockingManager1.SetDockVisibility(PanelScripts, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem18.Checked = Me.DockingManager1.GetDockVisibility(PanelScripts) = True
	End Sub

	Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click

		If Me.DockingManager1.GetDockVisibility(PanelSymbols) = True Then
			Me.DockingManager1.SetDockVisibility(PanelSymbols, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelSymbols) = False Then
				Me.DockingManager1.SetDockVisibility(PanelSymbols, True)
			End If
		End If

		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem19.Checked = Me.DockingManager1.GetDockVisibility(PanelSymbols) = True
	End Sub

	Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click

		If Me.DockingManager1.GetDockVisibility(PanelSyntax) = True Then
			Me.DockingManager1.SetDockVisibility(PanelSyntax, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelSyntax) = False Then
				Me.DockingManager1.SetDockVisibility(PanelSyntax, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem20.Checked = Me.DockingManager1.GetDockVisibility(PanelSyntax) = True
	End Sub

	''' <summary>
	''' MenuItem21 and MenuItem173 toggle the same XpTaskPaneSysTools pane. Each updates only its
	''' own check here, and the visibility-changed handler brings the other one into line.
	''' </summary>
	Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click

		If Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True Then
			Me.DockingManager1.SetDockVisibility(XpTaskPaneSysTools, False)
		Else
			If Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = False Then
				Me.DockingManager1.SetDockVisibility(XpTaskPaneSysTools, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem21.Checked = Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True
	End Sub

	Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click

		If Me.DockingManager1.GetDockVisibility(PanelTools) = True Then
			Me.DockingManager1.SetDockVisibility(PanelTools, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelTools) = False Then
				Me.DockingManager1.SetDockVisibility(PanelTools, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem22.Checked = Me.DockingManager1.GetDockVisibility(PanelTools) = True
	End Sub

	Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click

		If Me.DockingManager1.GetDockVisibility(PanelHelp) = True Then
			Me.DockingManager1.SetDockVisibility(PanelHelp, False)
		Else
			If Me.DockingManager1.GetDockVisibility(PanelHelp) = False Then
				Me.DockingManager1.SetDockVisibility(PanelHelp, True)
			End If
		End If
		' The check state is read back from the docking manager after the toggle.
		Me.MenuItem23.Checked = Me.DockingManager1.GetDockVisibility(PanelHelp) = True
	End Sub

	''' <summary>
	''' This second entry point for XpTaskPaneSysTools repeats MenuItem21's toggle logic but updates
	''' the MenuItem173 check.
	''' </summary>
	Private Sub MenuItem173_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem173.Click

		If Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True Then
			Me.DockingManager1.SetDockVisibility(XpTaskPaneSysTools, False)
		Else
			If Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = False Then
				Me.DockingManager1.SetDockVisibility(XpTaskPaneSysTools, True)
			End If
		End If
		Me.MenuItem173.Checked = Me.DockingManager1.GetDockVisibility(XpTaskPaneSysTools) = True
	End Sub

	Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
		' ShellOpen hands a web address to the shell, which opens it in the user's
		' default browser.
		ShellOpen("http://www.product.example/purchase.html")

	End Sub
	Private Sub MenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem32.Click
		' This uses the same shell hand-off as the purchase page, so the default browser opens the
		' address.
		ShellOpen("http://www.product.example")

	End Sub

	Private Sub MenuItem86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem86.Click
		' This VBScript run handler follows the same guard, write, close and start sequence as the
		' REXX and PHP handlers.
		If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
			Return
		End If
		On Error Resume Next
		' A failed cast is skipped under Resume Next, leaving the old ActiveDoc in place for the
		' identity check below.
		ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)

		If Not (Me.ActiveMdiChild Is ActiveDoc) Then
			Return
		Else
			Dim atempfile As String

			' The result is Appath followed by "\.\bin\Temp\test.vbs", a fixed name overwritten on
			' every run.
			atempfile = Appath & "\" & ".\bin\Temp\test.vbs"

			Dim atfile As FileStream
			Dim atwriter As StreamWriter

			atfile = New FileStream(atempfile, FileMode.Create, FileAccess.Write)
			If Err.Number <> 0 Then MsgBox(Err.Description) : Return
			' Create a new stream to write to the file
			atwriter = New StreamWriter(atfile)
			' Text to be written to the file

			atwriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
			' The writer is closed so the whole script is on disk before MY_VBS is launched.
			atwriter.Close()
			If Err.Number <> 0 Then
				MsgBox(Err.Description)
				Return
			End If

			' The launch gets only the MY_VBS command string and does not wait for the process to
			' exit.
			ShellOpen(Me.MY_VBS)
		End If
	End Sub

	Private Sub MenuItem144_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem144.Click
		If Me.tabbedMDIManager.MdiChildren.Length <= 0 Then
			Return
		End If
		On Error Resume Next
		' This handler uses the same cast-and-compare guard as the other run handlers.
		ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)

		If Not (Me.ActiveMdiChild Is ActiveDoc) Then
			Return
		Else
			Dim atempfile As String

			' The result is Appath followed by "\.\bin\Temp\test.js".
			atempfile = Appath & "\" & ".\bin\Temp\test.js"

			Dim atfile As FileStream
			Dim atwriter As StreamWriter

			atfile = New FileStream(atempfile, FileMode.Create, FileAccess.Write)
			If Err.Number <> 0 Then MsgBox(Err.Description) : Return
			' Create a new stream to write to the file
			atwriter = New StreamWriter(atfile)
			' Text to be written to the file

			atwriter.Write(ActiveDoc.SyntaxDocument1.Text)
			atwriter.Close()
			If Err.Number <> 0 Then
				MsgBox(Err.Description)
				Return
			End If

			' The file is closed before MY_JS starts, so the process sees the complete text.
			ShellOpen(Me.MY_JS)
		End If
	End Sub

	Private Sub MenuItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem39.Click
		' Every template handler stores a template path and an LP value, then calls MyFileOpen.
		' MyFileOpen takes no arguments, so both fields must be assigned before the call.
		Tempfile = Appath + ".\bin\Templates\ASPVB.neo"

		' ASPVB, ASPX and HTML all pass LP = 1, so these templates differ only in the file they
		' load.
		LP = 1
		MyFileOpen()
	End Sub

	Private Sub MenuItem40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem40.Click
		Tempfile = Appath + ".\bin\Templates\ASPJS.neo"

		' ASPJS and JavaScript share LP = 2.
		LP = 2
		MyFileOpen()
	End Sub

	Private Sub MenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem41.Click
		Tempfile = Appath + ".\bin\Templates\ASPX.neo"

		LP = 1
		MyFileOpen()
	End Sub

	Private Sub MenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem42.Click
		Tempfile = Appath + ".\bin\Templates\ColdFusion.neo"

		' ColdFusion is the only template that uses LP = 3.
		LP = 3
		MyFileOpen()
	End Sub

	Private Sub MenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem43.Click
		Tempfile = Appath + ".\bin\Templates\HTML.neo"

		LP = 1
		MyFileOpen()
	End Sub

	Private Sub MenuItem44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem44.Click
		Tempfile = Appath + ".\bin\Templates\JavaScript.neo"

		LP = 2
		MyFileOpen()
	End Sub

	Private Sub MenuItem45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem45.Click
		Tempfile = Appath + ".\bin\Templates\JScript.neo"

		' JScript gets its own value, 4, separate from the JavaScript template's 2.
		LP = 4
		MyFileOpen()
	End Sub

	Private Sub MenuItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem46.Click
		Tempfile = Appath + ".\bin\Templates\JSP.neo"

		' JSP is the only template that uses LP = 5.
		LP = 5
		MyFileOpen()
	End Sub

	Private Sub MenuItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem47.Click
		Tempfile = Appath + ".\bin\Templates\PHP.neo"

		' The PHP template uses LP = 6.
		LP = 6
		MyFileOpen()
	End Sub

	Private Sub MenuItem48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem48.Click
		Tempfile = Appath + ".\bin\Templates\XML.neo"

		' XML, XSLT, XHTML and XSD all use LP = 7.
		LP = 7
		MyFileOpen()
	End Sub

	Private Sub MenuItem49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem49.Click
		Tempfile = Appath + ".\bin\Templates\XSLT.neo"

		LP = 7
		MyFileOpen()
	End Sub


	Private Sub MenuItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem50.Click
		Tempfile = Appath + ".\bin\Templates\XHTML.neo"

		LP = 7
		MyFileOpen()
	End Sub


	Private Sub MenuItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem51.Click
		Tempfile = Appath + ".\bin\Templates\XSD.neo"

		LP = 7
		MyFileOpen()
	End Sub

	Private Sub MenuItem90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem90.Click
		' ShowMDFIChild opens a child window directly, without setting Tempfile or LP first.
		ShowMDFIChild()
	End Sub

	Private Sub MenuItem91_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem91.Click
		Tempfile = Appath + ".\bin\Templates\RTF.neo"

		' RTF uses LP = 13, a value no other template here assigns.
		LP = 13
		MyFileOpen()
	End Sub

	Private Sub MenuItem55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem55.Click
		Tempfile = Appath + ".\bin\Templates\CSForm.neo"

		' All nine CS templates, CSForm through CSCodeFile, share LP = 8.
		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem56.Click
		Tempfile = Appath + ".\bin\Templates\CSClass.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem57.Click
		Tempfile = Appath + ".\bin\Templates\CSUserCon.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem58.Click
		Tempfile = Appath + ".\bin\Templates\CSCustCon.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem59.Click
		Tempfile = Appath + ".\bin\Templates\CSCom.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem60.Click
		Tempfile = Appath + ".\bin\Templates\CSInstClass.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem61.Click
		Tempfile = Appath + ".\bin\Templates\CSWebCustCon.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem62.Click
		Tempfile = Appath + ".\bin\Templates\CSService.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem63.Click
		Tempfile = Appath + ".\bin\Templates\CSCodeFile.neo"

		LP = 8
		MyFileOpen()
	End Sub

	Private Sub MenuItem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem64.Click
		Tempfile = Appath + ".\bin\Templates\JSForm.neo"

		' All nine JS templates, JSForm through JSCodeFile, share LP = 9.
		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem65.Click
		Tempfile = Appath + ".\bin\Templates\JSClass.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem66.Click
		Tempfile = Appath + ".\bin\Templates\JSUserCon.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem67.Click
		Tempfile = Appath + ".\bin\Templates\JSCustCon.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem68.Click
		Tempfile = Appath + ".\bin\Templates\JSCom.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem69.Click
		Tempfile = Appath + ".\bin\Templates\JSInstClass.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem70.Click
		Tempfile = Appath + ".\bin\Templates\JSWebCustCon.neo"
		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem71.Click
		Tempfile = Appath + ".\bin\Templates\JSService.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem72.Click
		Tempfile = Appath + ".\bin\Templates\JSCodeFile.neo"

		LP = 9
		MyFileOpen()
	End Sub

	Private Sub MenuItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem73.Click
		Tempfile = Appath + ".\bin\Templates\VBForm.neo"

		' The VB templates, VBForm through VBConsole, all use LP = 0.
		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem74.Click
		Tempfile = Appath + ".\bin\Templates\VBClass.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem75.Click
		Tempfile = Appath + ".\bin\Templates\VBModule.neo"

		LP = 0
		MyFileOpen()
	End Sub


	Private Sub MenuItem76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem76.Click
		Tempfile = Appath + ".\bin\Templates\VBUserCon.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem77.Click
		Tempfile = Appath + ".\bin\Templates\VBCustCon.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem78.Click
		Tempfile = Appath + ".\bin\Templates\VBAssemblyInfo.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem79.Click
		Tempfile = Appath + ".\bin\Templates\VBCom.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem80.Click
		Tempfile = Appath + ".\bin\Templates\VBInstClass.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem81.Click
		Tempfile = Appath + ".\bin\Templates\VBWebCustCon.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem82.Click
		Tempfile = Appath + ".\bin\Templates\VBService.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem83.Click
		Tempfile = Appath + ".\bin\Templates\VBCodeFile.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem84.Click
		Tempfile = Appath + ".\bin\Templates\VBConsole.neo"

		LP = 0
		MyFileOpen()
	End Sub

	Private Sub MenuItem85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem85.Click
		Tempfile = Appath + ".\bin\Templates\WSH.neo"

		' WSH uses LP = 11. No handler in this class assigns 10.
		LP = 11
		MyFileOpen()
	End Sub

	Private Sub MenuItem89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem89.Click
		Tempfile = Appath + ".\bin\Templates\bat.neo"

		' The bat template uses LP = 12.
		LP = 12
		MyFileOpen()
	End Sub


	Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
		Tempfile = Appath + ".\bin\Templates\ActionScript.neo"

		' ActionScript uses LP = 16, the highest value assigned in this class.
		LP = 16
		MyFileOpen()
	End Sub

	Private Sub MenuItem157_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem157.Click
		Tempfile = Appath + ".\bin\Templates\Kixtart.neo"

		' Kixtart uses LP = 14.
		LP = 14
		MyFileOpen()
	End Sub

	Private Sub GroupViewHTMLControls_GroupViewItemSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupViewHTMLControls.GroupViewItemSelected
		' Selecting an item in the HTML controls group view is passed straight to GV_HTMLControls,
		' which takes no arguments.
		GV_HTMLControls()
	End Sub
End Class
