Imports System
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Keyoti.RapidSpell
Imports Compona.SourceCode
Imports Compona.Windows.Forms
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Font Size "
    ''' <summary>
    ''' Runs on every selection change, including one made from code, and applies the chosen size to
    ''' the form's SyntaxBoxControl1 rather than to ActiveDoc.
    ''' </summary>
    Private Sub ComboCodeSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCodeSize.SelectedIndexChanged
        Dim newSize As Integer
        ' CInt converts the selected item, for example the string "12", to 12. A non-numeric item
        ' throws InvalidCastException, and a Nothing selection converts to 0.
        newSize = CInt(ComboCodeSize.SelectedItem)
        ' Takes effect at once. No range check is made here, so whatever number the item holds is
        ' passed to the control.
        SyntaxBoxControl1.FontSize = newSize
    End Sub

    ''' <summary>
    ''' Lowers ActiveDoc's editor font by exactly one unit per click. It is independent of
    ''' ComboCodeSize, so the combo box can show a size different from the one in use.
    ''' </summary>
    Private Sub FontDecreaseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontDecreaseButton.Click
        ' Reads the current size and writes it back less one, e.g. 10 becomes 9. No lower bound is
        ' enforced here, so repeated clicks keep decreasing the value passed to the control.
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        If ActiveMdiChild Is ActiveDoc Then ActiveDoc.SyntaxBoxControl1.FontSize = ActiveDoc.SyntaxBoxControl1.FontSize - 1
    End Sub

    ''' <summary>
    ''' Mirrors FontDecreaseButton_Click in the other direction. It has no upper bound and does not
    ''' update ComboCodeSize.
    ''' </summary>
    Private Sub FontIncreaseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontIncreaseButton.Click
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        If ActiveMdiChild Is ActiveDoc Then ActiveDoc.SyntaxBoxControl1.FontSize = ActiveDoc.SyntaxBoxControl1.FontSize + 1
    End Sub
#End Region

    ''' <summary>
    ''' Toggles auto-casing for the active document by replacing its SyntaxFile with the other
    ''' member of a plain/auto-case pair. The method assigns no return value; callers rely on its
    ''' side effects on ActiveDoc, AutoStatus and LabelStatus.
    ''' </summary>
    Public Function AutoCaseParser()

        ' Every branch compares the full concatenated path, so Appath and the chosen folder
        ' segment must produce exactly the string stored in SyntaxFile. For example, if SyntaxFile
        ' is Appath + SynPath + "ASP.syn", this branch switches it to the SynPathAC version and
        ' sets "On".
        If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ASP.syn" Then
            ' After this assignment the remaining Else branches are skipped. That is why the
            ' auto-case test just below does not immediately switch the file back within the same
            ' call.
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "ASP.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "ASP.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ASP.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "C++.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "C++.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "C++.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "C++.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Cobol.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Cobol.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Cobol.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Cobol.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ColdFusion.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "ColdFusion.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "ColdFusion.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "ColdFusion.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSharp.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "CSharp.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "CSharp.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSharp.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSS.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "CSS.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "CSS.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "CSS.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DataFlex.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "DataFlex.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "DataFlex.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DataFlex.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Delphi.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Delphi.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Delphi.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Delphi.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DOSBatch.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "DOSBatch.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "DOSBatch.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "DOSBatch.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Fortran90.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Fortran90.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Fortran90.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Fortran90.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "FoxPro.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "FoxPro.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "FoxPro.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "FoxPro.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "HTML.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "HTML.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "HTML.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Java.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Java.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Java.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Java.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JavaScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JavaScript.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JavaScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JavaScript.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JScript.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JScript.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JSharp.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JSharp.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "JSharp.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "JSharp.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Kixtart.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Kixtart.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Kixtart.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Kixtart.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "LotusScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "LotusScript.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "LotusScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "LotusScript.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MSIL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "MSIL.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "MSIL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MSIL.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MySQL_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "MySQL_SQL.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "MySQL_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "MySQL_SQL.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Oracle_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Oracle_SQL.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Oracle_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Oracle_SQL.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Perl.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Perl.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Perl.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Perl.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "PHP.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "PHP.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "PHP.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "PHP.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Povray.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Povray.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Povray.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Povray.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Python.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Python.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Python.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Python.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "rtf.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "rtf.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "rtf.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "rtf.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SmallTalk.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SmallTalk.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SmallTalk.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer2K_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SQLServer2K_SQL.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SQLServer2K_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer2K_SQL.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer7_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SQLServer7_SQL.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SQLServer7_SQL.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SQLServer7_SQL.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SystemPolicies.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SystemPolicies.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "SystemPolicies.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "SystemPolicies.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Tcl.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Tcl.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Tcl.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Tcl.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Text.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "Text.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "Text.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "TurboPascal.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "TurboPascal.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "TurboPascal.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "TurboPascal.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VB.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VB.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VB.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VB.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VBNet.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VBNet.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBNet.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VBScript.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VBScript.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VBScript.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VRML97.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VRML97.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "VRML97.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "VRML97.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "WAP.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "WAP.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "WAP.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "WAP.syn"
            AutoStatus = "   AutoCase: Off"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "XML.syn" Then
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "XML.syn"
            AutoStatus = "   AutoCase: On"
        Else : If ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPathAC + "XML.syn" Then
            ' The last pair in the chain. If SyntaxFile matched none of the pairs above, no branch
            ' runs: the file and AutoStatus are left unchanged, but the three calls below still
            ' execute.
            ActiveDoc.SyntaxDocument1.SyntaxFile = Appath + SynPath + "XML.syn"
            AutoStatus = "   AutoCase: Off"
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
        End If
        End If
        End If
        End If
        End If
        End If
        End If
        End If

        ' Reparses the entire document so its contents are processed under the newly assigned
        ' syntax file. It runs even when no branch matched.
        ActiveDoc.SyntaxDocument1.ParseAll()
        ' Called only after SyntaxFile has been reassigned and the document reparsed, so it runs
        ' against the switched state.
        GetSyntaxType()
        ' Control.Refresh invalidates the label and repaints it at once, so the label updates
        ' before control returns to the message loop.
        LabelStatus.Refresh()
    End Function

    ''' <summary>
    ''' Opens the RegWiz form from this menu item.
    ''' </summary>
    Private Sub MenuItem195_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem195.Click
        Dim F As RegWiz
        ' A new instance is created on each click, so the form starts fresh every time it opens.
        F = New RegWiz
        ' Show opens the form without blocking and returns at once. The user can keep using the
        ' editor, and further clicks open more RegWiz windows alongside the first.
        F.Show()
    End Sub
End Class
