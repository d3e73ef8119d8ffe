Option Compare Text

Imports Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Created by NewFindDialog when the form loads and shared by the keyboard actions and the Show
    ''' and Find methods below. It stays Nothing until Load has run, so none of those methods can be
    ''' called before then.
    ''' </summary>
    Private findreplace As VeldaZa.MyApp.Windows.Forms.FindReplaceForm
    ''' <summary>
    ''' Subfolder under Appath that holds the .syn files. See Appath for how the full path is built.
    ''' </summary>
    Private SynPath As String = ".\bin\Syntax\"

    ''' <summary>
    ''' Builds the find and replace dialog as soon as the form loads, so the shortcuts and the Show
    ''' methods have a dialog to work with.
    ''' </summary>
    Private Sub EditDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NewFindDialog()
    End Sub

    'Find and Replace
    Public Function NewFindDialog()
        ' Binds the dialog to this editor control, so its searches and replacements act on the
        ' text shown here.
        findreplace = New VeldaZa.MyApp.Windows.Forms.FindReplaceForm(SyntaxBoxControl1)

        ' Removes any F and H actions that use these modifier flags before adding new ones. This
        ' way the custom actions added below are the only ones bound to those keys, not a second
        ' binding alongside the control's own.
        SyntaxBoxControl1.KeyboardActions.Remove(Keys.F, False, True, False)
        SyntaxBoxControl1.KeyboardActions.Remove(Keys.H, False, True, False)

        ' The delegates call ShowFind and ShowReplace on this form, so the shortcut opens the
        ' dialog with the current selection already filled in.
        SyntaxBoxControl1.KeyboardActions.Add(New Compona.Windows.Forms.SyntaxBox.KeyboardAction(Keys.F, False, True, False, True, New Compona.Windows.Forms.SyntaxBox.ActionDelegate(AddressOf Me.ShowFind)))
        SyntaxBoxControl1.KeyboardActions.Add(New Compona.Windows.Forms.SyntaxBox.KeyboardAction(Keys.H, False, True, False, True, New Compona.Windows.Forms.SyntaxBox.ActionDelegate(AddressOf Me.ShowReplace)))
    End Function

    ''' <summary>
    ''' Shows the dialog in find mode, then copies the selected text into the search box. A user can
    ''' select a word and press the shortcut to search for it straight away.
    ''' </summary>
    Public Sub ShowFind()
        findreplace.ShowFind()
        findreplace.cboFind.Text = SyntaxBoxControl1.Selection.Text
    End Sub

    ''' <summary>
    ''' Runs the same two steps as ShowFind and returns no value.
    ''' </summary>
    Public Function MyShowFind()
        findreplace.ShowFind()
        findreplace.cboFind.Text = SyntaxBoxControl1.Selection.Text
    End Function

    ''' <summary>
    ''' Opens the dialog in replace mode. Only cboFind is filled from the selection; this method
    ''' does not set any replacement text.
    ''' </summary>
    Public Sub ShowReplace()
        findreplace.ShowReplace()
        findreplace.cboFind.Text = SyntaxBoxControl1.Selection.Text
    End Sub

    ''' <summary>
    ''' Repeats the search using the text the dialog already holds, without showing the dialog.
    ''' NewFindDialog must have run first.
    ''' </summary>
    Public Function MyFindNext()
        findreplace.FindNext()
    End Function

    ''' <summary>
    ''' Toggles folding on the editor's document. When folding is off it is turned on, and when it
    ''' is on it is turned off.
    ''' </summary>
    Private Sub MenuItem41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem41.Click
        If SyntaxBoxControl1.Document.Folding = False Then
            SyntaxBoxControl1.Document.Folding = True
        ElseIf SyntaxBoxControl1.Document.Folding = True Then
            SyntaxBoxControl1.Document.Folding = False
        End If
    End Sub

    ''' <summary>
    ''' Collapses every foldable block in the editor's document. MenuItem41 decides whether folding
    ''' is switched on.
    ''' </summary>
    Private Sub MenuItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem42.Click
        SyntaxBoxControl1.Document.FoldAll()

    End Sub

    ''' <summary>
    ''' Expands every folded block again, undoing MenuItem42.
    ''' </summary>
    Private Sub MenuItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem43.Click
        SyntaxBoxControl1.Document.UnFoldAll()
    End Sub

#Region "SynFileEx - Additional File Extentions"
    ''' <summary>
    ''' Picks the highlighting file for SyntaxDocument1 from the extension of SFD.FileName. The
    ''' branches are tested from top to bottom, and the first match wins. Each branch builds the
    ''' path as Appath &amp; SynPath &amp; a .syn file name. Example: "C:\Work\Page.ASPX" gives
    ''' ".ASPX", which is lower-cased to ".aspx", matches the first branch and loads ASP.syn.
    ''' </summary>
    Public Function SOFX()
        ' GetExtension returns only the last extension, with its dot, or an empty string when
        ' there is none. Lower-casing with the invariant culture makes ".CPP" and ".cpp" reach the
        ' same branch. For "backup.tar.gz" only ".gz" is tested; it matches no named branch and
        ' ends up with Text.syn.
        Dim strExtension As String = System.IO.Path.GetExtension(SFD.FileName).ToLowerInvariant()

        If strExtension.EndsWith(".aspx") = True Then 'ASP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
        ElseIf strExtension.EndsWith(".asp") = True Then 'ASP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "ASP.syn"
        ElseIf strExtension.EndsWith(".as") = True Then 'ActionScript Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "ActionScript.syn"
        ElseIf strExtension.EndsWith(".cmd") = True Then ' Batch Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
        ElseIf strExtension.EndsWith(".cbl") = True Then 'Cobol Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Cobol.syn"
        ElseIf strExtension.EndsWith(".cfm") = True Then 'ColdFusion Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "ColdFusion.syn"
        ElseIf strExtension.EndsWith(".cls") = True Then 'Classic VB File Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
        ElseIf strExtension.EndsWith(".config") = True Then 'XMLConfig Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".cpp") = True Then 'CPP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
        ElseIf strExtension.EndsWith(".csproj") = True Then 'CSharpProject Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".css") = True Then 'CSS Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSS.syn"
        ElseIf strExtension.EndsWith(".csx") = True Then 'CSharp Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
        ElseIf strExtension.EndsWith(".cs") = True Then 'CSharp Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
        ElseIf strExtension.EndsWith(".c") = True Then 'C Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
        ElseIf strExtension.EndsWith(".ncs") = True Then 'NeoCSharp Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "CSharp.syn"
        ElseIf strExtension.EndsWith(".wsf") = True Then 'Windows Script File
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
        ElseIf strExtension.EndsWith(".hta") = True Then 'VBScript File
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
        ElseIf strExtension.EndsWith(".src") = True Then 'DataFlex Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "DataFlex.syn"
        ElseIf strExtension.EndsWith(".html") = True Then 'HTML Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
        ElseIf strExtension.EndsWith(".htm") = True Then 'HTML Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
        ElseIf strExtension.EndsWith(".hta") = True Then 'HTML Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
        ElseIf strExtension.EndsWith(".h") = True Then 'H Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "C++.syn"
        ElseIf strExtension.EndsWith(".shtm") = True Then 'SHTML Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
        ElseIf strExtension.EndsWith(".shtml") = True Then 'SHTML Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "HTML.syn"
        ElseIf strExtension.EndsWith(".bat") = True Then 'Batch Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
        ElseIf strExtension.EndsWith(".sys") = True Then 'Batch Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "DOSBatch.syn"
        ElseIf strExtension.EndsWith(".f90") = True Then 'Fortran Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Fortran90.syn"
        ElseIf strExtension.EndsWith(".prg") = True Then 'FoxPro Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "FoxPro.syn"
        ElseIf strExtension.EndsWith(".java") = True Then 'Java Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
        ElseIf strExtension.EndsWith(".jav") = True Then 'Java Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
        ElseIf strExtension.EndsWith(".jsl") = True Then 'Java Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
        ElseIf strExtension.EndsWith(".jsx") = True Then 'General Scripting Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Script.syn"
        ElseIf strExtension.EndsWith(".jsp") = True Then 'JSP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSP.syn"
        ElseIf strExtension.EndsWith(".js") = True Then 'Javascript Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "JavaScript.syn"
        ElseIf strExtension.EndsWith(".vjx") = True Then 'JSharp Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
        ElseIf strExtension.EndsWith(".njs") = True Then 'Neo JSharp Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "JSharp.syn"
        ElseIf strExtension.EndsWith(".ls") = True Then 'LotusScript Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
        ElseIf strExtension.EndsWith(".lss") = True Then 'LotusScript Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "LotusScript.syn"
        ElseIf strExtension.EndsWith(".il") = True Then 'MSIL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "MSIL.syn"
        ElseIf strExtension.EndsWith(".cgi") = True Then 'PERL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
        ElseIf strExtension.EndsWith(".pl") = True Then 'PERL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
        ElseIf strExtension.EndsWith(".pls") = True Then 'PERL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
        ElseIf strExtension.EndsWith(".perl") = True Then 'PERL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
        ElseIf strExtension.EndsWith(".plx") = True Then 'PERL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Perl.syn"
        ElseIf strExtension.EndsWith(".php") = True Then 'PHP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
        ElseIf strExtension.EndsWith(".php4") = True Then 'PHP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
        ElseIf strExtension.EndsWith(".php3") = True Then 'PHP Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "PHP.syn"
        ElseIf strExtension.EndsWith(".pov") = True Then 'Povray Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Povray.syn"
        ElseIf strExtension.EndsWith(".py") = True Then 'Python Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Python.syn"
        ElseIf strExtension.EndsWith(".rtf") = True Then 'RTF Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "rtf.syn"
        ElseIf strExtension.EndsWith(".adm") = True Then 'AdministrativePolicies Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "SystemPolicies.syn"
        ElseIf strExtension.EndsWith(".frm") = True Then 'VisualBasic 6 Form
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
        ElseIf strExtension.EndsWith(".bas") = True Then 'VisualBasic 6 Module
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VB.syn"
        ElseIf strExtension.EndsWith(".vbs") = True Then 'VBScript Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBScript.syn"
        ElseIf strExtension.EndsWith(".nvb") = True Then 'NeoVB Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
        ElseIf strExtension.EndsWith(".vj") = True Then 'VJ Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Java.syn"
        ElseIf strExtension.EndsWith(".vbx") = True Then 'VBNet Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
        ElseIf strExtension.EndsWith(".vb") = True Then 'VB and VBNet Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VBNet.syn"
        ElseIf strExtension.EndsWith(".wrl") = True Then 'Virtual Reality Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "VRML97.syn"
        ElseIf strExtension.EndsWith(".xml") = True Then 'XML Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".xsl") = True Then 'XSL Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".xslt") = True Then 'Extensible Style Language Transformations Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".xsd") = True Then 'Extensible Schema Definition Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".res") = True Then 'GNU Resource Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".syn") = True Then 'VeldaZa Syntax Setting Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".resx") = True Then 'Microsoft Resource Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "XML.syn"
        ElseIf strExtension.EndsWith(".doc") = True Then 'MSWord Extension Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
        ElseIf strExtension.EndsWith(".kix") = True Then 'Kixtart Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Kixtart.syn"
        ElseIf strExtension.EndsWith(".wml") = True Then 'Wapa Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".wbmp") = True Then 'Wapa Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".wmlc") = True Then 'Wapa Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".wmls") = True Then 'Wapa Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".wmlsc") = True Then 'Wapa Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".hdml") = True Then 'Handheld Device Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "WAP.syn"
        ElseIf strExtension.EndsWith(".sql") = True Then 'SQL Support
            MsgBox("By Default, SQL 2000 Syntax Settings have been applied. To choose a different SQL Language type, select the appropriate SQL type from under the Syntax Language Settings", , )
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "SQLServer2K_SQL.syn"
        ElseIf strExtension.EndsWith(".pas") = True Then ' Pascal Support
            MsgBox("By Default, Borland Delphi Syntax Settings have been applied. To choose Borland  Turbo Pascal Language type, select Turbo Pascal from under the Syntax Language Settings", , )
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Delphi.syn"
        ElseIf strExtension.EndsWith("") = True Then 'General Text File Support
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
        Else
            SyntaxDocument1.SyntaxFile = Appath & SynPath & "Text.syn"
        End If

    End Function
#End Region
End Class
