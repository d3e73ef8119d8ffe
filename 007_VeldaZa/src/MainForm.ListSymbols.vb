Imports VeldaZa.Classes
Imports System.Web.HttpUtility
Imports System.Windows.Forms.Form
Imports System.Drawing.Printing
Imports Microsoft.JScript
Imports System.Web

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the item shown in ListBoxSymbols into an HTML entity or decimal character reference
    ''' and inserts it at the caret of SyntaxBoxControl1 on the active MDI child. It reads the
    ''' active child into ActiveDoc and the caret position into cp once, then a Select Case on the
    ''' list text picks one fixed replacement string. Every branch runs the same five steps in the
    ''' same order: open an undo capture, insert at the saved position, move the caret to the end of
    ''' its line, focus the editor, and close the capture. Text that matches no Case changes
    ''' nothing. No error escapes, and since no result is ever assigned, the function always returns
    ''' Nothing.
    ''' </summary>
    Public Function ListSymbols()
        ' With On Error Resume Next, any statement that throws is skipped and execution goes on
        ' with the next statement. When no document is open, every member access on ActiveDoc
        ' fails quietly and nothing is inserted. If InsertText or Focus throws inside a branch,
        ' the EndUndoCapture that follows is still reached. The caller never sees an exception
        ' from this method.
        On Error Resume Next

        ' ActiveMdiChild is the MDI child form that is currently active, or Nothing when no child
        ' is open. In the Nothing case every later line of the method throws and is skipped.
        ActiveDoc = ActiveMdiChild

        ' The caret position is read once, before any branch runs, and every branch inserts at
        ' this saved point, with X as the column and Y as the line. MoveEnd later moves the caret
        ' away, so this saved copy is the only record of where the insert goes. cp is not declared
        ' in this method, so its value outlives the call.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position


        ' Each Case compares the whole text of the list box against a literal, from top to bottom,
        ' and the first equal label wins. There is no Case Else. An empty selection, or any text
        ' with no matching label, falls through End Select without opening an undo capture and
        ' leaves the document unchanged.
        Select Case ListBoxSymbols.Text
            Case "<"
                ' Opening the capture before the insert groups every call up to EndUndoCapture
                ' into one undo step, so a single Undo reverses the pick. Every branch below
                ' repeats this exact sequence. A new symbol needs all five calls, in this order,
                ' to behave the same way.
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' The replacement is inserted as literal text at the saved column and line, and
                ' the rest of that line shifts right. Example: on the line ab with the caret at
                ' column 1, picking < gives a&lt;b, with four characters added between a and b.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&lt;", cp.X, cp.Y, True)

                ' After the insert, the caret goes to the end of the current line, not to the end
                ' of the inserted text. In the example, a&lt;b is six characters long, so the
                ' caret ends after b at column 6 rather than at column 5 just after the semicolon.
                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ' Clicking the list gave it keyboard focus. Handing focus back to the editor lets
                ' the user keep typing at the new caret position without first clicking into the
                ' document.
                ActiveDoc.SyntaxBoxControl1.Focus()

                ' Closing the capture is the last step, so the insert, the caret move and the
                ' focus change all fall between Start and End. Start and End come as a pair in
                ' every branch, and removing either one breaks that pair for the symbol.
                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case ">"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&gt;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "="
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' Unlike the named &lt; and &gt; above, this branch inserts a decimal numeric
                ' character reference: an ampersand, a hash sign, decimal digits and a semicolon.
                ' A browser renders both forms as the character itself.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#61;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "&"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' The ampersand is written as &amp; because a bare & in HTML text starts an entity
                ' or character reference. This is the only branch whose label is the character
                ' that begins every replacement string.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&amp;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' Chr(34) returns the double quote character, so this label is two double quotes, a
            ' space and the word Quote. The list item must read exactly that way to match. One
            ' double quote on its own reaches no Case.
            Case Chr(34) + Chr(34) + " Quote"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&quot;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' From here, a few labels are words rather than the symbol itself. They match only
            ' when the list item's text is that exact word. The string inserted is whatever
            ' literal the branch holds, not something computed from the label.
            Case "Hyphon"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&shy;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Underscore"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#95;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' This label is a symbol, a space and a word, and the comparison uses the whole
            ' string, so a list item holding only the symbol does not select this branch. The same
            ' holds for the ® and © labels that follow.
            Case "™ Trademark"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#8482;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "® Registered"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&reg;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' The label is used exactly as written here. Changing a label's text means changing
            ' the matching list item too, or the branch is never reached.
            Case "© Copywrite"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&copy;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "@"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' From @ through ), each branch inserts a decimal reference whose digits are fixed
                ' in the string literal; nothing derives them from the label character at run
                ' time. These characters may also appear literally in HTML text, and the reference
                ' form renders the same way.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#64;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

            Case "!"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#33;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "?"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#63;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

            Case "$"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#36;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "%"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#37;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()

            ' ( and ) are separate branches, each inserting its own reference. Building a pair
            ' therefore takes two picks, and each pick is its own undo step.
            Case "("
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#40;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case ")"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#41;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' The accented capitals start here. HTML entity names are case-sensitive, so each
            ' capital maps to a name that begins with an uppercase letter, such as &Agrave;, while
            ' the lowercase letters further down use &agrave; and the like. Swapping the case of
            ' an entity name gives a different character or an unrecognized reference.
            Case "À"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Agrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Á"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Aacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Â"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Acirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ã"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Atilde;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ä"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Auml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Å"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Aring;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Æ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' The entity name for this ligature keeps both leading letters uppercase, &AElig;,
                ' and the lowercase branch below uses &aelig;.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&AElig;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ç"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ccedil;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "È"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Egrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "É"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Eacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ê"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ecirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ë"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Euml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ì"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Igrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Í"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Iacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "È"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Egrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Î"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Icirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ï"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Iuml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ð"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' For Ð and Þ the whole entity name is uppercase, &ETH; and &THORN;, while their
                ' lowercase counterparts use &eth; and &thorn;.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ETH;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ñ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ntilde;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' Each letter has its own branch and its own literal, with no table or lookup in
            ' between. Adding a letter therefore means adding a complete branch with all five
            ' calls.
            Case "Õ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Otilde;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ö"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ouml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ø"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Oslash;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ù"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ugrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ú"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Uacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Û"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Ucirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ü"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Uuml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Ý"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&Yacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "Þ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&THORN;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ß"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' ß has no uppercase branch in this list, and its entity &szlig; is written in
                ' lowercase, like the lowercase letters that follow.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&szlig;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "à"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' The lowercase accented letters begin here, each paired with the lowercase form
                ' of its entity name. These branches differ from the capitals only in the label
                ' and the literal.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&agrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "á"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&aacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "å"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&aring;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "æ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&aelig;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ç"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ccedil;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "è"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&egrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "é"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' Entity lengths vary, from four characters for &lt; up to eight for names such as
                ' &eacute;. No branch depends on the length, because the caret is placed by
                ' MoveEnd rather than by adding the length to cp.X.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&eacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ê"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ecirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ë"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&euml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ì"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&igrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "í"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&iacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "î"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&icirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ï"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&iuml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ð"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&eth;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ñ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' Because the caret goes to the line end after each pick, the next pick reads cp
                ' there. Example: on the line ab with the caret at column 1, picking é gives
                ' a&eacute;b with the caret at column 10. Picking ñ next inserts at column 10,
                ' which gives a&eacute;b&ntilde;.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ntilde;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ò"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ograve;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ó"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&oacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ô"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ocirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "õ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&otilde;", cp.X, cp.Y, True)

                ' MoveEnd gets False in every branch, and the caret move comes before Focus, so
                ' the editor regains focus with the caret already at the line end.
                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ö"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ouml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ø"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&oslash;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ù"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ugrave;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ú"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&uacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "û"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&ucirc;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "ý"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&yacute;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "þ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&thorn;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' ÿ is the last accented letter. The branches after it return to punctuation and
            ' numeric references.
            Case "ÿ"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&yuml;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "~"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' ~ is inserted as a decimal reference, like the earlier punctuation, through the
                ' same five-step sequence.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#126;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "€"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ' This label is a single character typed directly into the source, so a match
                ' needs the list to hold exactly the same character. The numeric reference beside
                ' it is a fixed literal.
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#8364;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' This label is built with ChrW, which turns a number into the character with that
            ' code, so the list item must be exactly that one character. The inserted reference
            ' repeats the same number, 129, in decimal between &# and the semicolon.
            Case ChrW(129)
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#129;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' | also gets a decimal reference. In HTML text the plain character renders the same
            ' way, so this choice changes only how the source reads.
            Case "|"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#124;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            ' { and } follow the same pattern as ( and ): one branch each, and each pick is its
            ' own undo step.
            Case "{"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#123;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
            Case "}"
                ActiveDoc.SyntaxBoxControl1.Document.StartUndoCapture()
                ActiveDoc.SyntaxBoxControl1.Document.InsertText("&#125;", cp.X, cp.Y, True)

                ActiveDoc.SyntaxBoxControl1.Caret.MoveEnd(False)

                ActiveDoc.SyntaxBoxControl1.Focus()

                ' This is the last branch. After End Select the function reaches its end without
                ' assigning a result, so any caller that uses the return value gets Nothing.
                ActiveDoc.SyntaxBoxControl1.Document.EndUndoCapture()
        End Select

    End Function

End Class
