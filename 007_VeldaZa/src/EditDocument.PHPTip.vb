Option Compare Text
Imports NetRix
Imports System.Globalization
Imports System.IO


Imports VeldaZa.Common

Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Imports Compona
Imports Compona.SourceCode
Imports Compona.SourceCode.Sentry

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region "Tip of the day"
    ''' <summary>
    ''' Picks the tooltip for the current editor selection. The selected text is tested against a
    ''' chain of Like patterns of the form *name*, from top to bottom, and the first pattern found
    ''' anywhere in the selection fills SyntaxBoxControl1's InfoTip properties. Option Compare Text
    ''' is in force, so the tests ignore case: "ABS", "Abs" and "abs" all reach the abs branch. The
    ''' function declares no type and so returns Object. Branches that end in Return (True) give a
    ''' boxed True, while a selection that matches nothing leaves the function with Nothing and
    ''' changes no tip property.
    ''' </summary>
    Public Function PHPTip()
        ' Selection.Text is read again for every test in the chain, so a selection matched near
        ' the bottom is fetched and compared well over a hundred times. The wildcards on both
        ' sides mean the name may sit anywhere inside the selected text. For example, "$y =
        ' abs($x);" matches *abs*, and so does the bare word "tabs".
        If SyntaxBoxControl1.Selection.Text.ToString Like "*abs*" Then


            ' The tip text is written as markup, with <b> around the signature and <br> tags
            ' between lines. Each <br> is followed by vbCrLf in the string, so every break is
            ' written both ways. The steps after this one set, in order, visibility, count, image
            ' and position, and most branches below repeat that order.
            SyntaxBoxControl1.InfoTipText = "<b>abs(mixed number)</b>  Returns the absolute value of number.<br>" + vbCrLf + "If the argument number is of type float, the return type is also float, otherwise it is integer (as float usually has a bigger value range than integer). "

            ' Showing is switched on only after the text is in place. No branch of this function
            ' ever sets InfoTipVisible back to False.
            SyntaxBoxControl1.InfoTipVisible = True
            ' InfoTipCount is 1 in every branch, which matches the single signature each tip text
            ' holds.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch uses index 8 of ImageListAuto. The ImageList indexer throws
            ' ArgumentOutOfRangeException when the list holds fewer than nine images, so that list
            ' must keep at least nine entries for any tip to show.
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            ' The tip is anchored at a new TextPoint built from the caret's X and Y at the moment
            ' of the call. A caret move after this call does not change the point handed to the
            ' control.
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            ' Return (True) ends the chain at once. The parentheses are only grouping, so the
            ' caller receives a boxed Boolean True through the Object result.
            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*acos*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*acosh*" Then

            ' Reached for selections that contain acos but not acosh, in any case, for example
            ' "ACOS(0.5)". None of the earlier tests catches that text, since it does not contain abs.
            SyntaxBoxControl1.InfoTipText = "<b>acos(float arg)</b>  Returns the arc cosine of arg in radians.<br>" + vbCrLf + "acos() is the complementary function of cos(), which means that a==cos(acos(a)) for every value of a that is within acos()' range."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*acosh*" Then

            ' This is a single-line entry. Unlike the acos text, it has no <br> and vbCrLf, so the
            ' description runs straight on after the bold signature.
            SyntaxBoxControl1.InfoTipText = "<b>acosh(float arg)</b>  Returns the inverse hyperbolic cosine of arg, i.e. the value whose hyperbolic cosine is arg."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*asin*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*asinh*" Then

            ' Reached for a selection such as "asin(1)". The <br> and vbCrLf fall in the middle of
            ' a sentence, so the tip breaks its line right after "sin(),".
            SyntaxBoxControl1.InfoTipText = "<b>asin(float arg)</b>  Returns the arc sine of arg in radians. asin() is the complementary function of sin(),<br>" + vbCrLf + "which means that a==sin(asin(a)) for every value of a that is within asin()'s range."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*asinh*" Then

            ' This is a single-line text: the bold signature is followed directly by the defining
            ' sentence.
            SyntaxBoxControl1.InfoTipText = "<b>asinh(float arg)</b>  Returns the inverse hyperbolic sine of arg, i.e. the value whose hyperbolic sine is arg."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*atan2*" Then

            ' The pattern contains the digit 2, and Like treats digits inside a pattern literally.
            ' A plain "atan" selection therefore does not match here and falls through to the
            ' later tests.
            SyntaxBoxControl1.InfoTipText = "<b>atan2(float y, float x)</b>  This function calculates the arc tangent of the two variables x and y. It is similar to calculating the arc tangent<br>" + vbCrLf + "of y / x, except that the signs of both arguments are used to determine the quadrant of the result."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*base_convert*" Then

            ' The text is built from several pieces joined with +. Every operand is a String, so +
            ' concatenates here exactly as & would, and no numeric conversion is attempted.
            SyntaxBoxControl1.InfoTipText = "<b>string base_convert(string number, int frombase, int tobase)</b>  Convert a number between arbitrary bases<br>" + vbCrLf + "Returns a string containing number represented in base tobase. The base in which number is given is specified<br>" + vbCrLf + "in frombase. Both frombase and tobase have to be between 2 and 36, inclusive. Digits in numbers with a base<br>" + vbCrLf + "higher than 10 will be represented with the letters a-z, with a meaning 10, b meaning 11 and z meaning 35.<br>" + vbCrLf + ""

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bindec*" Then

            ' Selections such as "bindec('1010')" reach this text. The quotes and digits around
            ' the name do not matter, because only the substring bindec is tested.
            SyntaxBoxControl1.InfoTipText = "<b>bindec(string binary_string)</b>  Returns the decimal equivalent of the binary number represented by the binary_string argument.<br>" + vbCrLf + "bindec() converts a binary number to an integer. The largest number that can be converted is 31 bits of 1's or 2147483647 in decimal."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ceil*" Then

            ' Reached for any selection that contains ceil. The text is split into two tip lines
            ' by a <br> and vbCrLf placed in the middle of the second sentence.
            SyntaxBoxControl1.InfoTipText = "<b>ceil(float value)</b>  Returns the next highest integer value by rounding up value if necessary. The return value of ceil() is still of<br>" + vbCrLf + "type float as the value range of float is usually bigger than that of integer. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cos*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*cosh*" Then

            ' Selections that contain cos but not cosh, and none of the patterns above it, end here,
            ' for example "cos($t)". A call such as "acos($t)" never gets this far, because the
            ' acos test above has already matched it.
            SyntaxBoxControl1.InfoTipText = "<b>cos(float arg)</b>  cos() returns the cosine of the arg parameter. The arg parameter is in radians."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cosh*" Then

            ' Another single-line entry: nothing after the bold signature is broken with <br>.
            SyntaxBoxControl1.InfoTipText = "<b>cosh(float arg)</b>  Returns the hyperbolic cosine of arg, defined as (exp(arg) + exp(-arg))/2."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*decbin*" Then

            ' decbin, dechex and decoct share the prefix dec, but each pattern holds the full name
            ' and none of the three contains another. Their order relative to each other therefore
            ' has no effect on which text is chosen.
            SyntaxBoxControl1.InfoTipText = "<b>decbin(int number)</b>  Returns a string containing a binary representation of the given number argument.<br>" + vbCrLf + "The largest number that can be converted is 4294967295 in decimal resulting to a string of 32 1's."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*dechex*" Then

            ' This is a two-line text. The hexadecimal figure it quotes is plain characters inside
            ' the string; nothing is computed.
            SyntaxBoxControl1.InfoTipText = "<b>dechex(int number)</b>  Returns a string containing a hexadecimal representation of the given number argument.<br>" + vbCrLf + "The largest number that can be converted is 2147483647 in decimal resulting to 7fffffff"

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*decoct*" Then

            ' This is a two-line text in the same form as the decbin and dechex entries, reached
            ' for selections such as "decoct(8)".
            SyntaxBoxControl1.InfoTipText = "<b>decoct(int number)</b>  Returns a string containing an octal representation of the given number argument.<br>" + vbCrLf + "The largest number that can be converted is 2147483647 in decimal resulting to 17777777777."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*deg2rad*" Then

            ' The digit 2 in the pattern is matched literally. rad2deg is tested separately
            ' further down, and neither name contains the other, so those two tests may sit in
            ' either order.
            SyntaxBoxControl1.InfoTipText = "<b>deg2rad(float number)</b>  Converts the number in degrees to the radian equivalent."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*exp*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*expm1*" Then

            ' Reached for selections such as "exp(1)". The <br> and vbCrLf put the sentence about
            ' the return value on its own tip line.
            SyntaxBoxControl1.InfoTipText = "<b>exp(float arg)</b>  Calculates the exponent of e (the Neperian or Natural logarithm base)<br>" + vbCrLf + "Returns e raised to the power of arg."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*expm1*" Then

            ' This is a single-line entry in which the description follows the bold signature
            ' directly.
            SyntaxBoxControl1.InfoTipText = "<b>expm1(float number)</b>  Returns exp(number) - 1, computed in a way that is accurate even when the value of number is close to zero."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*floor*" Then

            ' Selections like "floor(2.7)" land here, because no earlier pattern is a substring of
            ' floor. The second sentence starts on a new tip line.
            SyntaxBoxControl1.InfoTipText = "<b>floor(float value)</b>  Returns the next lowest integer value by rounding down value if necessary.<br>" + vbCrLf + "The return value of floor() is still of type float because the value range of float is usually bigger than that of integer."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*fmod*" Then

            ' The text is assembled from five pieces. Each piece except the last ends in <br> and
            ' vbCrLf, so the remainder rule and the sign rule each get a line of their own. A
            ' selection such as "fmod($a, $b)" reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>fmod(float x, float y)</b>  Returns the floating point remainder (modulo) of the division of the arguments.<br>" + vbCrLf + "Returns the floating point remainder of dividing the dividend (x) by the divisor (y).<br>" + vbCrLf + "The reminder (r) is defined as: x = i * y + r, for some integer i.<br>" + vbCrLf + "If y is non-zero, r has the same sign as x and a magnitude less than the magnitude of y.<br>" + vbCrLf + ""

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getrandmax*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*mt_getrandmax*" Then

            ' The signature shows (void) for a function that takes no arguments, and the whole
            ' text fits on one tip line.
            SyntaxBoxControl1.InfoTipText = "<b>getrandmax(void)</b>  Returns the maximum value that can be returned by a call to rand()."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*hexdec*" Then

            ' This is a three-line text with a <br> and vbCrLf between the lines. hexdec and
            ' dechex are separate patterns and neither contains the other, so their order does not
            ' matter.
            SyntaxBoxControl1.InfoTipText = "<b>hexdec(string hex_string)</b>  Returns the decimal equivalent of the hexadecimal number represented by the hex_string argument.<br>" + vbCrLf + "hexdec() converts a hexadecimal string to a decimal number.<br>" + vbCrLf + "The largest number that can be converted is 7fffffff or 2147483647 in decimal."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*hypot*" Then

            ' This is a single-line text that carries a formula. The asterisks inside the string
            ' are ordinary characters in a string literal, not Like wildcards; only the pattern on
            ' the test line is read by Like.
            SyntaxBoxControl1.InfoTipText = "<b>hypot(float num1, float num2)</b>  Returns sqrt( num1*num1 + num2*num2)"

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*is_finite*" Then

            ' The underscore in *is_finite* is an ordinary character to Like, whose only wildcards
            ' are ?, *, # and bracket lists. A selection of "isfinite" without the underscore does
            ' not match this pattern.
            SyntaxBoxControl1.InfoTipText = "<b>is_finite(float val)</b>  Returns TRUE if val is a legal finite number within the allowed range for a PHP float on this platform."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*is_infinite*" Then

            ' is_infinite does not contain the text is_finite, because "in" sits between the
            ' underscore and "finite". The two tests therefore need no particular order to reach
            ' their own text.
            SyntaxBoxControl1.InfoTipText = "<b>is_infinite(float val)</b>  Returns TRUE if val is infinite (positive or negative), like the result of log(0) or any value too big to fit into a float on this platform."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*is_nan*" Then

            ' Reached for a selection such as "is_nan($v)". The acos(1.01) in the text is plain
            ' characters and is never evaluated.
            SyntaxBoxControl1.InfoTipText = "<b>is_nan(float val)</b>  Returns TRUE if val is 'not a number', like the result of acos(1.01)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*lcg_value*" Then

            ' This is a three-line text. The numbers in it are part of the message only and play
            ' no part in the matching.
            SyntaxBoxControl1.InfoTipText = "<b>lcg_value(void)</b>  Returns a pseudo random number in the range of (0, 1).<br>" + vbCrLf + "The function combines two CGs with periods of 2^31 - 85 and 2^31 - 249.<br>" + vbCrLf + "The period of this function is equal to the product of both primes."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*log10*" Then

            ' This test is placed above the plain *log* test. A selection such as "log10($x)" also
            ' contains log, and only this earlier position lets it receive the base-10 text. With
            ' Option Compare Text, "LOG10" matches here as well.
            SyntaxBoxControl1.InfoTipText = "<b>log10(float arg)</b>  Returns the base-10 logarithm of arg."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*log1p*" Then

            ' This test also sits above *log* for the same reason: "log1p(0.001)" stops here
            ' before the generic log test is reached.
            SyntaxBoxControl1.InfoTipText = "<b>lcg_value(void)</b>   Returns log(1 + number), computed in a way that accurate even when the val ue of number is close to zero."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*log*" Then

            ' Catch-all for the log family. Any selection that contains log and got past the log10
            ' and log1p tests ends here, for example "log($x, 2)".
            SyntaxBoxControl1.InfoTipText = "<b>log(float arg [, float base])</b>  If the optional base parameter is specified, log() returns logbase arg, otherwise log() returns the natural logarithm of arg."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*max*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*mt_getrandmax*" Then

            ' This is a five-line text. The last piece has no trailing <br>, so the tip ends on
            ' text. A selection such as "max(1, 2, 3)" reaches it.
            SyntaxBoxControl1.InfoTipText = "<b>max(mixed arg1, mixed arg2, mixed argn)</b>  Returns  the numerically highest of the parameter values.<br>" + vbCrLf + "If the first parameter is an array, max() returns the highest value in that array.<br>" + vbCrLf + "If the first parameter is an integer, string or float, you need at least two parameters and max() returns the biggest of these values.<br>" + vbCrLf + "If one or more of the values is a float, all the values will be treated as floats, and a float is returned.<br>" + vbCrLf + "If none of the values is a float, all of them will be treated as integers, and an integer is returned."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*min*" Then

            ' Reached for a selection such as "min($a, $b)". The text is five lines built the same
            ' way as the max entry just above.
            SyntaxBoxControl1.InfoTipText = "<b>min(number arg1, number arg2 [, ...])</b>  Returns  the numerically lowest of the parameter values.<br>" + vbCrLf + "In the first variant, you need at least two parameters and min() returns the lowest of these values.<br>" + vbCrLf + "In the second variant, min() returns the lowest value in numbers.<br>" + vbCrLf + "If one or more of the values is a float, all the values will be treated as floats, and a float is returned.<br>" + vbCrLf + "If none of the values is a float, all of them will be treated as integers, and an integer is returned."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*mt_getrandmax*" Then

            ' This is a single-line text with a (void) signature, like the getrandmax entry.
            SyntaxBoxControl1.InfoTipText = "<b>mt_getrandmax(void)</b>  Returns the maximum value that can be returned by a call to mt_rand()."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*mt_rand*" Then

            ' This test sits above the generic *rand* test, so "mt_rand(1, 6)" receives this text
            ' instead of rand's.
            SyntaxBoxControl1.InfoTipText = "<b>mt_rand([int min, int max])</b>  Generates a better random value.<br>" + vbCrLf + "If called without the optional min, max arguments mt_rand() returns a pseudo-random value between 0 and RAND_MAX."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*mt_srand*" Then

            ' mt_srand contains both srand and rand, and both are tested further down. Because
            ' this test comes first, a selection like "mt_srand(42)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b>mt_srand(int seed)</b>  Returns  the numerically lowest of the parameter values.<br>" + vbCrLf + "Seeds the random number generator with seed."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*octdec*" Then

            ' Selections such as "octdec('777')" reach this branch. The decoct test above does not
            ' catch them, because octdec does not contain decoct.
            SyntaxBoxControl1.InfoTipText = "<b>octdec(string octal_string)</b>  Returns the decimal equivalent of the octal number represented by the octal_string argument.<br>" + vbCrLf + "The largest number that can be converted is 17777777777 or 2147483647 in decimal."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*pi*" Then

            ' The two-letter pattern *pi* matches any selection that contains that pair of letters
            ' and that none of the tests above caught, for example "pi()".
            SyntaxBoxControl1.InfoTipText = "<b>pi(void)</b>  Returns an approximation of pi.<br>" + vbCrLf + "The returned float has a precision based on the precision directive in php.ini, which defaults to 14."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*pow*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*bcpow*" Then

            ' Reached for a selection such as "pow($b, 3)". This is a two-line text whose second
            ' line covers the failure result.
            SyntaxBoxControl1.InfoTipText = "<b>pow(number base, number exp)</b>  Returns base raised to the power of exp. If possible, this function will return an integer.<br>" + vbCrLf + "If the power cannot be computed, a warning will be issued, and pow() will return FALSE."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*rad2deg*" Then

            ' This is a single-line text, reached for selections like "rad2deg($r)".
            SyntaxBoxControl1.InfoTipText = "<b>rad2deg(float number)</b>  Converts the radian number to the equivalent number in degrees."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*rand*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*srand*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*array_rand*" Then

            ' This branch sets text, visibility, count and image but neither a position nor a
            ' Return. The tip therefore shows at whatever InfoTipPosition already holds, and
            ' control runs past End If, so the function returns Nothing, as it does when no
            ' pattern matches. A selection such as "rand(1, 10)" arrives here; srand and array_rand
            ' go on to their own tests below.
            SyntaxBoxControl1.InfoTipText = "<b>rand([int min, int max])</b>  Generate a random value<br>" + vbCrLf + "If called without the optional min, max arguments rand() returns a pseudo-random value between 0 and RAND_MAX."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*round*" Then

            ' Like the rand branch, this one sets no position and has no Return, so control runs
            ' to End Function. A selection such as "round(3.14159, 2)" reaches it.
            SyntaxBoxControl1.InfoTipText = "<b>round(float val [, int precision])</b>  Returns the rounded value of val to specified precision (number of digits after the decimal point).<br>" + vbCrLf + "precision can also be negative or zero (default)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)


        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sin*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*sinh*" Then

            ' Reached for a selection such as "sin($a)", but not "sinh($a)". The asin test above takes
            ' asin selections first, since asin contains sin.
            SyntaxBoxControl1.InfoTipText = "<b>sin(float arg)</b>  Returns an approximation of pi.<br>" + vbCrLf + "Returns the sine of the arg parameter. The arg parameter is in radians."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sinh*" Then

            ' This is a one-line text giving the defining formula after the bold signature.
            SyntaxBoxControl1.InfoTipText = "<b>sinh(float arg)</b>  Returns the hyperbolic sine of arg, defined as (exp(arg) - exp(-arg))/2."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sqrt*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*bcsqrt*" Then

            ' Reached for a selection such as "sqrt(16)". This is one of the shortest entries,
            ' holding the signature and one sentence.
            SyntaxBoxControl1.InfoTipText = "<b>sqrt(float arg)</b>  Returns the square root of arg. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*srand*" Then

            ' This is a one-line text: the bold signature followed by a single sentence about
            ' seeding.
            SyntaxBoxControl1.InfoTipText = "<b>srand(int seed)</b>  Seeds the random number generator with seed. "

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*tan*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*tanh*" Then

            ' This is a two-line text. It is reached by "tan($x)" and by any other selection
            ' containing tan that no earlier test caught.
            SyntaxBoxControl1.InfoTipText = "<b>tan(float arg)</b>  Returns the tangent of the arg parameter.<br>" + vbCrLf + "The arg parameter is in radians."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*tanh*" Then

            ' This is a single-line text, with the defining formula after the bold signature.
            SyntaxBoxControl1.InfoTipText = "<b>tanh(float arg)</b>  Returns the hyperbolic tangent of arg, defined as sinh(arg)/cosh(arg)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_change_key_case*" Then

            ' This is the first of the array entries. Every array_* name also contains array, so
            ' all of these tests must stay above the bare *array* test further down, or that test
            ' would catch them first.
            SyntaxBoxControl1.InfoTipText = "<b>array_change_key_case(array input [, int case])</b>  Returns an array with all string keys lowercased or uppercased.<br>" + vbCrLf + "Changes the keys in the input array to be all lowercase or uppercase.<br>" + vbCrLf + "The change depends on the last optional case parameter."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_chunk*" Then

            ' Reached for a selection such as "array_chunk($rows, 10)". This is a two-line text.
            SyntaxBoxControl1.InfoTipText = "<b>array_chunk(array input, int size [, bool preserve_keys])</b>  Splits an array into chunks.<br>" + vbCrLf + "Splits the array into several arrays with size values in them."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_combine*" Then

            ' This is a three-line text. The array_combine name contains no earlier pattern, so a
            ' selection holding it ends up here.
            SyntaxBoxControl1.InfoTipText = "<b>array_combine(array keys, array values)</b>  Creates an array by using one array for keys and another for its values.<br>" + vbCrLf + "Returns an array by using the values from the keys array as keys and the values from the values array as the corresponding values.<br>" + vbCrLf + "Returns FALSE if the number of elements for each array isn't equal or if the arrays are empty."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_count_values*" Then

            ' This test comes before the *count* test further down, which the name
            ' array_count_values also contains.
            SyntaxBoxControl1.InfoTipText = "<b>array_count_values(array input)</b>  returns an array using the values of the input array as keys and their frequency in input as values."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_diff_assoc*" Then

            ' This test is kept above *array_diff*. A selection such as "array_diff_assoc($a, $b)"
            ' contains array_diff as well, and the first match wins. The second line opens with a
            ' bold Note: label, so the tip has bold text inside the description too.
            SyntaxBoxControl1.InfoTipText = "<b>array_diff_assoc(array array1, array array2 [, array ...])</b>  Returns an array containing all the values from array1 that are not present in any of the other arguments.<br>" + vbCrLf + "<b>Note:</b> that the keys are used in the comparison unlike array_diff()."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_diff*" Then

            ' Reached for plain array_diff calls, for example "array_diff($x, $y)", once the assoc
            ' variant above has not matched.
            SyntaxBoxControl1.InfoTipText = "<b>array_diff(array array1, array array2 [, array ...])</b>  Returns an array containing all the values of array1 that are not present in any of the other arguments. Note that keys are preserved."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_fill*" Then

            ' The second line opens with a bold Note: label, so the tip shows bold text in the
            ' description as well as around the signature.
            SyntaxBoxControl1.InfoTipText = "<b>array_fill(int start_index, int num, mixed value)</b>  Fills an array with num entries of the value of the value parameter, keys starting at the start_index parameter.<br>" + vbCrLf + "<b>Note:</b> that num must be a number greater than zero, or PHP will throw a warning."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_filter*" Then

            ' This is a three-line text. The callback behaviour it describes is text only; nothing
            ' in this function calls PHP.
            SyntaxBoxControl1.InfoTipText = "<b>array_filter(array input [, callback function])</b>  Iterates over each value in the input array passing them to the callback function.<br>" + vbCrLf + "If the callback function returns true, the current value from input is returned into the result array.<br>" + vbCrLf + "Array keys are preserved."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_flip*" Then

            ' This is a four-line text whose third line begins with a bold Note: label. It is
            ' reached for selections such as "array_flip($map)".
            SyntaxBoxControl1.InfoTipText = "<b>array_flip(array trans)</b>  Exchanges all keys with their associated values in an array<br>" + vbCrLf + "Returns an array in flip order, i.e. keys from trans become values and values from trans become keys.<br>" + vbCrLf + "<b>Note:</b> that the values of trans need to be valid keys, i.e. they need to be either integer or string.<br>" + vbCrLf + "A warning will be emitted if a value has the wrong type, and the key/value pair in question will not be flipped."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_intersect_assoc*" Then

            ' This test is placed above *array_intersect* for the same reason as the diff pair:
            ' the longer name contains the shorter one.
            SyntaxBoxControl1.InfoTipText = "<b>array_intersect_assoc(array array1, array array2 [, array ...])</b>  Computes the intersection of arrays with additional index check.<br>" + vbCrLf + "Returns an array containing all the values of array1 that are present in all the arguments.<br>" + vbCrLf + "<b>Note:</b> that the keys are used in the comparison unlike in array_intersect()."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_intersect*" Then

            ' This is a two-line text, reached once the assoc variant above has not matched.
            SyntaxBoxControl1.InfoTipText = "<b>array_intersect(array array1, array array2 [, array ...])</b>  Computes the intersection of arrays.<br>" + vbCrLf + "Returns an array containing all the values of array1 that are present in all the arguments. Note that keys are preserved."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_key_exists*" Then

            ' This test is listed above both *array_keys* and the later bare *key* test. A
            ' selection like "array_key_exists('id', $row)" therefore reaches this text before
            ' either of those tests runs.
            SyntaxBoxControl1.InfoTipText = "<b>array_key_exists(mixed key, array search)</b>  Checks if the given key or index exists in the array.<br>" + vbCrLf + "Returns TRUE if the given key is set in the array. key can be any value possible for an array index."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_keys*" Then

            ' This is a four-line text. It sits above the bare *key* test, which array_keys also
            ' contains.
            SyntaxBoxControl1.InfoTipText = "<b>array_keys(array input [, mixed search_value])</b>  Return all the keys of an array.<br>" + vbCrLf + "Returns the keys, numeric and string, from the input array.<br>" + vbCrLf + "If the optional search_value is specified, then only the keys for that value are returned.<br>" + vbCrLf + "Otherwise, all the keys from the input are returned."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_merge_recursive*" Then

            ' This test sits above *array_merge*, because array_merge_recursive contains that
            ' shorter name and would otherwise be taken by it.
            SyntaxBoxControl1.InfoTipText = "<b>array_merge_recursive(array array1, array array2 [, array ...])</b>  Merge two or more arrays recursively.<br>" + vbCrLf + "Merges the elements of two or more arrays together so that the values of one are appended to the end of the previous one.<br>" + vbCrLf + "It returns the resulting array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_merge*" Then

            ' This is a three-line text with the same description lines as the recursive entry
            ' above, apart from the first line.
            SyntaxBoxControl1.InfoTipText = "<b>array_merge(array array1, array array2 [, array ...])</b>  Merge two or more arrays.<br>" + vbCrLf + "Merges the elements of two or more arrays together so that the values of one are appended to the end of the previous one.<br>" + vbCrLf + "It returns the resulting array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_multisort*" Then

            ' This test is above the generic *sort* test further down, which array_multisort also
            ' contains.
            SyntaxBoxControl1.InfoTipText = "<b>array_multisort(array ar1 [, mixed arg [, mixed ... [, array ...]]])</b>  Sorts multiple or multi-dimensional arrays.<br>" + vbCrLf + "Can be used to sort several arrays at once or a multi-dimensional array according by one of more dimensions.<br>" + vbCrLf + "It maintains key association when sorting."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_pad*" Then

            ' This is a four-line text. The rules on positive and negative pad_size each get a tip
            ' line of their own.
            SyntaxBoxControl1.InfoTipText = "<b>array_pad(array input, int pad_size, mixed pad_value)</b>  Pad array to the specified length with a value.<br>" + vbCrLf + "Returns a copy of the input padded to size specified by pad_size with value pad_value.<br>" + vbCrLf + "If pad_size is positive then the array is padded on the right, if it's negative then on the left.<br>" + vbCrLf + "If the absolute value of pad_size is less than or equal to the length of the input then no padding takes place."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_pop*" Then

            ' This is a four-line text whose last line begins with a bold Note: label. It is
            ' reached for selections such as "array_pop($stack)".
            SyntaxBoxControl1.InfoTipText = "<b>array_pop(array array)</b>  Pop the element off the end of array.<br>" + vbCrLf + "Pops and returns the last value of the array, shortening the array by one element.<br>" + vbCrLf + "If array is empty (or is not an array), NULL will be returned.<br>" + vbCrLf + "<b>Note:</b> This function will reset() the array pointer after use."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_push*" Then

            ' This is a three-line text, reached for a selection such as "array_push($stack, $v)".
            SyntaxBoxControl1.InfoTipText = "<b>array_push(array array, mixed var [, mixed ...])</b>  Push one or more elements onto the end of array.<br>" + vbCrLf + "Treats array as a stack, and pushes the passed variables onto the end of array.<br>" + vbCrLf + "The length of array increases by the number of variables pushed."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_rand*" Then

            ' This is a two-line text joined by a <br> and vbCrLf.
            SyntaxBoxControl1.InfoTipText = "<b>array_rand(array input [, int num_req])</b>  Pick one or more random entries out of an array.<br>" + vbCrLf + "Treats array as a stack, and pushes the passed variables onto the end of array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_reduce*" Then

            ' This is a three-line text. The optional initial parameter is described on its own
            ' line.
            SyntaxBoxControl1.InfoTipText = "<b>array_reduce(array input, callback function [, int initial])</b>  Iteratively reduce the array to a single value using a callback function.<br>" + vbCrLf + "Applies iteratively the function function to the elements of the array input, so as to reduce the array to a single value.<br>" + vbCrLf + "If the optional initial is available, it will be used at the beginning of the process, or as a final result in case the array is empty."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_reverse*" Then

            ' This is a two-line text, reached for a selection such as "array_reverse($list,
            ' true)".
            SyntaxBoxControl1.InfoTipText = "<b>array_reverse(array array [, bool preserve_keys])</b>  Return an array with elements in reverse order.<br>" + vbCrLf + "Takes input array and returns a new array with the order of the elements reversed, preserving the keys if preserve_keys is TRUE."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_search*" Then

            ' This is a four-line text whose last line starts with a bold Note: label.
            SyntaxBoxControl1.InfoTipText = "<b>array_search(mixed needle, array haystack [, bool strict])</b>  Searches the array for a given value and returns the corresponding key if successful.<br>" + vbCrLf + "Searches haystack for needle and returns the key if it is found in the array, FALSE otherwise.<br>" + vbCrLf + "If the optional third parameter strict is set to TRUE then the array_search() will also check the types of the needle in the haystack.<br>" + vbCrLf + "<b>Note:</b> Prior to PHP 4.2.0, array_search() returns NULL on failure instead of FALSE."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_shift*" Then

            ' This is a five-line text. array_unshift further down does not contain array_shift,
            ' so these two tests can sit in either order.
            SyntaxBoxControl1.InfoTipText = "<b>array_shift(array array)</b>  Shift an element off the beginning of array.<br>" + vbCrLf + "Shifts the first value of the array off and returns it, shortening the array by one element and moving everything down.<br>" + vbCrLf + "All numerical array keys will be modified to start counting from zero while literal keys won't be touched.<br>" + vbCrLf + "If array is empty (or is not an array), NULL will be returned.<br>" + vbCrLf + "<b>Note:</b>This function will reset() the array pointer after use."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_slice*" Then

            ' This is a three-line text, reached for a selection such as "array_slice($a, -2)".
            SyntaxBoxControl1.InfoTipText = "<b>array_slice(array array, int offset [, int length])</b>  Extract a slice of the array.<br>" + vbCrLf + "Returns the sequence of elements from the array array as specified by the offset and length parameters.<br>" + vbCrLf + "If offset is positive, the sequence will start at that offset in the array. If offset is negative, the sequence will start that far from the end of the array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_splice*" Then

            ' This is one of the longer texts, with six lines joined by <br> and vbCrLf pairs.
            SyntaxBoxControl1.InfoTipText = "<b>array_splice(array input, int offset [, int length [, array replacement]])</b>  Remove a portion of the array and replace it with something else.<br>" + vbCrLf + "Removes the elements designated by offset and length from the input array, and replaces them with the elements of the replacement array, if supplied.<br>" + vbCrLf + "If offset is positive, the sequence will start at that offset in the array. If offset is negative, the sequence will start that far from the end of the array.<br>" + vbCrLf + "It returns an array containing the extracted elements.<br>" + vbCrLf + "If offset is positive then the start of removed portion is at that offset from the beginning of the input array.<br>" + vbCrLf + "If offset is negative then it starts that far from the end of the input array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_sum*" Then

            ' This is a two-line text, reached for a selection such as "array_sum($prices)".
            SyntaxBoxControl1.InfoTipText = "<b>array_sum(array array)</b>  Calculate the sum of values in an array.<br>" + vbCrLf + "Returns the sum of values in an array as an integer or float."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_unique*" Then

            ' This is a two-line text, reached for a selection such as "array_unique($tags)".
            SyntaxBoxControl1.InfoTipText = "<b>array_unique(array array)</b>  Removes duplicate values from an array.<br>" + vbCrLf + "Takes input array and returns a new array without duplicate values."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_unshift*" Then

            ' This is a four-line text, reached for a selection such as "array_unshift($q, 'x')".
            SyntaxBoxControl1.InfoTipText = "<b>array_unshift(array array, mixed var [, mixed ...])</b>  Prepend one or more elements to the beginning of array.<br>" + vbCrLf + "Prepends passed elements to the front of the array...<br>" + vbCrLf + "Note that the list of elements is prepended as a whole, so that the prepended elements stay in the same order.<br>" + vbCrLf + "All numerical array keys will be modified to start counting from zero while literal keys won't be touched."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_values*" Then

            ' This is a two-line text. The lcg_value test above does not catch array_values, since
            ' the name does not contain lcg_value.
            SyntaxBoxControl1.InfoTipText = "<b>array_values(array input)</b>  Return all the values of an array.<br>" + vbCrLf + "Returns all the values from the input array and indexes numerically the array."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array_walk*" Then

            ' This is a two-line text whose second line gives the result values.
            SyntaxBoxControl1.InfoTipText = "<b>array_walk(array array, callback function [, mixed userdata])</b>  Apply a user function to every member of an array.<br>" + vbCrLf + "Returns TRUE on success or FALSE on failure."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*array*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*in_array*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*call_user_method_array*" Then

            ' This is the bare *array* test, placed after all the array_* entries. Any selection
            ' that contains array and matched none of them ends here, for example a literal
            ' "array(1, 2, 3)". in_array and call_user_method_array go on to their own tips.
            SyntaxBoxControl1.InfoTipText = "<b>array([mixed ...])</b>  Create an array.<br>" + vbCrLf + "Returns an array of the parameters. The parameters can be given an index with the => operator.<br>" + vbCrLf + "<b>Note:</b> array() is a language construct used to represent literal arrays, and not a regular function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*arsort*" Then

            ' This is a two-line text. arsort is tested before asort and the plain sort, and the
            ' name arsort does not contain asort.
            SyntaxBoxControl1.InfoTipText = "<b>arsort(array array [, int sort_flags])</b>  Sort an array in reverse order and maintain index association.<br>" + vbCrLf + "This function sorts an array such that array indices maintain their correlation with the array elements they are associated with."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*asort*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*uasort*" Then

            ' This is a two-line text whose second line matches the arsort entry's.
            SyntaxBoxControl1.InfoTipText = "<b>asort(array array [, int sort_flags])</b>  Sort an array and maintain index association.<br>" + vbCrLf + "This function sorts an array such that array indices maintain their correlation with the array elements they are associated with."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*compact*" Then

            ' This is a four-line text. It is placed above the *COM* test near the end, which
            ' compact also contains once Option Compare Text makes that test ignore case.
            SyntaxBoxControl1.InfoTipText = "<b>compact(mixed varname [, mixed ...])</b>  Create array containing variables and their values.<br>" + vbCrLf + "Takes a variable number of parameters.<br>" + vbCrLf + "Each parameter can be either a string containing the name of the variable, or an array of variable names.<br>" + vbCrLf + "The array can contain other arrays of variable names inside it; compact() handles it recursively."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*count*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_count*" Then

            ' This is a three-line text. The count(NULL) inside it is plain characters.
            SyntaxBoxControl1.InfoTipText = "<b>count(mixed var)</b>  Count elements in a variable.<br>" + vbCrLf + "Returns the number of elements in var, which is typically an array since anything else will have one element.<br>" + vbCrLf + "If var is not an array, 1 will be returned (exception: count(NULL) equals 0)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*current*" Then

            ' The description uses doubled quotation marks, which a VB string literal turns into
            ' single " characters in the tip.
            SyntaxBoxControl1.InfoTipText = "<b>current(array array)</b>  Count elements in a variable.<br>" + vbCrLf + "Every array has an internal pointer to its ""current"" element, which is initialized to the first element inserted into the array.<br>" + vbCrLf + "The current() function simply returns the array element that's currently being pointed by the internal pointer.<br>" + vbCrLf + "It does not move the pointer in any way. If the internal pointer points beyond the end of the elements list, current() returns FALSE."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*each*" Then

            ' This is a five-line text, reached for a selection such as "each($arr)".
            SyntaxBoxControl1.InfoTipText = "<b>each(array array)</b>  Return the current key and value pair from an array and advance the array cursor.<br>" + vbCrLf + "Returns the current key and value pair from the array array and advances the array cursor.<br>" + vbCrLf + "This pair is returned in a four-element array, with the keys 0, 1, key, and value.<br>" + vbCrLf + "Elements 0 and key contain the key name of the array element, and 1 and value contain the data.<br>" + vbCrLf + "If the internal pointer for the array points past the end of the array contents, each() returns FALSE."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*end*" Then

            ' This is a two-line text. The short pattern *end* matches any selection containing
            ' those three letters that no test above caught.
            SyntaxBoxControl1.InfoTipText = "<b>end(array array)</b>  Set the internal pointer of an array to its last element.<br>" + vbCrLf + "Advances array's internal pointer to the last element, and returns that element."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*extract*" Then

            ' This is a four-line text, reached for a selection such as "extract($row)".
            SyntaxBoxControl1.InfoTipText = "<b>extract(array var_array [, int extract_type [, string prefix]])</b> Import variables into the current symbol table from an array.<br>" + vbCrLf + "This function is used to import variables from an array into the current symbol table.<br>" + vbCrLf + "It takes an associative array var_array and treats keys as variable names and values as variable values.<br>" + vbCrLf + "For each key/value pair it will create a variable in the current symbol table, subject to extract_type and prefix parameters."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*in_array*" Then

            ' This is a three-line text, with the strict parameter described on the last line.
            SyntaxBoxControl1.InfoTipText = "<b>in_array(mixed needle, array haystack [, bool strict])</b> Return TRUE if a value exists in an array.<br>" + vbCrLf + "Searches haystack for needle and returns TRUE if it is found in the array, FALSE otherwise.<br>" + vbCrLf + "If the third parameter strict is set to TRUE then the in_array() function will also check the types of the needle in the haystack."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*key*" Then

            ' This is the bare *key* test, placed below array_key_exists and array_keys so that
            ' those names reach their own text first.
            SyntaxBoxControl1.InfoTipText = "<b>key(array array)</b> Fetch a key from an associative array.<br>" + vbCrLf + "Returns the index element of the current array position."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*krsort*" Then

            ' This test is above *rsort* and *sort*, both of which krsort contains.
            SyntaxBoxControl1.InfoTipText = "<b>krsort(array array [, int sort_flags])</b> Sort an array by key in reverse order.<br>" + vbCrLf + "Sorts an array by key in reverse order, maintaining key to data correlations. This is useful mainly for associative arrays."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ksort*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*uksort*" Then

            ' This is a two-line text. It sits above the generic *sort* test, which ksort also
            ' contains.
            SyntaxBoxControl1.InfoTipText = "<b>ksort(array array [, int sort_flags])</b>Sort an array by key.<br>" + vbCrLf + "Sorts an array by key, maintaining key to data correlations."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*list*" Then

            ' This is a two-line text, reached for a selection such as "list($a, $b)".
            SyntaxBoxControl1.InfoTipText = "<b>list( mixed ...)</b> Assign variables as if they were an array.<br>" + vbCrLf + "Like array(), this is not really a function, but a language construct. list() is used to assign a list of variables in one operation."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*natcasesort*" Then

            ' This is a three-line text with doubled quotes around natural order. The name does
            ' not contain asort, so the asort test above does not take it.
            SyntaxBoxControl1.InfoTipText = "<b>natcasesort(array array)</b> Sort an array using a case insensitive ""natural order"" algorithm.<br>" + vbCrLf + "This function implements a sort algorithm that orders alphanumeric strings in the way a human being would.<br>" + vbCrLf + "This is described as a ""natural ordering""."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*natsort*" Then

            ' This is a three-line text built like the natcasesort entry above, apart from the
            ' first line.
            SyntaxBoxControl1.InfoTipText = "<b>natsort(array array)</b> Sort an array using a ""natural order"" algorithm.<br>" + vbCrLf + "This function implements a sort algorithm that orders alphanumeric strings in the way a human being would.<br>" + vbCrLf + "This is described as a ""natural ordering""."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*next*" Then

            ' This is a two-line text, reached for a selection such as "next($arr)".
            SyntaxBoxControl1.InfoTipText = "<b>next(array array)</b> Advance the internal array pointer of an array.<br>" + vbCrLf + "Returns the array element in the next place that's pointed by the internal array pointer, or FALSE if there are no more elements."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*pos*" Then

            ' This is a two-line text, reached for a selection such as "pos($arr)".
            SyntaxBoxControl1.InfoTipText = "<b>pos(array array)</b> Get the current element from an array.<br>" + vbCrLf + "This is an alias for current()."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*prev*" Then

            ' This is a two-line text, reached for a selection such as "prev($arr)".
            SyntaxBoxControl1.InfoTipText = "<b>prev(array array)</b>  Rewind the internal array pointer.<br>" + vbCrLf + "Returns the array element in the previous place that's pointed by the internal array pointer, or FALSE if there are no more elements."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*range*" Then

            ' This is a two-line text, reached for a selection such as "range(1, 10)".
            SyntaxBoxControl1.InfoTipText = "<b>range(int low, int high [, int step])</b>  Create an array containing a range of elements.<br>" + vbCrLf + "Returns an array of elements from low to high, inclusive. If low > high, the sequence will be from high to low."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*reset*" Then

            ' This is a three-line text, reached for a selection such as "reset($arr)".
            SyntaxBoxControl1.InfoTipText = "<b>reset(array array)</b>  Sets the internal pointer of an array to its first element.<br>" + vbCrLf + "Rewinds array's internal pointer to the first element.<br>" + vbCrLf + "Returns the value of the first array element."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*rsort*" Then

            ' Reached by "rsort($a)". The arsort and krsort tests above take their own names
            ' first.
            SyntaxBoxControl1.InfoTipText = "<b>rsort(array array [, int sort_flags])</b>  Sort an array in reverse order.<br>" + vbCrLf + "This function sorts an array in reverse order (highest to lowest)."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*shuffle*" Then

            ' This is a two-line text, reached for a selection such as "shuffle($deck)".
            SyntaxBoxControl1.InfoTipText = "<b>shuffle(array array)</b>  Shuffles an array.<br>" + vbCrLf + "This function shuffles (randomizes the order of the elements in) an array. You must use srand() to seed this function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sizeof*" Then

            ' The bold part holds a phrase rather than a signature, and the whole text is one
            ' line.
            SyntaxBoxControl1.InfoTipText = "<b>Alias of count()</b>  This function is an alias of count()."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sort*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*uasort*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*uksort*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*usort*" Then

            ' This is the generic *sort* test, placed below every more specific sort name above
            ' it: array_multisort, arsort, asort, krsort, ksort, natcasesort, natsort and rsort.
            ' Each of those is therefore matched first. uasort, uksort and usort, tested below,
            ' are skipped here.
            SyntaxBoxControl1.InfoTipText = "<b>sort(array array [, int sort_flags])</b>  Sort an array.<br>" + vbCrLf + "This function sorts an array. Elements will be arranged from lowest to highest when this function has completed."


            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*uasort*" Then

            ' This is a three-line text about a user-defined comparison.
            SyntaxBoxControl1.InfoTipText = "<b>uasort(array array, callback cmp_function)</b>  Sort an array with a user-defined comparison function and maintain index association.<br>" + vbCrLf + "This function sorts an array such that array indices maintain their correlation with the array elements they are associated with.<br>" + vbCrLf + "This is used mainly when sorting associative arrays where the actual element order is significant. The comparison function is user-defined."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*uksort*" Then

            ' This is a three-line text following the same structure as the uasort entry.
            SyntaxBoxControl1.InfoTipText = "<b>uksort(array array, callback cmp_function)</b>  Sort an array by keys using a user-defined comparison function.<br>" + vbCrLf + "This function will sort the keys of an array using a user-supplied comparison function.<br>" + vbCrLf + "If the array you wish to sort needs to be sorted by some non-trivial criteria, you should use this function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*usort*" Then

            ' This is a three-line text whose third line begins with a space after the vbCrLf.
            SyntaxBoxControl1.InfoTipText = "<b>usort(array array, callback cmp_function)</b>  Sort an array by values using a user-defined comparison function.<br>" + vbCrLf + "This function will sort an array by its values using a user-supplied comparison function.<br>" + vbCrLf + " If the array you wish to sort needs to be sorted by some non-trivial criteria, you should use this function."

            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*aspell_check_raw*" Then

            ' This test is above *aspell_check*, so the longer name gets its own text instead of
            ' the plain check entry.
            SyntaxBoxControl1.InfoTipText = "<b>aspell_check_raw(int dictionary_link, string word)</b>  Checks a word without changing its case or trying to trim it [deprecated]<br>" + vbCrLf + "Checks the spelling of a word, without changing its case or trying to trim it in any way and returns TRUE if the spelling is correct, FALSE if not."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*aspell_check*" Then

            ' This is a two-line text, reached once the raw variant above has not matched.
            SyntaxBoxControl1.InfoTipText = "<b>aspell_check(int dictionary_link, string word)</b>  Checks a word [deprecated]<br>" + vbCrLf + "Checks the spelling of a word and returns TRUE if the spelling is correct, FALSE if not."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*aspell_new*" Then

            ' This is a two-line text, reached for a selection such as "aspell_new('en')".
            SyntaxBoxControl1.InfoTipText = "<b>aspell_new(string master [, string personal])</b>  Load a new dictionary [deprecated]<br>" + vbCrLf + "Opens up a new dictionary and returns the dictionary link identifier for use in other aspell functions. Returns FALSE on error."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*aspell_suggest*" Then

            ' This is a two-line text whose second line ends with a space before the closing
            ' quote.
            SyntaxBoxControl1.InfoTipText = "<b>aspell_suggest(int dictionary_link, string word)</b>  Suggests spellings of a word [deprecated].<br>" + vbCrLf + "Returns an array of possible spellings for the given word. "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcadd*" Then

            ' This is the first of the bc* group. None of bcadd, bccomp, bcdiv, bcmod and bcmul
            ' contains another, so their order among themselves does not matter.
            SyntaxBoxControl1.InfoTipText = "<b>bcadd(string left_operand, string right_operand [, int scale])</b>  Adds two arbitrary precision numbers.<br>" + vbCrLf + "Adds the left_operand to the right_operand and returns the sum in a string.<br>" + vbCrLf + "The optional scale parameter is used to set the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bccomp*" Then

            ' This is a five-line text. It sits above the *COM* test, which bccomp also contains
            ' under Option Compare Text.
            SyntaxBoxControl1.InfoTipText = "<b>bccomp(string left_operand, string right_operand [, int scale])</b>  Compares two arbitrary precision numbers.<br>" + vbCrLf + "Compares the left_operand to the right_operand and returns the result as an integer.<br>" + vbCrLf + "The optional scale parameter is used to set the number of digits after the decimal place which will be used in the comparison.<br>" + vbCrLf + "The return value is 0 if the two operands are equal.<br>" + vbCrLf + "If the left_operand is larger than the right_operand the return value is +1 and if the left_operand is less than the right_operand the return value is -1."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcdiv*" Then

            ' This is a three-line text, reached for a selection such as "bcdiv('10', '3', 4)".
            SyntaxBoxControl1.InfoTipText = "<b>bcdiv(string left_operand, string right_operand [, int scale])</b>  Divides two arbitrary precision numbers.<br>" + vbCrLf + "Divides the left_operand by the right_operand and returns the result.<br>" + vbCrLf + "The optional scale sets the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcmod*" Then

            ' This is a two-line text, reached for a selection such as "bcmod('10', '3')".
            SyntaxBoxControl1.InfoTipText = "<b>bcmod(string left_operand, string modulus)</b>  Gets modulus of an arbitrary precision number.<br>" + vbCrLf + "Get the modulus of the left_operand using modulus."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcmul*" Then

            ' This is a three-line text whose last line covers the optional scale.
            SyntaxBoxControl1.InfoTipText = "<b>bcmul(string left_operand, string right_operand [, int scale])</b>  Multiply two arbitrary precision number.<br>" + vbCrLf + "Multiply the left_operand by the right_operand and returns the result.<br>" + vbCrLf + "The optional scale sets the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcpow*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*bcpowmod*" Then

            ' This is a two-line text, with the optional scale covered on the second line.
            SyntaxBoxControl1.InfoTipText = "<b>bcpow(string x, int y [, int scale])</b>  Raise an arbitrary precision number to another.<br>" + vbCrLf + "Raise x to the power y. The optional scale can be used to set the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcpowmod*" Then

            ' This is a two-line text whose second line describes the modulus step.
            SyntaxBoxControl1.InfoTipText = "<b>bcpowmod(string x, string y, string modulus [, int scale])</b>  Raise an arbitrary precision number to another, reduced by a specified modulus.<br>" + vbCrLf + "Use the fast-exponentiation method to raise x to the power y with respect to the modulus modulus. The optional scale can be used to set the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcscale*" Then

            ' This is a two-line text, reached for a selection such as "bcscale(2)".
            SyntaxBoxControl1.InfoTipText = "<b>bcscale(int scale)</b>  Sets default scale parameter for all bc math functions.<br>" + vbCrLf + "This function sets the default scale parameter for all subsequent bc math functions that do not explicitly specify a scale parameter."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcsqrt*" Then

            ' From this entry on, most texts start with the return type in italics, written with
            ' <i> tags before the bold signature.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bcsqrt(string operand [, int scale])</b>  Gets the square root of an arbitrary precision number.<br>" + vbCrLf + "Return the square root of the operand. The optional scale parameter sets the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bcsub*" Then

            ' This is a three-line text with an italic return type, reached for a selection such
            ' as "bcsub('5', '2')".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bcsub(string left_operand, string right_operand [, int scale])</b>  Subtracts one arbitrary precision number from another.<br>" + vbCrLf + "Subtracts the right_operand from the left_operand and returns the result in a string.<br>" + vbCrLf + "The optional scale parameter is used to set the number of digits after the decimal place in the result."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzclose*" Then

            ' This is the first of the bz* group. Its three lines cover the return value and the
            ' need for a pointer opened by bzopen.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>bzclose(resource bz)</b>  Closes a bzip2 file pointer.<br>" + vbCrLf + "Closes the bzip2 file referenced by the pointer bz. Returns TRUE on success or FALSE on failure.<br>" + vbCrLf + "The file pointer must be valid, and must point to a file successfully opened by bzopen()."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzcompress*" Then

            ' This is a three-line text. It sits above the *COM* test, which bzcompress also
            ' contains regardless of case.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bzcompress(string source [, int blocksize [, int workfactor]])</b>  Compresses a string into bzip2 encoded data.<br>" + vbCrLf + "The optional parameter blocksize specifies the blocksize used during compression and should be a number from 1 to 9 with 9 giving the best compression, but using more resources to do so.<br>" + vbCrLf + "Blocksize defaults to 4."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzdecompress*" Then

            ' This is a three-line text. bzdecompress also contains com and is likewise tested
            ' before the *COM* entry.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bzdecompress(string source [, int small])</b>  Decompresses bzip2 encoded data.<br>" + vbCrLf + "Decompresses the source string containing bzip2 encoded data and returns it.<br>" + vbCrLf + "If the optional parameter small is TRUE, an alternative decompression algorithm will be used which uses less memory (the maximum memory requirement drops to around 2300K) but works at roughly half the speed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzerrno*" Then

            ' bzerrno, bzerror and bzerrstr share the prefix bzerr, but none contains another, so
            ' the three tests may sit in any order.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>bzerrno(resource bz)</b>  Returns a bzip2 error number.<br>" + vbCrLf + "Returns the error number of any bzip2 error returned by the file pointer bz."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzerror*" Then

            ' This is a two-line text whose italic type is array.
            SyntaxBoxControl1.InfoTipText = "<i>array</i> <b>bzerror(resource bz)</b>  Returns the bzip2 error number and error string in an array.<br>" + vbCrLf + "Returns the error number and error string, in an associative array, of any bzip2 error returned by the file pointer bz."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzerrstr*" Then

            ' This is a two-line text whose italic type is string.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bzerrstr(resource bz)</b>  Returns a bzip2 error string.<br>" + vbCrLf + "Returns the error string of any bzip2 error returned by the file pointer bz."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzflush*" Then

            ' This is a two-line text, reached for a selection such as "bzflush($bz)".
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>bzflush(resource bz)</b>  Forces a write of all buffered bzip2 data for the file pointer bz.<br>" + vbCrLf + "Returns TRUE on success or FALSE on failure."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzopen*" Then

            ' This is a three-line text. The backquote and apostrophe around r and w are ordinary
            ' characters inside the string.
            SyntaxBoxControl1.InfoTipText = "<i>resource</i> <b>bzopen(string filename, string mode)</b>  Opens a bzip2 compressed file.<br>" + vbCrLf + "Opens a bzip2 (.bz2) file for reading or writing. filename is the name of the file to open. mode is similar to the fopen() function (`r' for read, `w' for write, etc.).<br>" + vbCrLf + "If the open fails, the function returns FALSE, otherwise it returns a pointer to the newly opened file."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzread*" Then

            ' This is a four-line text, reached for a selection such as "bzread($bz, 4096)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>bzread(resource bz [, int length])</b>  Binary safe bzip2 file read.<br>" + vbCrLf + "Reads up to length bytes from the bzip2 file pointer referenced by bz.<br>" + vbCrLf + "Reading stops when length (uncompressed) bytes have been read or EOF is reached, whichever comes first.<br>" + vbCrLf + "If the optional parameter length is not specified, bzread() will read 1024 (uncompressed) bytes at a time."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bzwrite*" Then

            ' This is a three-line text about writing through the bz pointer.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>bzwrite(resource bz, string data [, int length])</b>  Binary safe bzip2 file read.<br>" + vbCrLf + "Writes the contents of the string data to the bzip2 file stream pointed to by bz <br>" + vbCrLf + "If the optional length argument is given, writing will stop after length (uncompressed) bytes have been written or the end of string is reached, whichever comes first."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)
            SyntaxBoxControl1.InfoTipPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)

            Return (True)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cal_days_in_month*" Then

            ' From this entry to the end of the chain, branches set only text, visibility, count
            ' and image. InfoTipPosition keeps its previous value and control runs past End If, so
            ' the function gives Nothing for these names, the same result as when nothing matches.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>cal_days_in_month(int calendar, int month, int year)</b>  Returns the number of days in a month for a given year and calendar.<br>" + vbCrLf + "This function will return the number of days in the month of year for the specified calendar."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cal_from_jd*" Then

            ' This is a two-line text listing the calendar constants by name.
            SyntaxBoxControl1.InfoTipText = "<i>array</i> <b>cal_from_jd(int jd, int calendar)</b>  Converts from Julian Day Count to a supported calendar.<br>" + vbCrLf + "Converts the julian day given in jd into a date of the specified calendar. Supported calendar values are CAL_GREGORIAN, CAL_JULIAN, CAL_JEWISH and CAL_FRENCH."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cal_info*" Then

            ' This is a four-line text, reached for a selection such as "cal_info(0)".
            SyntaxBoxControl1.InfoTipText = "<i>array</i> <b>cal_info([int calendar])</b>  Returns information about a particular calendar.<br>" + vbCrLf + "Returns information on the specified calendar or on all supported calendars if no calendar is specified.<br>" + vbCrLf + "Calendar information is returned as an array containing the elements calname, calsymbol, month, abbrevmonth and maxdaysinmonth.<br>" + vbCrLf + "If no calendar is specified information on all supported calendars is returned as an array."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cal_to_jd*" Then

            ' This is a two-line text. cal_to_jd and cal_from_jd do not contain each other, so
            ' their order does not matter.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>cal_to_jd(int calendar, int month, int day, int year)</b>  Converts from a supported calendar to Julian Day Count.<br>" + vbCrLf + "Calculates the julian day count for a date in the specified calendar. Supported calendars are CAL_GREGORIAN, CAL_JULIAN, CAL_JEWISH and CAL_FRENCH."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*easter_date*" Then

            ' This is a two-line text. easter_date and easter_days below share the prefix
            ' easter_da but neither contains the other.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>easter_date([int year])</b>  Gets UNIX timestamp for midnight on Easter of a given year.<br>" + vbCrLf + "Returns the UNIX timestamp corresponding to midnight on Easter of the given year."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*easter_days*" Then

            ' This is a two-line text, reached for a selection such as "easter_days(2000)".
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>easter_days([int year [, int method]])</b>  Gets number of days after March 21 on which Easter falls for a given year.<br>" + vbCrLf + "Returns the number of days after March 21 on which Easter falls for a given year. If no year is specified, the current year is assumed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*FrenchToJD*" Then

            ' The pattern is written in mixed case, but Option Compare Text makes Like ignore
            ' case, so a selection of "frenchtojd(1, 1, 1)" matches it too.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>frenchtojd(int month, int day, int year)</b>  Converts a date from the French Republican Calendar to a Julian Day Count.<br>" + vbCrLf + "Converts a date from the French Republican Calendar to a Julian Day Count. <br>" + vbCrLf + "These routines only convert dates in years 1 through 14 (Gregorian dates 22 September 1792 through 22 September 1806).<br>" + vbCrLf + "This more than covers the period when the calendar was in use."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*GregorianToJD*" Then

            ' This test also uses a mixed-case pattern that Option Compare Text lets match any
            ' casing of gregoriantojd.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>gregoriantojd(int month, int day, int year)</b>  Converts a Gregorian date to Julian Day Count.<br>" + vbCrLf + "Valid Range for Gregorian Calendar 4714 B.C. to 9999 A.D."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JDDayOfWeek*" Then

            ' This is a four-line text in which each mode value gets its own line.
            SyntaxBoxControl1.InfoTipText = "<i>mixed</i> <b>jddayofweek(int julianday, int mode)</b>  Returns the day of the week. Can return a string or an integer depending on the mode.<br>" + vbCrLf + "0 - Returns the day number as an int (0=sunday, 1=monday, etc)<br>" + vbCrLf + "1 - Returns string containing the day of week (english-gregorian)<br>" + vbCrLf + "2 - Returns a string containing the abbreviated day of week (english-gregorian)."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JDMonthName*" Then

            ' This is a two-line text with an italic mode word in its second line.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>jddayofweek(int julianday, int mode)</b>  Returns a string containing a month name.<br>" + vbCrLf + "<i>mode</i> tells this function which calendar to convert the Julian Day Count to, and what type of month names are to be returned."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JDToFrench*" Then

            ' This is a single-line text. The pattern JDToFrench does not contain FrenchToJD, so
            ' the two French tests do not interfere.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>jdtofrench(int juliandaycount)</b>  Converts a Julian Day Count to the French Republican Calendar."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JDToGregorian*" Then

            ' This is a two-line text whose format string is written with doubled quotes.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>jdtogregorian(int julianday)</b>  Converts Julian Day Count to Gregorian date.<br>" + vbCrLf + "Converts Julian Day Count to a string containing the Gregorian date in the format of ""month/day/year""."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*jdtojewish*" Then

            ' The pattern is written in lower case among mixed-case neighbours; under Option
            ' Compare Text both forms behave alike.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>jdtojewish(int juliandaycount [, bool hebrew [, int fl]])</b>  Converts a Julian Day Count the the Jewish Calendar.<br>" + vbCrLf + "The optional hebrew and fl parameters became available in PHP 5.0.0<br>" + vbCrLf + "If the the hebrew parameter is set to TRUE, the fl parameter is used for hebrew, string based, output format.<br>" + vbCrLf + "The available formats are: CAL_JEWISH_ADD_ALAFIM_GERESH, CAL_JEWISH_ADD_ALAFIM, CAL_JEWISH_ADD_GERESHAYIM."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JDToJulian*" Then

            ' This is a two-line text whose date format is written with doubled quotes.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>jdtojulian(int julianday)</b>  Converts a Julian Day Count to a Julian Calendar Date.<br>" + vbCrLf + "Converts Julian Day Count to a string containing the Julian Calendar Date in the format of ""month/day/year"""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*jdtounix*" Then

            ' This is a four-line text. The numeric bounds in it are message text only.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>jdtounix(int jday)</b>  Converts Julian Day to UNIX timestamp.<br>" + vbCrLf + "This function will return a UNIX timestamp corresponding to the Julian Day given in jday or FALSE if jday is not inside the UNIX epoch<br>" + vbCrLf + "(Gregorian years between 1970 and 2037 or 2440588 <= jday <= 2465342 ).<br>" + vbCrLf + "The time returned is localtime (and not GMT)."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JewishToJD*" Then

            ' This is a four-line text, reached for a selection such as "jewishtojd(1, 1, 5760)".
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>jewishtojd(int month, int day, int year)</b>  Converts a date in the Jewish Calendar to Julian Day Count.<br>" + vbCrLf + "Although this function can handle dates all the way back to the year 1 (3761 B.C.), such use may not be meaningful.<br>" + vbCrLf + "The Jewish calendar has been in use for several thousand years, but in the early days there was no formula to determine the start of a month.<br>" + vbCrLf + "A new month was started when the new moon was first observed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*JulianToJD*" Then

            ' This is a two-line text, reached for a selection such as "juliantojd(1, 1, 1)".
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>juliantojd(int month, int day, int year)</b>  Converts a Julian Calendar date to Julian Day Count.<br>" + vbCrLf + "Valid Range for Julian Calendar 4713 B.C. to 9999 A.D."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*unixtojd*" Then

            ' This is a two-line text, reached for a selection such as "unixtojd()".
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>unixtojd([int timestamp])</b>  Convert UNIX timestamp to Julian Day.<br>" + vbCrLf + "Return the Julian Day for a UNIX timestamp (seconds since 1.1.1970), or for the current day if no timestamp is given."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_add*" Then

            ' This is the first of the ccvs_* group. No two of its names contain one another, so
            ' their order among themselves does not matter.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_add(string session, string invoice, string argtype, string argval)</b>  Adds data to a transaction.<br>" + vbCrLf + ""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_auth*" Then

            ' This is a one-sentence text with an italic return type.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_auth(string session, string invoice)</b>  Performs credit authorization test on a transaction.<br>" + vbCrLf + ""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_command*" Then

            ' The bold signature is followed directly by a break, with the description on the next
            ' line. ccvs_command is tested above the *COM* entry, whose letters it contains.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_command(string session, string type, string argval)</b><br>" + vbCrLf + "Performs a command which is peculiar to a single protocol, and thus is not available in the general CCVS API."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_count*" Then

            ' This is a two-line text whose italic return type is int.
            SyntaxBoxControl1.InfoTipText = "<i>int</i> <b>ccvs_count(string session, string type)</b><br>" + vbCrLf + "Find out how many transactions of a given type are stored in the system."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_delete*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_delete($s, $inv)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_delete(string session, string invoice)</b><br>" + vbCrLf + "Deletes a transaction."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_done*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_done($s)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_done(string sess)</b><br>" + vbCrLf + "Terminates CCVS engine and do cleanup work."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_init*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_init($name)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_init(string name)</b><br>" + vbCrLf + "Initializes CCVS for use."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_lookup*" Then

            ' This is a two-line text with three parameters in its signature.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_lookup(string session, string invoice, int inum)</b><br>" + vbCrLf + "Looks up an item of a particular type in the database #."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_new*" Then

            ' This is a two-line text. The aspell_new test above does not catch ccvs_new, since
            ' neither name contains the other.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_new(string session, string invoice)</b><br>" + vbCrLf + "Creates a new, blank transaction."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_report*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_report($s, $type)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_report(string session, string type)</b><br>" + vbCrLf + "Return the status of the background communication process."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_return*" Then

            ' This is a two-line text. ccvs_return and ccvs_reverse share the prefix ccvs_re but
            ' neither contains the other.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_return(string session, string invoice)</b><br>" + vbCrLf + "Transfers funds from the merchant to the credit card holder."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_reverse*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_reverse($s, $inv)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_reverse(string session, string invoice)</b><br>" + vbCrLf + "Performs a full reversal on an already-processed authorization."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_sale*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_sale($s, $inv)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_sale(string session, string invoice)</b><br>" + vbCrLf + "Transfers funds from the credit card holder to the merchant."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_status*" Then

            ' This is a two-line text, reached for a selection such as "ccvs_status($s, $inv)".
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_status(string session, string invoice)</b><br>" + vbCrLf + "Checks the status of an invoice."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ccvs_textvalue*" Then

            ' This is a two-line text. The lcg_value test far above does not catch ccvs_textvalue,
            ' whose letters differ.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>ccvs_textvalue(string session)</b><br>" + vbCrLf + "Gets the text return value for previous function call."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*COM*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString Like "*com_*" Then

            ' This is the generic *COM* test. Under Option Compare Text it matches com, Com or COM
            ' anywhere in the selection, for example "$obj = new COM($name)". The com_ functions
            ' below are skipped here.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>COM::COM(string module_name [, string server_name [, int codepage]])</b><br>" + vbCrLf + "The COM class provides a framework to integrate (D)COM components into your php scripts."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_addref*" Then

            ' The signature shows void for both the return type and the parameters, written in <i>
            ' and <b> tags.
            SyntaxBoxControl1.InfoTipText = "<i>void</i> <b>com_addref(void)</b><br>" + vbCrLf + "Increases the components reference counter."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_get*" Then

            ' This is a two-line text. The com_propget entry further down also names com_get in
            ' its own text.
            SyntaxBoxControl1.InfoTipText = "<i>mixed</i> <b>com_get(resource com_object, string property)</b>  Gets the value of a COM Component's property.<br>" + vbCrLf + "Returns the value of the property of the COM component referenced by com_object. Returns FALSE on error."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_invoke*" Then

            ' This is a two-line text whose signature lists variable function parameters.
            SyntaxBoxControl1.InfoTipText = "<i>mixed</i> <b>com_invoke(resource com_object, string function_name [, mixed function parameters, ...])</b>  Calls a COM component's method.<br>" + vbCrLf + "Invokes a method of the COM component referenced by com_object. Returns FALSE on error, returns the function_name's return value on success."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_isenum*" Then

            ' This is a single-line text with an italic void return type.
            SyntaxBoxControl1.InfoTipText = "<i>void</i> <b>com_isenum(object com_module)</b>  Grabs an IEnumVariant."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_load_typelib*" Then

            ' This test sits above the *com_load* test, whose name com_load_typelib contains.
            SyntaxBoxControl1.InfoTipText = "<i>void</i> <b>com_load_typelib(string typelib_name [, int case_insensitive])</b>  Loads a Typelib."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_load*" Then

            ' This is a three-line text whose last line lists code page constant names.
            SyntaxBoxControl1.InfoTipText = "<i>string</i> <b>com_load(string module_name [, string server_name [, int codepage]])</b> Creates a new reference to a COM component.<br>" + vbCrLf + "Creates a new COM component and returns a reference to it. Returns FALSE on failure.<br>" + vbCrLf + "Possible values for codepage are: CP_ACP, CP_MACCP, CP_OEMCP, CP_SYMBOL, CP_THREAD_ACP, CP_UTF7, and CP_UTF8."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_propget*" Then

            ' The bold part holds only the name and an alias note, with no parameter list.
            SyntaxBoxControl1.InfoTipText = "<b>com_propget</b> -- Alias of com_get()<br>" + vbCrLf + "This function is an alias for com_get()."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_propput*" Then

            ' This is a two-line alias text. The com_propset entry below has the same text apart
            ' from the name.
            SyntaxBoxControl1.InfoTipText = "<b>com_propput</b> -- Alias of com_set()<br>" + vbCrLf + "This function is an alias for com_set()."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_propset*" Then

            ' This is a two-line alias text identical to com_propput's apart from the bold name.
            SyntaxBoxControl1.InfoTipText = "<b>com_propset</b> -- Alias of com_set()<br>" + vbCrLf + "This function is an alias for com_set()."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_release*" Then

            ' This is a single-line text with an italic void return type.
            SyntaxBoxControl1.InfoTipText = "<i>void</i> <b>com_release(void)</b>  Decreases the components reference counter."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*com_set*" Then

            ' This is a three-line text whose last line covers the result on success and on error.
            SyntaxBoxControl1.InfoTipText = "<i>void</i> <b>com_set(resource com_object, string property, mixed value)</b>  Assigns a value to a COM component's property.<br>" + vbCrLf + "Sets the value of the property of the COM component referenced by com_object.<br>" + vbCrLf + "Returns the newly set value if succeeded, FALSE on error."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*call_user_method_array*" Then

            ' This is the last test in the chain. End If follows with no Else, so a selection that
            ' matched nothing above leaves every InfoTip property as it was.
            SyntaxBoxControl1.InfoTipText = "<i>mixed</i> <b>call_user_method_array(string method_name, object obj [, array paramarr])</b>  Calls a user method given with an array of parameters [deprecated].<br>" + vbCrLf + "Calls the method referred by method_name from the user defined obj object, using the parameters in paramarr."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(8)

        End If

    End Function
#End Region


End Class
