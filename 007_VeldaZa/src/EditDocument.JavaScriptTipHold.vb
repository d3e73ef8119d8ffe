Option Compare Text

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " Code Hints "
    ''' <summary>
    ''' Declared with no As clause, so it returns Object, and since nothing is assigned to the
    ''' result, callers always get Nothing. The chain has no Else branch. When no pattern
    ''' matches, and this includes an empty selection, no InfoTip property is written, so
    ''' whatever tip the control already had stays as it was.
    ''' </summary>
    Public Function JavaScriptTipHold()
        ' Like with a leading and trailing asterisk is a substring test, and under Option
        ' Compare Text it ignores case, so both "ESCAPE" and "myEscapeFn" match here. The
        ' ElseIf chain stops at the first match. A later pattern is tried only when no earlier
        ' test has matched the selection, so the order of branches decides which
        ' tip wins.
        If SyntaxBoxControl1.Selection.Text.ToString() Like "*escape*" = True AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString() Like "*unescape*") Then
            SyntaxBoxControl1.InfoTipText = "<b>escape(string)</b>  Encodes the string that is contained in the string argument to make it portable."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch uses this same image slot. Only the text differs from one branch to
            ' the next.
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            ' A new TextPoint is built from the caret's X and Y as they are at call time. The
            ' tip is anchored at the caret rather than at a chosen end of the selection.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*eval*" = True Then
            SyntaxBoxControl1.InfoTipText = "<b>eval(codestring)</b>  Evaluates and/or executes a string of JavaScript code that is contained in the codestring argument."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*isFinite*" = True Then
            ' Multi-line tips put a <br> tag together with vbNewLine at each break, and later
            ' branches repeat this pattern. The result is assigned to InfoTipText as one
            ' concatenated string, and the same text already uses <b> tags for the signature.
            SyntaxBoxControl1.InfoTipText = "<b>isFinite(testnumber)</b>  Is used to determine if the argument, testnumber, is a finite and legal number.<br>" & vbNewLine & "This function returns true for a finite number and otherwise returns false."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*isNaN*" = True Then
            ' Each doubled quote inside the literal produces a single quote character, so the
            ' tip shows Not-a-Number wrapped in quotation marks.
            SyntaxBoxControl1.InfoTipText = "<b>isNaN(testvalue)</b>  function is used to determine if the argument, testvalue, is a NaN.<br>" & vbNewLine & "A NaN, which means ""Not-a-Number"", is classified as a primitive value by the ECMA-262 standard and indicates that the specified value is not a legal number."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*number*" = True Then
            ' Because matching is by substring and ignores case, a selection such as
            ' "phoneNumber" reaches this branch and shows the number(object) tip, as long as
            ' it contains none of the earlier names.
            SyntaxBoxControl1.InfoTipText = "<b>number(object)</b>  Converts the object argument to a number representing the object's value.<br>" & vbNewLine & "If the value cannot be represented by a legitimate number, the ""Not-a-Number"" value, NaN is returned."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*parseFloat*" = True Then
            SyntaxBoxControl1.InfoTipText = "<b>parseFloat(string)</b>  Finds the first number in a string.<br>" & vbNewLine & "The function determines if the first character in the string argument is a number, parses the string from left to right until it reaches the end of the number,<br>" & vbNewLine & "discards any characters that occur after the end of the number, and finally returns the number as a number (not as a string)."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*string*" = True Then
            ' Any selection containing "string" in any case lands here. For example,
            ' "toString" or "JSON.stringify" shows the string(object) tip when none of the
            ' earlier names appear in it.
            SyntaxBoxControl1.InfoTipText = "<b>string(object)</b>  converts the object argument to a string representing the object's value."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*taint*" = True AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString() Like "*untaint*") Then
            SyntaxBoxControl1.InfoTipText = "<b>taint</b>  Function is deprecated.<br>" & vbNewLine
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*unescape*" = True Then
            SyntaxBoxControl1.InfoTipText = "<b>unescape(encodedstring)</b>  Decodes an encoded string argument that was created using the escape function."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*untaint*" = True Then
            SyntaxBoxControl1.InfoTipText = "<b>untaint</b>  Function is deprecated."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*break*" = True Then
            ' The label in square brackets is plain text inside the literal. Only the <b> and
            ' <br> tags act as markup.
            SyntaxBoxControl1.InfoTipText = "<b>break [label]</b>  Statement can be used to terminate a current loop, <br>" & vbNewLine & "switch or label statement and pass control to the statement immediately following it."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*continue*" = True Then
            SyntaxBoxControl1.InfoTipText = "<b>continue [label]</b>  Statement is used to restart a while, do...while, for or label statement.<br>" & vbNewLine & "In a while loop it jumps back to the condition."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*do*" = True Then
            ' The two-letter pattern matches any selection with "do" in it, ignoring case. For
            ' example, "document" and "window" both show the do...while tip, because this
            ' branch comes before the while, export and for tests.
            SyntaxBoxControl1.InfoTipText = "<b>do statements while (condition);</b> do...while statement executes one or more statements at least once,<br>" & vbNewLine & "checking that a certain condition is met each time before repeating."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*while*" = True Then
            ' This branch is reached only when the selection contains "while" but not "do". It
            ' shows exactly the same text as the do branch, so "while (x)" and "do" produce
            ' the same tip.
            SyntaxBoxControl1.InfoTipText = "<b>do statements while (condition);</b> do...while statement executes one or more statements at least once,<br>" & vbNewLine & "checking that a certain condition is met each time before repeating."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*export*" = True Then
            ' The text is the same regardless of which part of the selection matched. A
            ' selection like "exports" also lands here, since the test is a substring test.
            SyntaxBoxControl1.InfoTipText = "<b>export name1, name2, ..., nameN </b> statement allows a signed script to provide properties,<br>" & vbNewLine & "functions and objects to other signed or unsigned scripts."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString() Like "*for*" = True Then
            ' As the last test, this one sees only selections that matched nothing earlier. A
            ' selection such as "format" or "before" still lands here because it contains
            ' "for". This tip adds <p>&nbsp;</p> blocks next to each <br> and vbNewLine, which
            ' puts spacing between its three lines.
            SyntaxBoxControl1.InfoTipText = "<b>for ([initial-expression]; [condition]; [increment-expression])</b><p>&nbsp;</p><br>" & vbNewLine & "<b>{statements}</b>  Statement creates a loop consisting of three optional expressions<p>&nbsp;</p><br>" & vbNewLine & "enclosed in brackets and separated by semicolons, and a block of statements to be executed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images.Item(9)
            ' This is the final branch. After it, End If closes the chain without an Else, so
            ' a selection that reaches this point without matching leaves the control's tip
            ' state unchanged.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If

    End Function

#End Region

End Class
