Option Compare Text
Option Explicit On 
Option Strict On
Imports System.IO
Imports System.Web.Mail
Imports System.Timers
Imports System.ComponentModel

Imports Compona.SourceCode
Imports Compona.Windows.Forms


Partial Public Class EditDocument
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Single save dialog shared by SFDlg, SAFDlg and SavePerlDlg, so any property one of them sets
	''' (DefaultExt, Filter, FileName) is still in place when another runs unless it is overwritten.
	''' </summary>
	Dim SFD As New SaveFileDialog
	Dim PrintDlg As New PrintDialog
	Dim PrintPrevDlg As New PrintPreviewDialog

	''' <summary>
	''' Prefix joined to the spell-check dictionary path in MenuItem26_Click.
	''' </summary>
	Dim Appath As String = AppDomain.CurrentDomain.BaseDirectory & Path.DirectorySeparatorChar
	''' <summary>
	''' Path that every save writes to; a value matching the pattern "Untitled *" marks a document
	''' with no file yet, and saves then go through a dialog instead.
	''' </summary>
	Dim strfileName As String
	''' <summary>
	''' Wildcard extension such as "*.php", chosen by ExtParser from the active syntax file; SFDlg
	''' passes it, without "*.", to the dialog's DefaultExt.
	''' </summary>
	Dim SaveExt As String
	''' <summary>
	''' Folder the save dialogs open in.
	''' </summary>
	Dim CurDir As String = Environment.CurrentDirectory
	''' <summary>
	''' Set by MainForm on a new blank document, which counts as saved until it is changed.
	''' </summary>
	Public TextSaved As Boolean

	Friend WithEvents ProgressBarEx1 As Syncfusion.Windows.Forms.Tools.ProgressBarEx
	Friend WithEvents SyntaxBoxControl1 As Compona.Windows.Forms.SyntaxBoxControl
	Friend WithEvents LabelSyntax As System.Windows.Forms.Label
	Friend WithEvents SyntaxDocument1 As Compona.SourceCode.SyntaxDocument
    ''' <summary>
    ''' Panel brought to the front together with LabelSyntax to cover the editor while parsing is
    ''' shown as in progress.
    ''' </summary>
    Friend WithEvents ProgressPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Hidden, disabled box that holds a plain-text copy of the document only while spell checking
    ''' runs.
    ''' </summary>
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	''' <summary>
	''' Drives the progress display: each Elapsed tick adds 1 to ProgressBarEx1 until it reaches
	''' 100.
	''' </summary>
	Friend WithEvents Timer1 As System.Timers.Timer
    ''' <summary>
    ''' Declared WithEvents so the Closed and SpellCheckFinished handlers attach to whichever
    ''' RapidSpellGUI instance is currently assigned.
    ''' </summary>
    Friend WithEvents rs As Com.Keyoti.RapidSpell.RapidSpellGUI

    ''' <summary>
    ''' Maps the active syntax file to a save extension by testing the end of its path in order, and
    ''' the first match wins. For example, a SyntaxFile ending in "\PHP.syn" gives "*.php",
    ''' "JSharp.syn" shares "*.js" with JavaScript, and an unlisted language such as "Perl.syn"
    ''' falls through to "*.*". Only the suffix is tested, so the folder the .syn files live in does
    ''' not matter.
    ''' </summary>
    Public Sub ExtParser()
        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ASP.syn") Then
            SaveExt = "*.asp"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JavaScript.syn") Then
            SaveExt = "*.js"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ColdFusion.syn") Then
            SaveExt = "*.cfm"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("PHP.syn") Then
            SaveExt = "*.php"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("XML.syn") Then
            SaveExt = "*.xml"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("CSharp.syn") Then
            SaveExt = "*.cs"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBNet.syn") Then
            SaveExt = "*.vb"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("DOSBatch.syn") Then
            SaveExt = "*.bat"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JSharp.syn") Then
            SaveExt = "*.js"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBScript.syn") Then
            SaveExt = "*.vbs"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("rtf.syn") Then
            SaveExt = "*.rtf"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("Text.syn") Then
            SaveExt = "*.txt"
        ElseIf SyntaxBoxControl1.Document.SyntaxFile.EndsWith("Kixtart.syn") Then
            SaveExt = "*.kix"
        Else
            SaveExt = "*.*"
        End If
    End Sub

    ''' <summary>
    ''' Save dialog used by SaveFile for untitled documents and by MenuItem6. Unlike SAFDlg, it sets
    ''' DefaultExt from ExtParser, and after a successful write it is the only save routine here
    ''' that calls SOFX.
    ''' </summary>
    Public Sub SFDlg()

        ExtParser()
        Dim str As String
        ' The current filename goes into the dialog title before the user picks a new one.
        str = filename
        ' DefaultExt takes the bare extension: "*.php" gives "php", and "*.*" gives none.
        SFD.DefaultExt = SaveExt.Trim("*"c, "."c)
        SFD.InitialDirectory = CurDir
        SFD.Filter = "All Files (*.*)|*.*|Active Server Pages (*.asp,*.asa)|*.asp,*.asa|TorvaTo (*.csx,*.jsx,*.vbx,*.vjx)|*.csx,*.jsx,*.vbx,*.vjx|ActionScript Files (*.as)|*as|ASP.Net (*.aspx,*.asax,*.ascx,*.asmx)|*.aspx,*.asax,*.ascx,*.asmx|AWK (*.awk)|*.awk|Batch (*.bat,*.cmd,*.sys)|*.bat,*.cmd,*.sys|C/C++ Files (*.c,*.cc,*.cpp,*.cxx)|*.c,*.cc,*.cpp,*.cxx |C# Files (*.cs)|*.cs|Cobol Files (*.cbl)|*.cbl|ColdFusion (*.cfm,*.cfml)|*.cfm,*.cfml|CSS Files (*.css)|*.css|DataFlex (*.src)|*.src|Delphi Files (*.pas)|*.pas|Fortran 90 (*.f90)|.f90|FoxPro Files(*.prg)|.*prg|Header Files (*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh)|*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh|HTML (*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml)|*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml|InstallScript (*.rul)|*.rul|J# Sharp (*.js)|*.js|Java Files (*.java,*.jav)|*.java,*.jav|JavaScript Files (*.js,*.jscript)|*.js,*.jscript|Java Server Pages (*.jsp)|*.jsp|KiXtart (*.kix,*.src)|*.kix,*.src|LotusScript (*.ls,*.lss)|*.ls,*.lss|MSIL (*.il)|*.il|NScript (*.ncs,*.nvb,*.njs,*.nrf)|*.ncs,*.nvb,*.njs,*.nrf|Perl (*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi)|*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi|PHP (*.php,*.php3,*.php4)|*.php,*.php3,*.php4|PovRay Files(*.pov)|*.pov|Python (*.py)|*.py|Rebol (*.r)|*.r|Resource Scripts (*.rc,*.dlg)|*.rc,*.dlg|Rexx (*.rexx,*.rex)|*.rexx,*.rex|Rich Text Format (*.rtf)|*.rtf|Ruby Files (*.rb,*.rbw)|*.rb,*.rbw|SmallTalk (*.sma)|*.sma|SQL Files (*.sql)|*.sql|System Policies (*.adm)|*.adm|Tcl Files (*.tcl)|*.tcl|Turbo Pascal (*.pas)|*.pas|Text Files(*.txt,*.doc)|*.txt,*.doc|VBScript Files (*.vbs)|*.vbs|VB.Net Files (*.vb)|*.vb|VB6 Files (*.bas,*.cls,*.frm)|*.bas,*.cls,*.frm|VRML97 Files (*.wrl)|*.wrl|WinBatch Files (*.wil,*.wbt,*.mnu)|*.wil,*.wbt,*.mnu|XML Files (*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco)|*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco"
        ' FilterIndex is 1-based, so 1 selects the first entry, All Files.
        SFD.FilterIndex = 1
        SFD.OverwritePrompt = True
        SFD.Title = "Save File  ( " & str & " )"
        ' Pre-fills the dialog with the current path, for example "Untitled 1" for a new document.
        SFD.FileName = strfileName

        ' On OK, the whole document text overwrites the chosen file (append is False), and both
        ' strfileName and filename take the new path, so later SaveFile calls write there without
        ' asking. On cancel, nothing is written and both names keep their old values.
        If SFD.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            strfileName = SFD.FileName
            Dim sr As New System.IO.StreamWriter(strfileName, False)
            sr.Write(SyntaxDocument1.Text)
            filename = SFD.FileName
            sr.Close()
            sr = Nothing
            SyntaxBoxControl1.Focus()
            SOFX()
        Else
            SFD.Dispose()
            Me.Refresh()
        End If
	End Sub
	''' <summary>
	''' Untitled documents go through SFDlg. Otherwise the text is written straight to strfileName
	''' with File.CreateText, which truncates an existing file and writes UTF-8.
	''' </summary>
	Public Sub SaveFile()
		Dim str As String
		str = filename
		' Option Compare Text makes Like case-insensitive, so "untitled 2" also matches. The space
		' before * means a bare "Untitled" does not match.
		If strfileName Like "Untitled *" Then
			SFDlg()
		Else
			Dim sw As System.IO.StreamWriter
			sw = System.IO.File.CreateText(strfileName)
			sw.Write(SyntaxDocument1.Text)
			sw.Close()
		End If
	End Sub
    ''' <summary>
    ''' Save-as variant. ExtParser runs, but DefaultExt is not assigned here, so the dialog keeps
    ''' whatever DefaultExt an earlier SFDlg or SavePerlDlg call left on the shared SFD. It writes
    ''' and renames like SFDlg but does not call SOFX.
    ''' </summary>
    Public Sub SAFDlg()

        ExtParser()
        Dim str As String
        str = filename
        SFD.InitialDirectory = CurDir
        SFD.Filter = "All Files (*.*)|*.*|Active Server Pages (*.asp,*.asa)|*.asp,*.asa|TorvaTo (*.csx,*.jsx,*.vbx,*.vjx)|*.csx,*.jsx,*.vbx,*.vjx|ActionScript Files (*.as)|*as|ASP.Net (*.aspx,*.asax,*.ascx,*.asmx)|*.aspx,*.asax,*.ascx,*.asmx|AWK (*.awk)|*.awk|Batch (*.bat,*.cmd,*.sys)|*.bat,*.cmd,*.sys|C/C++ Files (*.c,*.cc,*.cpp,*.cxx)|*.c,*.cc,*.cpp,*.cxx |C# Files (*.cs)|*.cs|Cobol Files (*.cbl)|*.cbl|ColdFusion (*.cfm,*.cfml)|*.cfm,*.cfml|CSS Files (*.css)|*.css|DataFlex (*.src)|*.src|Delphi Files (*.pas)|*.pas|Fortran 90 (*.f90)|.f90|FoxPro Files(*.prg)|.*prg|Header Files (*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh)|*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh|HTML (*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml)|*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml|InstallScript (*.rul)|*.rul|J# Sharp (*.js)|*.js|Java Files (*.java,*.jav)|*.java,*.jav|JavaScript Files (*.js,*.jscript)|*.js,*.jscript|Java Server Pages (*.jsp)|*.jsp|KiXtart (*.kix,*.src)|*.kix,*.src|LotusScript (*.ls,*.lss)|*.ls,*.lss|MSIL (*.il)|*.il|NScript (*.ncs,*.nvb,*.njs,*.nrf)|*.ncs,*.nvb,*.njs,*.nrf|Perl (*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi)|*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi|PHP (*.php,*.php3,*.php4)|*.php,*.php3,*.php4|PovRay Files(*.pov)|*.pov|Python (*.py)|*.py|Rebol (*.r)|*.r|Resource Scripts (*.rc,*.dlg)|*.rc,*.dlg|Rexx (*.rexx,*.rex)|*.rexx,*.rex|Rich Text Format (*.rtf)|*.rtf|Ruby Files (*.rb,*.rbw)|*.rb,*.rbw|SmallTalk (*.sma)|*.sma|SQL Files (*.sql)|*.sql|System Policies (*.adm)|*.adm|Tcl Files (*.tcl)|*.tcl|Turbo Pascal (*.pas)|*.pas|Text Files(*.txt,*.doc)|*.txt,*.doc|VBScript Files (*.vbs)|*.vbs|VB.Net Files (*.vb)|*.vb|VB6 Files (*.bas,*.cls,*.frm)|*.bas,*.cls,*.frm|VRML97 Files (*.wrl)|*.wrl|WinBatch Files (*.wil,*.wbt,*.mnu)|*.wil,*.wbt,*.mnu|XML Files (*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco)|*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco"
        SFD.FilterIndex = 1
        SFD.OverwritePrompt = True
        SFD.Title = "Save File As ( " & str & " )"
        SFD.FileName = strfileName
        If SFD.ShowDialog = DialogResult.OK Then
            strfileName = SFD.FileName
            Dim sr As New System.IO.StreamWriter(strfileName, False)
            sr.Write(SyntaxDocument1.Text)
            filename = SFD.FileName
            sr.Close()
            sr = Nothing
            SyntaxBoxControl1.Focus()
        Else
            SFD.Dispose()
            Me.Refresh()
        End If

	End Sub


    ''' <summary>
    ''' Limits the dialog to a single Perl filter and takes DefaultExt from the current filename's
    ''' extension. For example, "script.pl" gives ".pl", and a name with no extension gives an empty
    ''' string.
    ''' </summary>
    Public Sub SavePerlDlg()

        ExtParser()
        Dim str As String
        Dim ext As String = System.IO.Path.GetExtension(filename)
        str = filename

        SFD.DefaultExt = ext
        SFD.InitialDirectory = CurDir
        SFD.Filter = "Perl Files(*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi)|*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi"
        SFD.FilterIndex = 1
        SFD.OverwritePrompt = True
        SFD.Title = "Save As Perl File  ( " & str & " )"
        SFD.FileName = strfileName
        If SFD.ShowDialog = DialogResult.OK Then
            strfileName = SFD.FileName
            Dim sr As New System.IO.StreamWriter(strfileName, False)
            sr.Write(SyntaxDocument1.Text)
            filename = SFD.FileName
            sr.Close()
            sr = Nothing
            SyntaxBoxControl1.Focus()
        Else
            SFD.Dispose()
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Same split as SaveFile, but untitled documents go to SAFDlg instead of SFDlg.
    ''' </summary>
    Public Sub SaveFileAllFiles()
        If strfileName Like "Untitled *" Then
            SAFDlg()
        Else
            Dim sw As System.IO.StreamWriter
            sw = System.IO.File.CreateText(strfileName)
            sw.Write(SyntaxDocument1.Text)
            sw.Close()
        End If
    End Sub
    ''' <summary>
    ''' Prompts only when the document reports unsaved changes, since Modified is compared with
    ''' True. Yes saves through SaveFile, which for an untitled document first shows SFDlg; No
    ''' disposes the form. The close continues after the prompt, unless SFDlg was cancelled and
    ''' the document is still untitled.
    ''' </summary>
    Private Sub EditDocument_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If SyntaxBoxControl1.Document.Modified = True Then

            If MessageBox.Show("Would you like to save " & filename & "?", "Save before exiting?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                SaveFile()
                If strfileName Like "Untitled *" Then e.Cancel = True
            Else
                Me.Dispose()
            End If
        End If

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Call SaveFile()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Call SFDlg()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' A new SourceCodePrintDocument is built from the live document on each click, so it
        ' prints the current text; printing starts only if the print dialog returns OK.
        Dim spd As New SourceCodePrintDocument(SyntaxBoxControl1.Document)
        PrintDlg.Document = spd
        If PrintDlg.ShowDialog() = DialogResult.OK Then

            spd.Print()
        End If
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' Preview also wraps the current document anew on every click, so it never shows stale
        ' text from an earlier preview.
        Dim spd As New SourceCodePrintDocument(SyntaxBoxControl1.Document)
        PrintPrevDlg.Document = spd
        PrintPrevDlg.ShowDialog()
    End Sub


    Private Sub MenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem30.Click
        ' Closing the form raises EditDocument_Closing, which may prompt to save.
        Me.Close()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        SyntaxBoxControl1.Undo()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        SyntaxBoxControl1.Redo()
    End Sub

    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        ' StartUndoCapture and EndUndoCapture group the edit into one undo step, so a single Undo
        ' reverses the whole cut. Copy below is not wrapped because it leaves the text unchanged.
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Cut()
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        SyntaxBoxControl1.Copy()
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Paste()
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' Delete is grouped the same way, so one Undo restores the removed text.
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Delete()
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        SyntaxBoxControl1.SelectAll()
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        ShowFind()
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        SyntaxBoxControl1.FindNext()
    End Sub

    Private Sub MenuItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem25.Click
        ShowReplace()
    End Sub

    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        SyntaxBoxControl1.ShowGotoLine()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        SyntaxBoxControl1.Document.StartUndoCapture()
        ' Replaces the selection with its upper-case form inside one undo step, using
        ' current-culture casing; with no selection, empty text is replaced by empty text.
        ' MenuItem68 performs the same conversion.
        SyntaxBoxControl1.Selection.Text = SyntaxBoxControl1.Selection.Text.ToUpper
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        SyntaxBoxControl1.Document.StartUndoCapture()
        ' Lower-case counterpart of MenuItem29; MenuItem69 does the same.
        SyntaxBoxControl1.Selection.Text = SyntaxBoxControl1.Selection.Text.ToLower
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem68.Click
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Selection.Text = SyntaxBoxControl1.Selection.Text.ToUpper()
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem69.Click
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Selection.Text = SyntaxBoxControl1.Selection.Text.ToLower()
        SyntaxBoxControl1.Document.EndUndoCapture()
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click

        ' Spell checking runs on a plain-text copy: the editor is hidden, its text is copied into
        ' RichTextBox1, and a new RapidSpellGUI checks that box. The Closed and SpellCheckFinished
        ' handlers copy the corrected text back and swap the views again.
        RichTextBox1.Enabled = True
        RichTextBox1.Visible = True
        SyntaxBoxControl1.Visible = False
        RichTextBox1.Text = SyntaxDocument1.Text
			' Assigning to the WithEvents field moves the handlers to this new instance.
			rs = New Com.Keyoti.RapidSpell.RapidSpellGUI
			rs.DictFilePath = Appath + "./bin/english-generic-whole.dict"
			rs.Check(Me.RichTextBox1)
	End Sub
    ''' <summary>
    ''' rs_closing and rs_closed both handle rs.Closed, so both run on close. Each one copies
    ''' RichTextBox1's text into SyntaxDocument1 and restores the editor. The copy replaces the
    ''' whole document text, and only plain text is carried back.
    ''' </summary>
    Public Sub rs_closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles rs.Closed
        SyntaxDocument1.Text = RichTextBox1.Text
        SyntaxBoxControl1.Visible = True
        RichTextBox1.Visible = False
        RichTextBox1.Enabled = False
    End Sub

    Public Sub rs_closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles rs.Closed
        SyntaxDocument1.Text = RichTextBox1.Text
        SyntaxBoxControl1.Visible = True
        RichTextBox1.Visible = False
        RichTextBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' Performs the same copy-back and view swap as the Closed handlers, so whichever event arrives
    ''' first restores the editor and the later ones repeat it.
    ''' </summary>
    Private Sub rs_SpellCheckFinished(ByVal sender As Object, ByVal e As Com.Keyoti.RapidSpell.Event.SpellCheckEventArgs) Handles rs.SpellCheckFinished
        SyntaxDocument1.Text = RichTextBox1.Text
        SyntaxBoxControl1.Visible = True
        RichTextBox1.Visible = False
        RichTextBox1.Enabled = False
    End Sub
    ''' <summary>
    ''' Starts another thread on each call, which hands DefaultParser to the form's own thread,
    ''' because DefaultParser changes the form's controls.
    ''' </summary>
    Public Sub NewParserThread()
        Dim ParserThread As New Threading.Thread(Sub() Me.Invoke(New MethodInvoker(AddressOf Me.DefaultParser)))
        ParserThread.Start()
    End Sub

    ''' <summary>
    ''' Brings the progress overlay to the front and starts Timer1. The bar does not measure real
    ''' parse work: Timer1 advances it on its own, and the overlay is hidden when the count reaches
    ''' 100 or when SyntaxDocument1 raises ParsingCompleted, whichever comes first.
    ''' </summary>
    Public Sub DefaultParser()

        ProgressPanel.BringToFront()
        LabelSyntax.BringToFront()
        LabelSyntax.Visible = True
        ProgressPanel.Visible = True
        ProgressBarEx1.Visible = True
        ProgressBarEx1.Enabled = True
        Timer1.Enabled = True

        ' If the bar is already at 100, it is disabled at once but stays visible until
        ' Timer1_Elapsed or ParsingCompleted hides it.
        If ProgressBarEx1.Value >= 100 Then

            ProgressBarEx1.Enabled = False
        End If

    End Sub

    Private Sub SetProgressValue(ByVal val As Integer)
        ProgressBarEx1.Value = val
    End Sub

    ''' <summary>
    ''' Adds 1 per tick, starting from the bar's current value. From 0 it takes 100 ticks to reach
    ''' 100; at that point the overlay is hidden and the timer turns itself off.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        SetProgressValue(ProgressBarEx1.Value + 1)
        If ProgressBarEx1.Value >= 100 Then


            ProgressPanel.SendToBack()
            LabelSyntax.SendToBack()
            ProgressPanel.Visible = False
            ProgressBarEx1.Enabled = False
            ProgressBarEx1.Visible = False
            LabelSyntax.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each Parsing event shows the overlay again and re-enables the timer.
    ''' </summary>
    Private Sub SyntaxDocument1_Parsing(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyntaxDocument1.Parsing
        DefaultParser()
    End Sub

    ''' <summary>
    ''' Hides the overlay and stops Timer1 as soon as parsing ends, even if the bar is still below
    ''' 100.
    ''' </summary>
    Private Sub SyntaxDocument1_ParsingCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyntaxDocument1.ParsingCompleted

        ProgressPanel.SendToBack()
        LabelSyntax.SendToBack()
        ProgressPanel.Visible = False
        ProgressBarEx1.Enabled = False
        ProgressBarEx1.Visible = False
        LabelSyntax.Visible = False
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Chooses a tip routine by the suffix of the active syntax file. JScript.syn and
    ''' JavaScript.syn are different suffixes and reach different routines, and languages not
    ''' listed, such as Text.syn or XML.syn, show no tip. On Error Resume Next keeps any error
    ''' raised in this chain from leaving the hover event.
    ''' </summary>
    Private Sub SyntaxBoxControl1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles SyntaxBoxControl1.MouseHover
        On Error Resume Next

        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBScript.syn") Then
            VbScriptTip()
        Else
            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ColdFusion.syn") Then
                ColdFusionTip()
            Else
                If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JScript.syn") Then
                    JScriptTip()
                Else
                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JavaScript.syn") Then
                        JavaScriptTip()
                    Else
                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ASP.syn") Then
                            ASPTip()
                        Else
                            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("PHP.syn") Then
                                PHPTip()
                            Else
                                If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBNet.syn") Then
                                    VBNetTip()
                                Else
                                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("Kixtart.syn") Then
                                        KiXtartTip()
                                    Else
                                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("CSharp.syn") Then
                                            CSharpTip()
                                        Else
                                            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("C++.syn") Then

                                                CPlusTip()
                                            Else

                                            End If


                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Menu command that runs the same suffix-based dispatch as the hover handler, so adding a
    ''' language means changing both.
    ''' </summary>
    Private Sub MenuItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem38.Click
        On Error Resume Next

        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBScript.syn") Then
            VbScriptTip()
        Else
            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ColdFusion.syn") Then
                ColdFusionTip()
            Else
                If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JScript.syn") Then
                    JScriptTip()
                Else
                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JavaScript.syn") Then
                        JavaScriptTip()
                    Else
                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("ASP.syn") Then
                            ASPTip()
                        Else
                            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("PHP.syn") Then
                                PHPTip()
                            Else
                                If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBNet.syn") Then
                                    VBNetTip()
                                Else
                                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("Kixtart.syn") Then
                                        KiXtartTip()
                                    Else
                                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("CSharp.syn") Then
                                            CSharpTip()
                                        Else
                                            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("C++.syn") Then

                                                CPlusTip()
                                            Else

                                            End If


                                        End If
                                    End If
                                End If


                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click in the editor closes any open auto-complete list and info tip.
    ''' </summary>
    Private Sub SyntaxBoxControl1_RowClick(ByVal sender As Object, ByVal e As Compona.Windows.Forms.SyntaxBox.RowMouseEventArgs) Handles SyntaxBoxControl1.RowClick


        If SyntaxBoxControl1.AutoListVisible = True Then
            SyntaxBoxControl1.AutoListVisible = False
            SyntaxBoxControl1.AutoListEndLoad()
        Else

        End If

        ' The info tip text is cleared, Update repaints the control, and focus returns to the
        ' editor. If no tip is showing, the method returns with nothing further to do.
        If SyntaxBoxControl1.InfoTipVisible = True Then
            SyntaxBoxControl1.InfoTipVisible = False
            SyntaxBoxControl1.InfoTipText = ""
            SyntaxBoxControl1.Update()
            SyntaxBoxControl1.ResumeLayout()
            SyntaxBoxControl1.Focus()
        Else
            Return
        End If

    End Sub


End Class
