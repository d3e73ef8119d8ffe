Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region " Comscripts "

    Private Sub ToolBarScripts_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarScripts.ButtonClick

        ' From here on, any runtime error skips to the next statement instead of leaving the
        ' handler. In the exit branch this means that if one process was never started or has
        ' already ended, the remaining Kill, Close and Dispose calls still run and ClearTemp is
        ' still reached.
        On Error Resume Next
        ' The stop button works on both host processes at once, whichever one was launched. Each
        ' call's failure is ignored, and the temporary folder is then emptied through ClearTemp.
        If e.Button Is ToolBarButtonExitVBScript Then
            ProcessWScript.Kill()
            ProcessWScript.Close()
            ProcessWScript.CloseMainWindow()
            ProcessWScript.Dispose()
            ProcessCScript.Kill()
            ProcessCScript.Close()
            ProcessCScript.CloseMainWindow()
            ProcessCScript.Dispose()
            ClearTemp()
        ElseIf e.Button Is ToolBarButtonRunVBScript Then
            ' With no tabbed documents open there is nothing to write, so the click does nothing
            ' and shows no message.
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ' If the active child cannot be stored in ActiveDoc, the error is skipped and
            ' ActiveDoc keeps its earlier value. The identity test on the next statement then
            ' fails, so only a successful assignment lets the script run.
            ActiveDoc = ActiveMdiChild


            If ActiveMdiChild Is ActiveDoc Then

                ' The CScript and WScript choices write the same file and start the same MY_VBS
                ' target, so the combo box only decides whether anything runs. Any other
                ' selection, including none, shows the prompt instead.
                If ComboBoxScripts.SelectedItem Is "CScript" Then
                    ' The path is Appath followed by a relative ".\bin\Temp\" segment. For
                    ' example, an Appath of "C:\NS\" gives "C:\NS\.\bin\Temp\test.vbs", which
                    ' Windows resolves to "C:\NS\bin\Temp\test.vbs".
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.vbs"
                    ' FileMode.Create truncates an existing file, so each run replaces the
                    ' previous temporary script rather than appending to it.
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    ' Closing the writer flushes its buffer and closes the underlying FileStream.
                    ' The full editor text is therefore on disk before the process start that
                    ' follows.
                    tmyStreamWriter.Close()
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub

                    ShellOpen(MY_VBS)
                ElseIf ComboBoxScripts.SelectedItem Is "WScript" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.vbs"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)
                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub

                    ShellOpen(MY_VBS)


                Else : MsgBox("You must select a ""Script Type"" before execution")

                End If

            Else

            End If
        ElseIf e.Button Is ToolBarButtonRunJavaScript Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild


            ' The JavaScript path mirrors the VBScript one, but it writes test.js and starts
            ' MY_JS. Again, both host choices behave identically once one is selected.
            If ActiveMdiChild Is ActiveDoc Then
                If ComboBoxScripts.SelectedItem Is "CScript" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.js"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub

                    ShellOpen(MY_JS)

                ElseIf ComboBoxScripts.SelectedItem Is "WScript" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.js"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()
                    If Err.Number <> 0 Then MsgBox(Err.Description) : Exit Sub

                    ShellOpen(MY_JS)
                Else : MsgBox("You must select a ""Script Type"" before execution")

                End If

            Else
            End If
        ElseIf e.Button Is ToolBarButtonBatch Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ' A batch run needs no host selection. The editor text is always written to
                ' test.bat and MY_BAT is started.
                Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.bat"
                Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                tmyStreamWriter.Close()

                ShellOpen(MY_BAT)
            End If
        ElseIf e.Button Is ToolBarButtonRunKiXtart Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ' Execution of a saved KiXtart file goes through the shell: ShellOpen on the
                ' document's own path launches whatever program Windows associates with its
                ' extension. No temporary copy is involved.
                ScriptCheck.KiXtartExecChk()
                Dim tstr As String = ActiveDoc.filename
                ' Like "Untitled *" matches any name that starts with "Untitled " followed by
                ' anything, for example "Untitled 3". Such a document is sent to the save dialog
                ' and the handler ends, so the user must click run again after saving.
                If tstr Like "Untitled *" Then
                    MsgBox("You must SAVE the current file as a KiXtart file type before attempting to execute")
                    ActiveDoc.SFDlg()
                    Exit Sub
                End If
                ' When unsaved changes exist, the user chooses between saving and cancelling.
                ' Choosing No shows "Execution cancelled" and runs nothing, so the shell never
                ' starts an out-of-date file.
                If ActiveDoc.SyntaxBoxControl1.Document.Modified = True Then
                    If MessageBox.Show("Would you like to save changes before executing?", "Save before executing?", MessageBoxButtons.YesNo, _
                                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ActiveDoc.SaveFile()
                        ' GetExtension returns the last extension with its dot, for example ".kix"
                        ' for "logon.kix". The EndsWith test is case-sensitive, so "LOGON.KIX"
                        ' does not match.
                        Dim kExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                        ' On this just-saved path, an extension other than .kix ends the handler
                        ' without a message. Only the unmodified path below reports the wrong
                        ' extension.
                        If kExtChk.EndsWith(".kix") Then
                            ShellOpen(ActiveDoc.filename)
                            Exit Sub
                        Else
                        End If
                    Else : MsgBox("Execution cancelled")
                        Exit Sub
                    End If
                Else
                    ' An unmodified document is checked and started directly, with no save prompt.
                    Dim kExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                    If kExtChk.EndsWith(".kix") Then
                        ShellOpen(ActiveDoc.filename)
                        Exit Sub
                    Else
                        MsgBox("This file does not appear to be a valid KiXtart file!  Files with the extension " & kExtChk & " cannot be executed by KiXtart! ")
                        Exit Sub
                    End If

                End If
            Else
            End If
        ElseIf e.Button Is ToolBarButtonRunPHP Then
            ' PHP is the only script branch that tells the user when no document is open; the
            ' others exit silently.
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                MsgBox("No Valid PHP File to Execute!")
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ScriptCheck.PHPExecChk()
                Dim tstr As String = ActiveDoc.filename
                ' PHP follows the same save-then-run rule as KiXtart: an untitled document opens
                ' the save dialog and this click ends.
                If tstr Like "Untitled *" Then
                    MsgBox("You must SAVE the current file as a PHP file type before attempting to execute")
                    ActiveDoc.SFDlg()
                    Exit Sub
                End If
                If ActiveDoc.SyntaxBoxControl1.Document.Modified = True Then
                    If MessageBox.Show("Would you like to save changes before executing?", "Save before executing?", MessageBoxButtons.YesNo, _
                                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ' After saving, the file starts only if its extension is .php. Otherwise
                        ' control falls through to the end of the handler with no message.
                        ActiveDoc.SaveFile()
                        Dim pExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                        If pExtChk.EndsWith(".php") Then
                            ShellOpen(ActiveDoc.filename)
                        Else
                        End If
                    Else : MsgBox("Execution cancelled")
                        Exit Sub
                    End If
                Else
                    ' An unmodified file with any extension other than .php gets a message naming
                    ' that extension, and nothing runs.
                    Dim pExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                    If pExtChk.EndsWith(".php") Then
                        ShellOpen(ActiveDoc.filename)
                    Else
                        MsgBox("This file does not appear to be a valid PHP file!  Files with the extension " & pExtChk & " cannot be executed by PHP! ")
                        Exit Sub
                    End If
                End If
            Else
            End If
        ElseIf e.Button Is ToolBarButtonRunRexx Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ScriptCheck.RexxExecChk()
                Dim tstr As String = ActiveDoc.filename
                ' Rexx repeats the pattern with the ".rexx" extension. A file saved as ".rex"
                ' would therefore fail the check and not run.
                If tstr Like "Untitled *" Then
                    MsgBox("You must SAVE the current file as a Rexx file type before attempting to execute")
                    ActiveDoc.SFDlg()
                    Exit Sub
                End If
                If ActiveDoc.SyntaxBoxControl1.Document.Modified = True Then
                    If MessageBox.Show("Would you like to save changes before executing?", "Save before executing?", MessageBoxButtons.YesNo, _
                                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ActiveDoc.SaveFile()
                        Dim iExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                        If iExtChk.EndsWith(".rexx") Then
                            ShellOpen(ActiveDoc.filename)
                        Else
                        End If
                    Else : MsgBox("Execution cancelled")
                        Exit Sub
                    End If
                Else
                    Dim iExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                    If iExtChk.EndsWith(".rexx") Then
                        ShellOpen(ActiveDoc.filename)
                    Else
                        MsgBox("This file does not appear to be a valid Rexx file!  Files with the extension " & iExtChk & " cannot be executed by Rexx! ")
                        Exit Sub
                    End If
                End If
            Else
            End If
        ElseIf e.Button Is ToolBarButtonRunPerl Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ScriptCheck.PerlExecChk()
                Dim tstr As String = ActiveDoc.filename
                If tstr Like "Untitled *" Then
                    MsgBox("You must SAVE the current file as the appropriate Perl file type before attempting to execute")
                    ' Untitled Perl documents get their own save dialog, and this click ends so
                    ' the run happens on the next click.
                    ActiveDoc.SavePerlDlg()
                    Exit Sub
                End If
                If ActiveDoc.SyntaxBoxControl1.Document.Modified = True Then
                    If MessageBox.Show("Would you like to save changes before executing?", "Save before executing?", MessageBoxButtons.YesNo, _
                                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ActiveDoc.SaveFile()
                        ' After SaveFile, the extension check is delegated to PerlExtChk, which
                        ' rereads the active child's file name. It therefore sees the name the
                        ' file was just saved under.
                        PerlExtChk()
                    Else : MsgBox("Execution cancelled")
                        Exit Sub
                    End If
                Else
                    ' The accepted Perl extensions are .pl, .plx, .cgi, .perl and .pm, the same
                    ' list PerlExtChk uses. A change to one list must be made in both places.
                    Dim tExtChk As String = System.IO.Path.GetExtension(ActiveDoc.filename)
                    If tExtChk.EndsWith(".pl") Then
                        ShellOpen(ActiveDoc.filename)
                    ElseIf tExtChk.EndsWith(".plx") Then
                        ShellOpen(ActiveDoc.filename)
                    ElseIf tExtChk.EndsWith(".cgi") Then
                        ShellOpen(ActiveDoc.filename)
                    ElseIf tExtChk.EndsWith(".perl") Then
                        ShellOpen(ActiveDoc.filename)
                    ElseIf tExtChk.EndsWith(".pm") Then
                        ShellOpen(ActiveDoc.filename)
                    Else
                        MsgBox("This file does not appear to be a valid Perl file!  Files with the extension " & tExtChk & " cannot be executed by Perl! ")
                        Exit Sub
                    End If
                End If
            Else
            End If
        ElseIf e.Button Is ToolBarButtonGeneralExecute Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ActiveDoc = ActiveMdiChild
            If ActiveMdiChild Is ActiveDoc Then
                ScriptCheck.GenExecChk()
                Dim tstr As String = ActiveDoc.filename
                ' The general run button needs a saved file too, but it calls SaveFile rather than
                ' a type-specific dialog, then ends this click.
                If tstr Like "Untitled *" Then
                    MsgBox("You must SAVE the current file type before attempting to execute")
                    ActiveDoc.SaveFile()
                    Exit Sub
                End If
                If ActiveDoc.SyntaxBoxControl1.Document.Modified = True Then
                    If MessageBox.Show("Would you like to save changes before executing?", "Save before executing?", MessageBoxButtons.YesNo, _
                                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        ' Unlike the typed branches, general execution applies no extension check.
                        ' Whatever program is associated with the saved file's extension is
                        ' started.
                        ActiveDoc.SaveFile()
                        ShellOpen(ActiveDoc.filename)
                    Else : MsgBox("Execution cancelled")
                        Exit Sub
                    End If
                Else
                    ' An unmodified, already-named document is handed straight to the shell.
                    ShellOpen(ActiveDoc.filename)
                End If
            Else
            End If
        End If
    End Sub
    ''' <summary>
    ''' Validates the active document's extension against the Perl list and, on a match, opens the
    ''' file through its shell association. The active MDI child is converted to EditDocument here,
    ''' so the handler must only call this while an editor child is active. No other error handling
    ''' exists inside this method; it relies on the caller's.
    ''' </summary>
    Sub PerlExtChk()
        Dim tDoc As EditDocument = ActiveMdiChild
        ' The extension comes from the file name as currently stored on the document, so this must
        ' run after any save that can rename it.
        Dim tExtChk As String = System.IO.Path.GetExtension(tDoc.filename)
        If tExtChk.EndsWith(".pl") Then
            ShellOpen(tDoc.filename)
        ElseIf tExtChk.EndsWith(".plx") Then
            ShellOpen(tDoc.filename)
        ElseIf tExtChk.EndsWith(".cgi") Then
            ShellOpen(tDoc.filename)
        ElseIf tExtChk.EndsWith(".perl") Then
            ShellOpen(tDoc.filename)
        ElseIf tExtChk.EndsWith(".pm") Then
            ShellOpen(tDoc.filename)
        Else
            ' An unrecognised extension is reported with its actual value, for example ".txt", and
            ' nothing is started.
            MsgBox("This file does not appear to be a valid Perl file!  Files with the extension " & tExtChk & " cannot be executed by Perl! ")
            Exit Sub
        End If
    End Sub


#End Region

#Region " Netscripts "

    ''' <summary>
    ''' Handles the .NET scripting toolbar. For each button, the active document's text is written
    ''' to a temporary file whose extension matches the language chosen in ComboBoxScriptType, and a
    ''' per-language target is started. Each run first empties the temporary folder (ClearTemp).
    ''' </summary>
    Private Sub ToolBarNetScripts_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarNetScripts.ButtonClick
        If e.Button Is ToolBarButtonEldator Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            ' As in the COM script handler, errors from here on are skipped. A failure to write
            ' the temporary file does not stop the start.
            On Error Resume Next
            ' The last run's scripts are cleared before this one is written, not after the start, so
            ' the host can still read the new script.
            ClearTemp()
            ActiveDoc = ActiveMdiChild


            If ActiveMdiChild Is ActiveDoc Then

                ' Each language writes its own temporary file name and starts the matching MY_
                ' target. For example, "C#Sharp" writes test.csx and starts MY_CSX.
                If ComboBoxScriptType.SelectedItem Is "VB.Net" Then

                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.vbx"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_VBX)


                ElseIf ComboBoxScriptType.SelectedItem Is "C#Sharp" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.csx"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_CSX)


                ElseIf ComboBoxScriptType.SelectedItem Is "J#Sharp" Then
                    ' "J#Sharp" and "Java" both write test.jsx, so they share one temporary file.
                    ' They differ only in the target started: MY_JSX or MY_VJX.
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.jsx"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_JSX)


                ElseIf ComboBoxScriptType.SelectedItem Is "Java" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.jsx"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_VJX)

                ElseIf ComboBoxScriptType.SelectedItem Is "PSF" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.psf"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_PSF)

                Else : MsgBox("You must select a ""Script Type"" before execution")

                End If
            Else

            End If
        ElseIf e.Button Is ToolBarButtonNScript Then
            If tabbedMDIManager.MdiChildren.Length <= 0 Then
                Exit Sub
            End If
            On Error Resume Next
            ClearTemp()
            ActiveDoc = ActiveMdiChild


            If ActiveMdiChild Is ActiveDoc Then

                ' The second launcher supports only VB.Net, J#Sharp and C#Sharp, writing test.nvb,
                ' test.njs or test.ncs.
                If ComboBoxScriptType.SelectedItem Is "VB.Net" Then

                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.nvb"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_NVB)

                ElseIf ComboBoxScriptType.SelectedItem Is "J#Sharp" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.njs"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_NJS)

                ElseIf ComboBoxScriptType.SelectedItem Is "C#Sharp" Then
                    Dim tmyScriptFile As String = Appath + ".\bin\Temp\" + "test.ncs"
                    Dim tmyFileStream As New System.IO.FileStream(tmyScriptFile, IO.FileMode.Create)
                    Dim tmyStreamWriter As New System.IO.StreamWriter(tmyFileStream)

                    tmyStreamWriter.Write(ActiveDoc.SyntaxBoxControl1.Document.Text)
                    tmyStreamWriter.Close()

                    ShellOpen(MY_NCS)
                ElseIf ComboBoxScriptType.SelectedItem Is "Java" Then
                    ' Java and PSF selections are refused here with a specific message, and no
                    ' file is written for them.
                    MsgBox("""Java"" is NOT a valid ""Script Type"" for NScript execution")
                ElseIf ComboBoxScriptType.SelectedItem Is "PSF" Then
                    MsgBox("""Portable Script File"" is NOT a valid ""Script Type"" for NScript execution")
                Else : MsgBox("You must select a ""Script Type"" before execution")
                End If
            Else
            End If
        End If
    End Sub

#End Region

#Region " Other ToolBars "

    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired to an event elsewhere. When the BChild form
    ''' is the active MDI child, focus is returned to it.
    ''' </summary>
    Private Sub ComboBoxNav_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If ActiveMdiChild Is BChild Then
            BChild.Focus()
        End If
    End Sub

#End Region


#Region " XML Codes "

    ''' <summary>
    ''' Dispatches the XML toolbar. Most buttons start a utility executable from Appath's
    ''' bin/Utilities folder, and the editor button opens the in-app XML editor. Because errors are
    ''' skipped, a missing utility produces no message at all.
    ''' </summary>
    Private Sub ToolBarXML_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarXML.ButtonClick
        On Error Resume Next
        If e.Button Is ToolBarButtonXMLSchemaVal Then
            ' The path mixes forward slashes with Appath. Windows accepts "/" as a separator, so
            ' for example "C:\NS\./bin/Utilities/XML.exe" resolves to the bin\Utilities folder
            ' under C:\NS.
            System.Diagnostics.Process.Start(Appath & "./bin/Utilities/XML.exe")
        ElseIf e.Button Is ToolBarButtonXMLEditor Then
            ShowXMLEdit()
        ElseIf e.Button Is ToolBarButtonXSDSchemaEditor Then
            System.Diagnostics.Process.Start(Appath & "./bin/Utilities/XSD.exe")
        ElseIf e.Button Is ToolBarButtonXMLQuery Then
            System.Diagnostics.Process.Start(Appath & "./bin/Utilities/XMLQuery.exe")
        ElseIf e.Button Is ToolBarButtonXMLZip Then
            System.Diagnostics.Process.Start(Appath & "./bin/Utilities/XMLZip.exe")
        ElseIf e.Button Is ToolBarButtonZIPtoXML Then
            ' This button starts nothing; it only shows an informational message.
            MsgBox("The redistributable ZIP to XML Utility is not included in the Demo")
        End If
    End Sub

#End Region


#Region " ToolBox Tools "

    ''' <summary>
    ''' Dispatches the toolbox toolbar to in-app helpers, except the directory compare, which starts
    ''' an external utility. Any error in a helper is skipped silently because of the On Error
    ''' statement.
    ''' </summary>
    Private Sub ToolBarToolBox_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBarToolBox.ButtonClick
        On Error Resume Next
        If e.Button Is ToolBarButtonMsgWiz Then
            ShowMsgWiz()
        ElseIf e.Button Is ToolBarButtonHTML Then
            RipHTML()
        ElseIf e.Button Is ToolBarButtonFileCompare Then
            ShowFileCompare()
        ElseIf e.Button Is ToolBarButtonDirFileCompare Then
            System.Diagnostics.Process.Start(Appath & "./bin/Utilities/FileDirCom.exe")
        ElseIf e.Button Is ToolBarButtonVBClassGen Then
            ShowClassGen()
        ElseIf e.Button Is ToolBarButtonWYSIWYG Then
            ShowDHTML()
        ElseIf e.Button Is ToolBarButtonPush Then
            PushDHTML()
        End If
    End Sub

#End Region

#Region " CREATE MENU CHECKS "


#Region " STANDARD TOOLBAR "

    ''' <summary>
    ''' Toggles the standard toolbar. The menu check is then copied from the bar's actual Visible
    ''' value rather than flipped separately, so the two cannot drift apart through repeated clicks.
    ''' Every toolbar pair below follows this pattern.
    ''' </summary>
    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        CommandBarStandard.Visible = Not CommandBarStandard.Visible
        MenuItem24.Checked = CommandBarStandard.Visible
    End Sub


    ''' <summary>
    ''' A user can close the bar from its own close control without using the menu. Clearing the
    ''' check here keeps the menu in step, so the next menu click shows the bar again.
    ''' </summary>
    Private Sub CommandBarStandard_CommandBarUserClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandBarStandard.CommandBarUserClosed
        MenuItem24.Checked = False
    End Sub


#End Region

#Region " EDITOR TOOLS TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the editor tools bar and its menu item.
    ''' </summary>
    Private Sub MenuItem87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem87.Click
        CommandBarEditorTools.Visible = Not CommandBarEditorTools.Visible
        MenuItem87.Checked = CommandBarEditorTools.Visible
    End Sub
    ''' <summary>
    ''' Keeps the editor tools menu check false once the user closes that bar directly.
    ''' </summary>
    Private Sub CommandBarEditorTools_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarEditorTools.CommandBarUserClosed
        MenuItem87.Checked = False
    End Sub


#End Region

#Region " WIN VIEW TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the window view bar.
    ''' </summary>
    Private Sub MenuItem93_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem93.Click
        CommandBarWinView.Visible = Not CommandBarWinView.Visible
        MenuItem93.Checked = CommandBarWinView.Visible
    End Sub
    ''' <summary>
    ''' Clears the window view check when that bar is closed from its own control.
    ''' </summary>
    Private Sub CommandBarWinView_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarWinView.CommandBarUserClosed
        MenuItem93.Checked = False
    End Sub


#End Region

#Region " BUILD TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the build bar.
    ''' </summary>
    Private Sub MenuItem131_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem131.Click
        CommandBarBuild.Visible = Not CommandBarBuild.Visible
        MenuItem131.Checked = CommandBarBuild.Visible
    End Sub
    ''' <summary>
    ''' Clears the build check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarBuild_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarBuild.CommandBarUserClosed
        MenuItem131.Checked = False
    End Sub

#End Region

#Region " TOOLBOX TOOLBAR "


    ''' <summary>
    ''' Same toggle-and-mirror rule for the toolbox bar, whose buttons are handled by
    ''' ToolBarToolBox_ButtonClick.
    ''' </summary>
    Private Sub MenuItem151_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem151.Click
        CommandBarToolbox.Visible = Not CommandBarToolbox.Visible
        MenuItem151.Checked = CommandBarToolbox.Visible
    End Sub
    ''' <summary>
    ''' Clears the toolbox check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarToolbox_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarToolbox.CommandBarUserClosed
        MenuItem151.Checked = False
    End Sub

#End Region

#Region " BROWSER TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the browser bar.
    ''' </summary>
    Private Sub MenuItem147_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem147.Click
        CommandBarBrowser.Visible = Not CommandBarBrowser.Visible
        MenuItem147.Checked = CommandBarBrowser.Visible
    End Sub
    ''' <summary>
    ''' Clears the browser check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarBrowser_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarBrowser.CommandBarUserClosed
        MenuItem147.Checked = False
    End Sub


#End Region

#Region " XML TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the XML bar, whose buttons are handled by
    ''' ToolBarXML_ButtonClick.
    ''' </summary>
    Private Sub MenuItem152_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem152.Click
        CommandBarXML.Visible = Not CommandBarXML.Visible
        MenuItem152.Checked = CommandBarXML.Visible
    End Sub
    ''' <summary>
    ''' Clears the XML check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarXML_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarXML.CommandBarUserClosed
        MenuItem152.Checked = False
    End Sub

#End Region

#Region " NET SCRIPTS TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the .NET scripts bar served by
    ''' ToolBarNetScripts_ButtonClick.
    ''' </summary>
    Private Sub MenuItem153_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem153.Click
        CommandBarNetScripts.Visible = Not CommandBarNetScripts.Visible
        MenuItem153.Checked = CommandBarNetScripts.Visible
    End Sub
    ''' <summary>
    ''' Clears the .NET scripts check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarNetScripts_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarNetScripts.CommandBarUserClosed
        MenuItem153.Checked = False
    End Sub


#End Region


#Region " COM SCRIPTS TOOLBAR "

    ''' <summary>
    ''' Same toggle-and-mirror rule for the COM scripts bar served by ToolBarScripts_ButtonClick.
    ''' </summary>
    Private Sub MenuItem154_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem154.Click
        CommandBarScripts.Visible = Not CommandBarScripts.Visible
        MenuItem154.Checked = CommandBarScripts.Visible
        Exit Sub
    End Sub
    ''' <summary>
    ''' Clears the COM scripts check when that bar is closed directly.
    ''' </summary>
    Private Sub CommandBarScripts_CommandBarUserClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBarScripts.CommandBarUserClosed
        MenuItem154.Checked = False
    End Sub


#End Region

#End Region


#Region " CALL ON CLICK EVENTS FROM MENU ITEMS "

    ''' <summary>
    ''' The menu route to the same file compare helper the toolbox button uses, so both paths behave
    ''' identically.
    ''' </summary>
    Private Sub MenuItem146_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem146.Click
        ShowFileCompare()
    End Sub

    ''' <summary>
    ''' The XSD button runs XSDKeywords directly, without the error suppression used by the toolbar
    ''' handlers.
    ''' </summary>
    Private Sub ButtonXSD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonXSD.Click
        XSDKeywords()

    End Sub

#End Region

End Class
