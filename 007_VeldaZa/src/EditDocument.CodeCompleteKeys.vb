Option Compare Text
Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Menu item whose check mark MenuItem72_Click keeps in step with whether line numbers are
    ''' shown.
    ''' </summary>
    Friend WithEvents MenuItem72 As System.Windows.Forms.MenuItem

#Region " Script Intellisense "
    Public Function JavaCodeComplete()

    End Function
#End Region

    Private Sub MenuItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem72.Click
        ' Comparing with True and negating flips the flag, so each click turns line
        ' numbers on if they were off and off if they were on.
        SyntaxBoxControl1.ShowLineNumbers = Not (SyntaxBoxControl1.ShowLineNumbers = True)
        ' Runs after the toggle, so the check mark reads the new state: a click that turns numbers
        ' on leaves the item checked.
        MenuItem72.Checked = (SyntaxBoxControl1.ShowLineNumbers = True)

    End Sub
    Private Sub MenuItem36_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem36.Click
        SyntaxBoxControl1.Undo()
    End Sub

    Private Sub MenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem33.Click
        SyntaxBoxControl1.Copy()
    End Sub

    Private Sub MenuItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem74.Click
        SyntaxBoxControl1.Redo()
    End Sub

    Private Sub MenuItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem34.Click
        SyntaxBoxControl1.Paste()
    End Sub
    Private Sub MenuItem35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem35.Click
        ' The cut runs between StartUndoCapture and EndUndoCapture on the same document, so the
        ' End call must come after the Cut and must not be skipped.
        SyntaxBoxControl1.Document.StartUndoCapture()
        SyntaxBoxControl1.Cut()
        SyntaxBoxControl1.Document.EndUndoCapture()

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        SyntaxBoxControl1.SelectAll()
    End Sub

    Private Sub SyntaxBoxControl1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SyntaxBoxControl1.KeyDown
        ' From here, a runtime error on any statement, such as inside a completion routine, moves
        ' on to the next statement instead of leaving the handler.
        On Error Resume Next
        ' Each key opens a completion list only in its own case, and keys not listed here do
        ' nothing.
        Select Case e.KeyCode
            Case Keys.OemPeriod 'set the dot key to show the codecomplete form
                ' Option Compare Text makes Like case-insensitive, and a pattern without wildcards
                ' must match the whole word, so "system" or "SYSTEM" match but "SystemX" does not.
                ' The System and Microsoft checks come before any language check, so they apply in
                ' every syntax.
                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "System" Then
                    FrameworkTipSystem()
                Else
                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "Microsoft" Then
                        FrameworkTipMicrosoft()
                    Else
                        ' String.EndsWith is not affected by Option Compare Text and is
                        ' case-sensitive, so the syntax file name must end in exactly
                        ' "JScript.syn". JavaScript files end in "JavaScript.syn", which does not
                        ' end in "JScript.syn", so they fall through to their own branch below.
                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JScript.syn") Then
                            ' Only JScript gets the Math check here; JavaScript handles Math
                            ' inside JavaScriptCC.
                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "Math" Then
                                JScriptMathTip()
                            Else
                                JScriptCodeComplete()
                            End If
                        Else
                            If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("WAP.syn") Then
                                WMLCC()
                            Else
                                If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("PHP.syn") Then
                                    PHPDotCC()
                                Else
                                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("JavaScript.syn") Then
                                        JavaScriptCC()
                                    Else
                                        ' Syntaxes with no branch here, such as HTML, XSL or XSD,
                                        ' get no list for the dot key.
                                        If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("VBScript.syn") Then
                                            VBScriptCodeComplete()
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If

            Case Keys.OemSemicolon
                ' This only tests whether Shift is held. On US layouts Shift with
                ' this key types a colon.
                If e.Shift = True Then
                    ' The asterisks make this a "contains" test: a current word such as "<xsl" or
                    ' "<XSL" matches. The xsl test runs first, so a word containing both "<xsl"
                    ' and "<xsd" opens the XSL list.
                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*<xsl*" Then
                        XSLTip()
                    Else
                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*<xsd*" Then
                            XSDTip()
                        End If
                    End If
                End If

            Case Keys.Oemcomma
                ' Shift with the comma key types "<" on US layouts. This opens the HTML list
                ' whatever the document's syntax.
                If e.Shift = True Then
                    HTMLTip()
                End If
            Case Keys.OemMinus
                If e.Shift = True Then
                    ' Shift with the minus key types "_" on US layouts. This opens a list only for
                    ' PHP syntax files, and the exact, case-sensitive suffix rule from the dot key
                    ' applies here too.
                    If SyntaxBoxControl1.Document.SyntaxFile.EndsWith("PHP.syn") Then
                        PHPCC()
                    End If
                End If

        End Select
    End Sub

    Public Function WMLCC()
        ' Each pattern has no wildcard, so the current word must equal the name, ignoring case. A
        ' word matching none of these gets the general WMLCodeComplete list.
        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "Dialogs" Then
            WMLCodeCompleteDialogs()
        Else
            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "Float" Then
                WMLCodeCompleteFloat()
            Else
                If Me.SyntaxBoxControl1.Caret.CurrentWord.Text Like "Lang" Then
                    WMLCodeCompleteLang()
                Else
                    If Me.SyntaxBoxControl1.Caret.CurrentWord.Text Like "String" Then
                        WMLCodeCompleteString()
                    Else
                        If Me.SyntaxBoxControl1.Caret.CurrentWord.Text Like "URL" Then
                            WMLCodeCompleteURL()
                        Else
                            If Me.SyntaxBoxControl1.Caret.CurrentWord.Text Like "WMLBrowser" Then
                                WMLCodeCompleteWMLBrowser()
                            Else
                                WMLCodeComplete()
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function


    Public Function JavaScriptCC()
        ' The leading asterisk turns each pattern into a case-insensitive "ends with" test, and
        ' the first match wins. For example, "submitbutton" matches "*Button" and opens the button
        ' list, and "parentWindow" passes every earlier test and stops at "*window".
        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Button" Then
            JavaScriptButtonTip()
        Else
            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*checkbox" Then
                JavaScriptCheckBoxTip()
            Else
                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Document" Then
                    JavaScriptDocumentTip()
                Else
                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Event" Then
                        JavaScriptEventTip()
                    Else
                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*history" Then
                            JavaScriptHistoryTip()
                        Else
                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*image" Then
                                JavaScriptImageTip()
                            Else
                                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*layer" Then
                                    JavaScriptLayerTip()
                                Else
                                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*location" Then
                                        JavaScriptLocationTip()
                                    Else
                                        ' This is a suffix match, unlike the JScript branch's
                                        ' exact "Math", so "myMath" also opens the Math list here.
                                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Math" Then
                                            JavaScriptMathTip()
                                        Else
                                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Navigator" Then
                                                JavaScriptNavigationTip()
                                            Else
                                                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Number" Then
                                                    JavaScriptNumberTip()
                                                Else
                                                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*RegExp" Then
                                                        JavaScriptRegExpTip()
                                                    Else
                                                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*Screen" Then
                                                            JavaScriptScreenTip()
                                                        Else
                                                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*window" Then
                                                                JavaScriptWindowTip()
                                                            Else
                                                                ' Reached only when the current word ends in none of
                                                                ' the names above, so any other word before a dot
                                                                ' opens the full JavaScript list.
                                                                JavaScriptAll()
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
    End Function

    ' PHP Functions
    Public Function PHPCC()
        ' The word typed before the underscore names the list: "mysql" opens PHPCodeComplete_mysql.
        ' A word with no list of its own raises, and the error is skipped, so no list opens.
        On Error Resume Next
        CallByName(Me, "PHPCodeComplete_" & SyntaxBoxControl1.Caret.CurrentWord.Text.ToLower, CallType.Method)
    End Function

    ' PHP Objects
    Public Function PHPDotCC()
        ' Each test is a case-insensitive "ends with" match, so a current word such as
        ' "$myswfmovie" opens the swfmovie list. The order does not hide "*swftextfield" behind
        ' "*swftext": "swftextfield" does not end in "swftext", so it fails that test and reaches
        ' its own one.
        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfbitmap" Then
            PHPCodeComplete_dot_swfbitmap()
        Else
            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfbutton" Then
                PHPCodeComplete_dot_swfbutton()
            Else
                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfdisplayitem" Then
                    PHPCodeComplete_dot_swfdisplayitem()
                Else
                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swffill" Then
                        PHPCodeComplete_dot_swffill()
                    Else
                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swffont" Then
                            PHPCodeComplete_dot_swffont()
                        Else
                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfgradient" Then
                                PHPCodeComplete_dot_swfgradient()
                            Else
                                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfmorph" Then
                                    PHPCodeComplete_dot_swfmorph()
                                Else
                                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfmovie" Then
                                        PHPCodeComplete_dot_swfmovie()
                                    Else
                                        If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfshape" Then
                                            PHPCodeComplete_dot_swfshape()
                                        Else
                                            If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swfsprite" Then
                                                PHPCodeComplete_dot_swfsprite()
                                            Else
                                                If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swftext" Then
                                                    PHPCodeComplete_dot_swftext()
                                                Else
                                                    If SyntaxBoxControl1.Caret.CurrentWord.Text Like "*swftextfield" Then
                                                        ' A current word matching none of these suffixes
                                                        ' opens no list.
                                                        PHPCodeComplete_dot_swftextfield()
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
            End If
        End If
    End Function
    ' <--- end PHP add

End Class
