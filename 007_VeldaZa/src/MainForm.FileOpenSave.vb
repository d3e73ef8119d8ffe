Imports System
Imports System.IO
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Management
Imports System.Web
Imports System.Web.HttpUtility
Imports System.ComponentModel
Imports System.Design
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Resources
Imports Microsoft.VisualBasic.Interaction
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Tools
Imports System.Threading.Thread
Imports System.IO.Path
Imports VeldaZa.MainForm
Imports System.Resources.ResourceManager
Imports System.Resources.ResourceReader
Imports System.Resources.ResourceWriter
Imports VeldaZa.FlyOut
Imports Microsoft.Win32.Registry


#Region " MainForm Class "
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Open Document Dialog"


    ''' <summary>
    ''' Lets the user pick a file, loads its whole text into a new EditDocument child, chooses
    ''' highlighting and records the path in the recent-files menu. On Cancel, nothing is opened and
    ''' the unused child is discarded.
    ''' </summary>
    Public Sub OFDlg()
        Dim ei As New EditDocument

        ' The child is parented before it is shown, so Show places it inside this MDI form and it
        ' becomes ActiveMdiChild, which OFX depends on.
        ei.MdiParent = Me

        ' Set Filters
        OFD.DefaultExt = "*.*"
        ' Filter entries come in description|pattern pairs separated by "|", so each language
        ' takes two slots; the first pair, All Files, is the default entry.
        OFD.Filter = "All Files (*.*)|*.*|Active Server Pages (*.asp,*.asa)|*.asp,*.asa|TorvaTo (*.csx,*.jsx,*.vbx,*.vjx)|*.csx,*.jsx,*.vbx,*.vjx|ActionScript Files (*.as)|*as|ASP.Net (*.aspx,*.asax,*.ascx,*.asmx)|*.aspx,*.asax,*.ascx,*.asmx|AWK (*.awk)|*.awk|Batch (*.bat,*.cmd,*.sys)|*.bat,*.cmd,*.sys|C/C++ Files (*.c,*.cc,*.cpp,*.cxx)|*.c,*.cc,*.cpp,*.cxx |C# Files (*.cs)|*.cs|Cobol Files (*.cbl)|*.cbl|ColdFusion (*.cfm,*.cfml)|*.cfm,*.cfml|CSS Files (*.css)|*.css|DataFlex (*.src)|*.src|Delphi Files (*.pas)|*.pas|Fortran 90 (*.f90)|.f90|FoxPro Files(*.prg)|.*prg|Header Files (*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh)|*.h,*.hpp,*.inl,*.hxx,*.hcd,*.rh|HTML (*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml)|*.htm,*.html,*.hta,*.htt,*.dhtml,*.shtm,*.shtml|InstallScript (*.rul)|*.rul|J# Sharp (*.js)|*.js|Java Files (*.java,*.jav)|*.java,*.jav|JavaScript Files (*.js,*.jscript)|*.js,*.jscript|Java Server Pages (*.jsp)|*.jsp|KiXtart (*.kix,*.src)|*.kix,*.src|LotusScript (*.ls,*.lss)|*.ls,*.lss|MSIL (*.il)|*.il|NScript (*.ncs,*.nvb,*.njs,*.nrf)|*.ncs,*.nvb,*.njs,*.nrf|Perl (*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi)|*.pl,*.perl,*.pls,*.plx,*.pm,*.cgi|PHP (*.php,*.php3,*.php4)|*.php,*.php3,*.php4|PovRay Files(*.pov)|*.pov|Python (*.py)|*.py|Rebol (*.r)|*.r|Resource Scripts (*.rc,*.dlg)|*.rc,*.dlg|Rexx (*.rexx,*.rex)|*.rexx,*.rex|Rich Text Format (*.rtf)|*.rtf|Ruby Files (*.rb,*.rbw)|*.rb,*.rbw|SmallTalk (*.sma)|*.sma|SQL Files (*.sql)|*.sql|System Policies (*.adm)|*.adm|Tcl Files (*.tcl)|*.tcl|Turbo Pascal (*.pas)|*.pas|Text Files(*.txt,*.doc)|*.txt,*.doc|VBScript Files (*.vbs)|*.vbs|VB.Net Files (*.vb)|*.vb|VB6 Files (*.bas,*.cls,*.frm)|*.bas,*.cls,*.frm|VRML97 Files (*.wrl)|*.wrl|WinBatch Files (*.wil,*.wbt,*.mnu)|*.wil,*.wbt,*.mnu|XML Files (*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco)|*.xml,*.xsl,*.xslt,*.xsd,*.res,*.syn,*.csproj,*.config,*.web,*.disco"
        ' Open file only when a file was chosen.
        If OFD.ShowDialog() = DialogResult.OK Then

            ' If we got file, proceed.
            If OFD.FileNames.Length > 0 Then
                ' Store fileName for future use.
                strfileName = OFD.FileName

                ' Open File to Read.
                Dim strReader As New StreamReader(strfileName)

                ' Read file contents into Editor
                ei.SyntaxDocument1.Text = strReader.ReadToEnd()
                ' Showing the child here, before OFX runs, is what makes it ActiveMdiChild; if OFX
                ' ran earlier it would set the syntax file on whatever child was active before, or
                ' fail with no child at all.
                ei.Show()
                OFD.Dispose()

                ' The child's filename is set only after its text is loaded and it is shown, so it
                ' describes content that is already in place.
                ei.filename = strfileName

                ' OFX reads OFD.FileName again for the extension; for example, picking
                ' "C:\src\Main.cs" gives ".cs", which selects CSharp.syn for the new child.
                OFX()
                ei.SyntaxBoxControl1.Focus()

                ' CurDir receives the full file path, for example "C:\src\Main.cs", not the folder
                ' "C:\src".
                CurDir = OFD.FileName
                strReader.DiscardBufferedData()
                strReader.Close()
                strReader = Nothing

                ' The path is recorded only on the OK branch, so cancelled dialogs never reach the
                ' recent-files list.
                RFC.Add(strfileName)
                ' The menu is rebuilt after every Add, with TheHandler wired to each entry, so the
                ' new file appears in it at once.
                RFC.BuildMenu(MenuItemRecentFiles, AddressOf TheHandler)

            End If
        Else
            ' Cancel path: the EditDocument created at the top was never shown, so disposing it
            ' leaves no empty window behind.
            OFD.Dispose()
            ei.Dispose()
            Refresh()
        End If

    End Sub
#End Region

#Region "Save Code Files"

    ''' <summary>
    ''' Writes this form's SyntaxDocument1 text to the snippet file selected in the browser, tells
    ''' the user, then refreshes the folder listing. It is declared as a Function with no As clause
    ''' and no return assignment, so it returns Nothing.
    ''' </summary>
    Function SaveCodeFile()
        ' Any failing statement below is skipped and the next one runs. With nothing selected in
        ' lvwBrowser, Item(0) fails and fileNamee stays Nothing, so nothing is written, yet the
        ' message still shows, with no name.
        On Error Resume Next
        ' The snippet saved is the browser's first selected item, the name shown to the user.
        Dim fileNamee As String = lvwBrowser.SelectedItems.Item(0).Text
        ' StreamWriter creates the file or truncates an existing one, so the previous content of
        ' the file is replaced entirely by the editor text.
        Dim objWriter As New StreamWriter(currentDirectory & "\" & fileNamee)
        objWriter.Write(SyntaxDocument1.Text)

        ' Close stream
        objWriter.Close()

        ' Notify User.
        MsgBox("Code File " & fileNamee & " has been saved")

        ' Reloading the listing makes a newly created file, or a changed one, visible in the
        ' browser right after the save.
        LoadFilesInDirectory(currentDirectory)

    End Function
#End Region

    ''' <summary>
    ''' Asks for a file name and creates an empty file with that name in currentDirectory via
    ''' CreateFile, then reloads the folder listing; errors are swallowed by On Error Resume Next.
    ''' </summary>
    Function CreateCodeFileNew()
        On Error Resume Next
        ' InputBox returns an empty string on Cancel or empty input. The path below then becomes
        ' currentDirectory followed by a bare backslash, and any error CreateFile raises for it is
        ' skipped.
        sPath = InputBox("Please type the name of the code file you want to create.", "Create New Code File")
        LPath = currentDirectory
        ' Example: currentDirectory "C:\src" and input "test.vb" give "C:\src\test.vb"; the name
        ' is used as typed, so any extension must be part of the input.
        LPathSPath = LPath & "\" & sPath

        Call CreateFile(LPathSPath, False)

        LoadFilesInDirectory(currentDirectory)

    End Function
    ''' <summary>
    ''' Like CreateCodeFileNew, but it writes this form's SyntaxDocument1 text into the new file
    ''' instead of creating it empty, creating or overwriting it.
    ''' </summary>
    Function CreateCodeFileAs()
        On Error Resume Next
        sPath = InputBox("Please type the name of the new code file", "Create New Code File")
        LPath = currentDirectory
        LPathSPath = LPath & "\" & sPath
        ' If the path is unusable (an empty name leaves only the folder path), the constructor
        ' fails and the Write and Close calls fail too; all three errors are skipped, so nothing
        ' is written and no message appears.
        Dim objWriter As New StreamWriter(LPathSPath)
        objWriter.Write(SyntaxDocument1.Text)
        ' Close stream
        objWriter.Close()

        LoadFilesInDirectory(currentDirectory)

    End Function

#Region "Save All Files"
    ''' <summary>
    ''' Asks every tabbed child to save itself through its own SaveFileAllFiles; errors are skipped,
    ''' so one failing child does not stop the rest.
    ''' </summary>
    Function SaveAll()
        On Error Resume Next
        ' Each child is taken as an EditDocument by the loop variable's type, so every MDI child
        ' here is expected to be an EditDocument.
        For Each MyFile As EditDocument In tabbedMDIManager.MdiChildren
            ' Saving goes through the shared ActiveDoc field rather than the loop variable, so
            ' ActiveDoc is overwritten on each pass.
            ActiveDoc = MyFile
            ActiveDoc.SaveFileAllFiles()
        Next

    End Function
#End Region


    ''' <summary>
    ''' Shutdown sequence: temp cleanup first, then disposal of the form, then the message loop
    ''' ends.
    ''' </summary>
    Public Sub MeExit()

        ClearTemp()

        ' ClearTemp runs before Dispose, so it still has the live form and its fields to work
        ' with.
        Me.Dispose()
        Application.Exit()
    End Sub


#Region "MainForm Close Event"

    ''' <summary>
    ''' Runs when the form starts closing. It persists the docking layout and the recent-files list
    ''' first, while the docked controls and RFC still exist, and then hands over to MeExit.
    ''' </summary>
    Private Sub MainForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' PersistState is turned on before SaveDockState so that the docking manager keeps the
        ' layout it writes.
        DockingManager1.PersistState = True
        DockingManager1.SaveDockState()
        ' The recent-files list is written under regKey here, which is the only place in this file
        ' that persists it.
        RFC.Save(regKey)

        ' Close the first MDI window
        If tabbedMDIManager.MdiChildren.Length >= 1 Then
            ' Only the first child is closed explicitly; any others go away when MeExit disposes
            ' the form and ends the application.
            tabbedMDIManager.MdiChildren(0).Close()
        End If
        ' MeExit disposes the form and calls Application.Exit from inside this Closing handler, so
        ' the close always goes on to end the program.
        MeExit()  'Call my Exit Procedure
    End Sub
#End Region

#Region "Close process on MainForm_Closing "

    ''' <summary>
    ''' Cleans temp files whenever the process behind ProcessWScript exits, so cleanup happens after
    ''' each run as well as at application exit through MeExit.
    ''' </summary>
    Private Sub ProcessWScript_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProcessWScript.Exited
        ClearTemp()
    End Sub
#End Region

#Region "Set Syntax Language type on File Open Depending on File Type Opened"

    ''' <summary>
    ''' Sets the active child's syntax file from the numeric code in LP, using an If/ElseIf chain in
    ''' which the first equal value wins. It needs an active EditDocument child; with none, EditDoc
    ''' is Nothing and the assignment fails.
    ''' </summary>
    Public Sub TemplateParser()
        Dim EditDoc As EditDocument = CType(ActiveMdiChild, EditDocument)
        If LP = 1 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
        ElseIf LP = 2 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JavaScript.syn"
        ElseIf LP = 3 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ColdFusion.syn"
        ElseIf LP = 4 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JScript.syn"
        ElseIf LP = 5 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSP.syn"
        ElseIf LP = 6 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
        ElseIf LP = 7 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf LP = 8 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
        ElseIf LP = 9 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
        ElseIf LP = 0 Then
            ' Code 0 selects VB.NET highlighting; no branch tests 10, so LP = 10 leaves the
            ' current syntax file as it was, as does any value above 16.
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
        ElseIf LP = 11 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
        ElseIf LP = 12 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
        ElseIf LP = 13 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "rtf.syn"
        ElseIf LP = 14 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Kixtart.syn"
        ElseIf LP = 15 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
        ElseIf LP = 16 Then
            EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ActionScript.syn"
        End If
    End Sub
#End Region

#Region " ReOpen File Dialog "

    ''' <summary>
    ''' Chooses a syntax file for the active child from the extension of OFD.FileName and then calls
    ''' GetSyntaxType. It relies on OFDlg having shown the new child first, so that ActiveMdiChild
    ''' is that child.
    ''' </summary>
    Public Function OFX()

        ' The syntax file is set on ActiveMdiChild, not on a document passed in, so calling this
        ' while a different child is active changes that child's highlighting.
        Dim EditDoc As EditDocument = CType(ActiveMdiChild, EditDocument)

        Dim extension As String

        ' Retrieve the file extension.
        extension = System.IO.Path.GetExtension(OFD.FileName)
        ' Given our file extension, judge what the file contains.
        Select Case True
            ' Select Case True runs only the first Case whose test is True, so order decides
            ' overlaps. ".shtml" already matches the ".html" test above its own line, and ".hta"
            ' takes the VBScript branch before the HTML one. EndsWith is case-sensitive, so ".CS"
            ' matches none of the listed extensions and ends up with Text.syn.
            Case extension.EndsWith(".aspx")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
            Case extension.EndsWith(".asp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
            Case extension.EndsWith(".as") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ActionScript.syn"
            Case extension.EndsWith(".cmd") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".cbl") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Cobol.syn"
            Case extension.EndsWith(".cfm") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ColdFusion.syn"
            Case extension.EndsWith(".cls") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".config") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".cpp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".csproj") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".css") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSS.syn"
            Case extension.EndsWith(".csx") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            Case extension.EndsWith(".cs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            ' ".c" is tested after ".cs", ".csx" and ".csproj", and none of those end in ".c", so
            ' each still reaches its own branch; ".cpp" has its own earlier test.
            Case extension.EndsWith(".c") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".ncs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            Case extension.EndsWith(".wsf") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".hta") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".src") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DataFlex.syn"
            Case extension.EndsWith(".html") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".htm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".hta") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".h") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".shtm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".shtml") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".bat") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".sys") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".f90") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Fortran90.syn"
            Case extension.EndsWith(".prg") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "FoxPro.syn"
            Case extension.EndsWith(".java") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jav") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jsl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jsx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Script.syn"
            Case extension.EndsWith(".jsp") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSP.syn"
            ' ".jsx" and ".jsp" are tested above and do not end in ".js", so only a real ".js"
            ' file reaches this branch and gets JavaScript.syn.
            Case extension.EndsWith(".js") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JavaScript.syn"
            Case extension.EndsWith(".vjx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
            Case extension.EndsWith(".njs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
            Case extension.EndsWith(".ls") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
            Case extension.EndsWith(".lss") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
            Case extension.EndsWith(".il") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "MSIL.syn"
            Case extension.EndsWith(".cgi") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".pl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".pls") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".perl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".plx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".php") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".php4") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".php3") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".pov") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Povray.syn"
            Case extension.EndsWith(".py") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Python.syn"
            Case extension.EndsWith(".rtf") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "rtf.syn"
            Case extension.EndsWith(".adm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "SystemPolicies.syn"
            Case extension.EndsWith(".frm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".bas") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".vbs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".nvb") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".vj") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".vbx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".vb") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".wrl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VRML97.syn"
            Case extension.EndsWith(".xml") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xsl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xslt") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xsd") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".res") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".syn") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".resx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".doc") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
            Case extension.EndsWith(".kix") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Kixtart.syn"
            Case extension.EndsWith(".wml") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wbmp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmlc") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmls") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmlsc") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".hdml") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"


            ' The SQL and Pascal branches show a message before they assign the syntax file, so
            ' the user learns which dialect was applied by default and that another can be picked
            ' under the syntax language settings.
            Case extension.EndsWith(".sql") 'EndsWith
                MsgBox("By Default, SQL 2000 Syntax Settings have been applied. To choose a different SQL Language type, select the appropriate SQL type from under the Syntax Language Settings")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "SQLServer2K_SQL.syn"
            Case extension.EndsWith(".pas") 'EndsWith
                MsgBox("By Default, Borland Delphi Syntax Settings have been applied. To choose Borland  Turbo Pascal Language type, select Turbo Pascal from under the Syntax Language Settings")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Delphi.syn"

            ' GetExtension returns an empty string for a file without an extension, and that falls
            ' here to Text.syn; any extension not listed above also ends up with Text.syn.
            Case extension.EndsWith("") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
            Case Else
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"


        End Select

        ' GetSyntaxType runs once after any branch, so it sees the syntax file just assigned.
        GetSyntaxType()

    End Function

    ''' <summary>
    ''' Same extension table and order as OFX, but the extension is taken from
    ''' FileListBox1.FileName, so it serves files picked in the file list rather than in the open
    ''' dialog. The result again goes to ActiveMdiChild.
    ''' </summary>
    Public Function OFX2()
        Dim EditDoc As EditDocument = CType(ActiveMdiChild, EditDocument)
        Dim extension As String

        ' Retrieve the file extension.
        extension = System.IO.Path.GetExtension(FileListBox1.FileName)
        ' Given our file extension, judge what the file contains.
        Select Case True
            Case extension.EndsWith(".aspx")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
            Case extension.EndsWith(".asp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
            Case extension.EndsWith(".as") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ActionScript.syn"
            Case extension.EndsWith(".cmd") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".cbl") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Cobol.syn"
            Case extension.EndsWith(".cfm") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "ColdFusion.syn"
            Case extension.EndsWith(".cls") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".config") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".cpp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".csproj") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".css") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSS.syn"
            Case extension.EndsWith(".csx") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            Case extension.EndsWith(".cs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            Case extension.EndsWith(".c") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".ncs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
            Case extension.EndsWith(".wsf") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".hta") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".src") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DataFlex.syn"
            Case extension.EndsWith(".html") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".htm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".hta") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".h") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
            Case extension.EndsWith(".shtm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".shtml") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
            Case extension.EndsWith(".bat") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".sys") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
            Case extension.EndsWith(".f90") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Fortran90.syn"
            Case extension.EndsWith(".prg") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "FoxPro.syn"
            Case extension.EndsWith(".java") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jav") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jsl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".jsx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Script.syn"
            Case extension.EndsWith(".jsp") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSP.syn"
            Case extension.EndsWith(".js") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JavaScript.syn"
            Case extension.EndsWith(".vjx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
            Case extension.EndsWith(".njs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
            Case extension.EndsWith(".ls") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
            Case extension.EndsWith(".lss") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
            Case extension.EndsWith(".il") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "MSIL.syn"
            Case extension.EndsWith(".cgi") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".pl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".pls") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".perl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".plx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
            Case extension.EndsWith(".php") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".php4") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".php3") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
            Case extension.EndsWith(".pov") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Povray.syn"
            Case extension.EndsWith(".py") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Python.syn"
            Case extension.EndsWith(".rtf") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "rtf.syn"
            Case extension.EndsWith(".adm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "SystemPolicies.syn"
            Case extension.EndsWith(".frm") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".bas") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
            Case extension.EndsWith(".vbs") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
            Case extension.EndsWith(".nvb") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".vj") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
            Case extension.EndsWith(".vbx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".vb") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
            Case extension.EndsWith(".wrl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "VRML97.syn"
            Case extension.EndsWith(".xml") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xsl") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xslt") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".xsd") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".res") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".syn") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".resx") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
            Case extension.EndsWith(".doc") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
            Case extension.EndsWith(".kix") 'EndsWith 
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Kixtart.syn"
            Case extension.EndsWith(".wml") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wbmp") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmlc") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmls") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".wmlsc") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
            Case extension.EndsWith(".hdml") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"

            Case extension.EndsWith(".sql") 'EndsWith
                MsgBox("By Default, SQL 2000 Syntax Settings have been applied. To choose a different SQL Language type, select the appropriate SQL type from under the Syntax Language Settings")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "SQLServer2K_SQL.syn"
            Case extension.EndsWith(".pas") 'EndsWith
                MsgBox("By Default, Borland Delphi Syntax Settings have been applied. To choose Borland  Turbo Pascal Language type, select Turbo Pascal from under the Syntax Language Settings")
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Delphi.syn"

            ' As in OFX, a name without an extension, or with one that is not listed, gets
            ' Text.syn.
            Case extension.EndsWith("") 'EndsWith
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
            Case Else
                EditDoc.SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
        End Select

        ' As in OFX, GetSyntaxType follows every branch, after the syntax file has been set.
        GetSyntaxType()

    End Function

#End Region

End Class
#End Region
