Option Compare Text
Option Strict Off
Option Explicit On

Imports Compona.Windows.Forms
Imports Compona.SourceCode

Imports Compona.Editors

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    Function VBNetCodeComplete()
        ' Any failing step is skipped and the next one runs, so the list may still be shown.
        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListEndLoad()

        ' A new TextPoint is built from the caret's current X and Y, so the list opens at the
        ' caret.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Set last, so the list appears with its icons, contents and position already in place.
        SyntaxBoxControl1.AutoListVisible = True
    End Function
End Class
