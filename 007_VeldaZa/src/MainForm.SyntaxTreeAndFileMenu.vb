Imports System.IO
Imports System.Security.Principal
Imports Syncfusion.Windows.Forms.Grid
Imports Infragistics.Win.UltraWinTree
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Edit

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Select Syntax > used on TreeView        
    Private Sub UltraTreeSyntax_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles UltraTreeSyntax.AfterSelect
        ' Any failure, such as ActiveDoc becoming Nothing when no document is open or a node
        ' having no Tag, is skipped silently, and the lines after it still run and fail silently
        ' in the same way.
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' The Tag is compared as a string, and a Tag that matches no case leaves the current
        ' SyntaxFile unchanged. Several tags share one file; for example, "HTML JavaScript", "HTML
        ' JScript" and "HTML VBScript" all load HTML.syn.
        Select Case UltraTreeSyntax.ActiveNode.Tag
            Case "ActionScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ActionScript.syn"
            Case "ASP" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ASP.syn"
            Case "C#" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSharp.syn"
            Case "CSS" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSS.syn"
            Case "C/C++" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "C++.syn"
            Case "Cobol" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Cobol.syn"
            Case "ColdFusion" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ColdFusion.syn"
            Case "DataFlex" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DataFlex.syn"
            Case "Delphi" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Delphi.syn"
            Case "DOSBatch" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DOSBatch.syn"
            Case "Fortran 90" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Fortran90.syn"
            Case "FoxPro" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "FoxPro.syn"
            Case "HTML" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
            Case "Java" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Java.syn"
            Case "JavaScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JavaScript.syn"
            Case "JScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JScript.syn"
            Case "J# Sharp" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JSharp.syn"
            Case "LotusScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "LotusScript.syn"
            Case "MSIL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MSIL.syn"
            Case "MySql SQL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MySQL_SQL.syn"
            Case "Oracle SQL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Oracle_SQL.syn"
            Case "Perl" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Perl.syn"
            Case "PHP" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "PHP.syn"
            Case "Povray" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Povray.syn"
            Case "Python" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Python.syn"
            Case "RTF" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "rtf.syn"
            Case "SmallTalk" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"
            Case "SQL Server 2000" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer2K_SQL.syn"
            Case "SQL Server 7" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer7_SQL.syn"
            Case "System Policies" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SystemPolicies.syn"
            Case "Text" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"
            Case "Turbo Pascal" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "TurboPascal.syn"
            Case "Tcl" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Tcl.syn"
            Case "Visual Basic 6" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VB.syn"
            Case "VB.Net" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn"
            Case "VBScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBScript.syn"
            Case "VRML97" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VRML97.syn"
            Case "XML / XSL / XSLT" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "XML.syn"
            Case "SmallTalk" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"
            Case "KiXtart" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Kixtart.syn"
            Case "WAP / WML" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "WAP.syn"
            Case "HTML JavaScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
            Case "HTML JScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
            Case "HTML VBScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
        End Select

        ' The refresh repaints the editor with the newly loaded colouring, and the focus call
        ' moves the keyboard back from the tree to the text.
        ActiveDoc.SyntaxBoxControl1.Refresh()
        ActiveDoc.SyntaxBoxControl1.Focus()
        ' Called only after the new syntax file is assigned, so it runs against the updated
        ' document.
        GetSyntaxType()

    End Sub

    'Select Syntax > used on TreeView
    Private Sub UltraTreeSyntax_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraTreeSyntax.DoubleClick
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        ' Double-clicking applies the mapping again for the active node even when the selection
        ' has not changed. This list has no cases for the three "HTML …" combined tags, so
        ' double-clicking those leaves the syntax file as it was.
        Select Case UltraTreeSyntax.ActiveNode.Tag
            Case "ActionScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ActionScript.syn"
            Case "ASP" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ASP.syn"
            Case "C#" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSharp.syn"
            Case "CSS" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSS.syn"
            Case "C/C++" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "C++.syn"
            Case "Cobol" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Cobol.syn"
            Case "ColdFusion" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ColdFusion.syn"
            Case "DataFlex" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DataFlex.syn"
            Case "Delphi" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Delphi.syn"
            Case "DOSBatch" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DOSBatch.syn"
            Case "Fortran 90" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Fortran90.syn"
            Case "FoxPro" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "FoxPro.syn"
            Case "HTML" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
            Case "Java" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Java.syn"
            Case "JavaScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JavaScript.syn"
            Case "JScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JScript.syn"
            Case "J# Sharp" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JSharp.syn"
            Case "LotusScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "LotusScript.syn"
            Case "MSIL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MSIL.syn"
            Case "MySql SQL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MySQL_SQL.syn"
            Case "Oracle SQL" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Oracle_SQL.syn"
            Case "Perl" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Perl.syn"
            Case "PHP" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "PHP.syn"
            Case "Povray" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Povray.syn"
            Case "Python" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Python.syn"
            Case "RTF" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "rtf.syn"
            Case "SmallTalk" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"
            Case "SQL Server 2000" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer2K_SQL.syn"
            Case "SQL Server 7" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer7_SQL.syn"
            Case "System Policies" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SystemPolicies.syn"
            Case "Text" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"
            Case "Turbo Pascal" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "TurboPascal.syn"
            Case "Tcl" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Tcl.syn"
            Case "Visual Basic 6" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VB.syn"
            Case "VB.Net" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn"
            Case "VBScript" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBScript.syn"
            Case "VRML97" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VRML97.syn"
            Case "XML / XSL / XSLT" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "XML.syn"
            Case "KiXtart" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Kixtart.syn"
            Case "WAP / WML" : ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "WAP.syn"
        End Select

        ActiveDoc.SyntaxBoxControl1.Refresh()
        ActiveDoc.SyntaxBoxControl1.Focus()
        GetSyntaxType()
    End Sub

    'Start System Tool > used on the System Tools page
    Private Sub UltraTreeSystemTools_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraTreeSystemTools.DoubleClick
        ' A tool that cannot be started (not on this system) leaves the click without effect.
        On Error Resume Next
        Select Case UltraTreeSystemTools.ActiveNode.Tag
            Case "Notepad" : ProcessNotepad.Start()
            Case "WordPad" : ProcessWordpad.Start()
            Case "Paint" : ProcessPaint.Start()
            Case "Calculator" : ProcessCalc.Start()
            Case "Character Map" : ProcessCharMap.Start()
            Case "Private Character Editor" : ProcessCharEdit.Start()
            Case "On-Screen Keyboard" : ProcessKeyboard.Start()
            Case "Command Prompt" : ProcessCmd.Start()
            Case "Telnet" : ProcessTelnet.Start()
            Case "Internet Explorer" : ProcessIE.Start()
            Case "Registry Editor" : ProcessRegedit.Start()
            Case "System Configuration Editor" : ProcessSysEdit.Start()
            Case "Microsoft Management Console" : ProcessMMC.Start()
            Case "ODBC Data Sources" : ProcessODBC.Start()
            Case "Object Packager" : ProcessPackager.Start()
        End Select
    End Sub

#Region " Menu Item Click Events "

    'File Menu
    'Open File > Opens dialog box for user to specify a file to open
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Opening a file is handled entirely by OFDlg.
        OFDlg()
    End Sub

    'File Menu
    'FTP > Launches FTP
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' The path is appended with forward slashes and the tool starts as a separate process that
        ' is not waited on.
        System.Diagnostics.Process.Start(Appath + "./bin/FTP/FTP.exe")
    End Sub

    Private Sub MenuItem92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem92.Click
        ' With no open tab the handler exits before any temp file is written.
        If tabbedMDIManager.MdiChildren.Length <= 0 Then
            Exit Sub
        End If
        On Error Resume Next
        ActiveDoc = ActiveMdiChild

        ' Compares ActiveDoc with the MDI child it was just taken from, and only then writes and
        ' shows the page.
        If ActiveMdiChild Is ActiveDoc Then
            Dim FilN As String
            Dim strwrite As System.IO.StreamWriter

            FilN = Appath + ".\bin\Temp\test.html"
            ' FileMode.Create truncates an existing file, so every preview overwrites the same
            ' test.html. A StreamWriter built on a stream writes UTF-8.
            strwrite = New System.IO.StreamWriter(New System.IO.FileStream(FilN, System.IO.FileMode.Create))
            strwrite.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
            ' Closing flushes the text to disk before the page is shown. Without this step the
            ' viewer could read an empty or partial file.
            strwrite.Close()

            ' Set to the same path just written, before ShowBrowser is called.
            ActiveURL = Appath + ".\bin\Temp\test.html"
            ShowBrowser()
        End If

    End Sub

    Private Sub MenuItem88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem88.Click
        If tabbedMDIManager.MdiChildren.Length <= 0 Then
            Exit Sub
        End If
        On Error Resume Next
        ActiveDoc = ActiveMdiChild

        If ActiveMdiChild Is ActiveDoc Then
            Dim FilN As String
            Dim strwrite As System.IO.StreamWriter
            FilN = Appath + ".\bin\Temp\test.html"
            ' Same temp file as the browser-view preview, so either command overwrites what the
            ' other wrote.
            strwrite = New System.IO.StreamWriter(New System.IO.FileStream(FilN, System.IO.FileMode.Create))
            strwrite.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
            strwrite.Close()
            ActiveURL = Appath + ".\bin\Temp\test.html"
            ' Starting a document path goes through the shell, so the page opens in whatever
            ' program is associated with .html.
            ShellOpen(ActiveURL)
        End If
    End Sub

    'Save All
    Private Sub MenuItem139_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem139.Click
        SaveAll()
    End Sub

    'Close All > Closes all documents including unmodified ones.
    Private Sub MenuItem140_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem140.Click
        ' The guard is needed because Do...Loop Until runs its body once before testing, and
        ' indexing an empty array would throw. Each close removes that child from the array, so
        ' index 0 is always the next one; with three tabs the loop runs three times.
        If tabbedMDIManager.MdiChildren.Length >= 1 Then
            Do
                tabbedMDIManager.MdiChildren(0).Close()
            Loop Until tabbedMDIManager.MdiChildren.Length <= 0
        End If
    End Sub

    'Exit
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        ' Only the first open document is closed here before MeExit runs.
        If tabbedMDIManager.MdiChildren.Length >= 1 Then
            tabbedMDIManager.MdiChildren(0).Close()
        End If
        MeExit()
    End Sub

    Private Sub MenuItem148_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem148.Click
        ' All of the stripping work happens in RipHTML.
        RipHTML()
    End Sub

    Private Sub MenuItem165_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem165.Click
        ' As in the preview handlers, nothing is written when no document is open.
        If tabbedMDIManager.MdiChildren.Length <= 0 Then
            Exit Sub
        End If
        On Error Resume Next
        ActiveDoc = ActiveMdiChild

        If ActiveMdiChild Is ActiveDoc Then
            Dim FilN As String
            Dim strwrite As System.IO.StreamWriter

            FilN = Appath + ".\bin\Temp\test.bat"
            ' Each run overwrites test.bat with the full text of the active document.
            strwrite = New System.IO.StreamWriter(New System.IO.FileStream(FilN, System.IO.FileMode.Create))
            strwrite.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
            strwrite.Close()

            ' Opens test.bat (MY_BAT) with its program, once the file is written and closed.
            ShellOpen(MY_BAT)
        End If
    End Sub

    Private Sub MenuItem185_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem185.Click
        If tabbedMDIManager.MdiChildren.Length <= 0 Then
            Exit Sub
        End If
        On Error Resume Next
        ActiveDoc = ActiveMdiChild

        If ActiveMdiChild Is ActiveDoc Then
            Dim FilN As String
            Dim strwrite As System.IO.StreamWriter

            FilN = Appath + ".\bin\Temp\test.kix"
            ' Each run overwrites test.kix with the active document's text.
            strwrite = New System.IO.StreamWriter(New System.IO.FileStream(FilN, System.IO.FileMode.Create))
            strwrite.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
            strwrite.Close()

            ' Opens test.kix (MY_KIX) with its program, once the file is written and closed.
            ShellOpen(MY_KIX)

        End If
    End Sub

#End Region

End Class
