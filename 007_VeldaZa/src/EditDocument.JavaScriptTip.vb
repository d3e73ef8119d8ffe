Option Compare Text

Imports mshtml
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Windows.Forms.Design

Imports Syncfusion.Tools.Windows
Imports Syncfusion.Shared
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Tools
Imports Keyoti.RapidSpell


Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a short tip for the JavaScript name found in the editor's current selection. The
    ''' selected text is tried against a fixed list of Like patterns, top to bottom, and only the
    ''' first pattern that matches sets the tip; no later pattern is tested after that. The file
    ''' uses Option Compare Text, so every Like test here ignores case. The function never assigns a
    ''' return value, so a caller always gets Nothing back.
    ''' </summary>
    Public Function JavaScriptTip()
        ' The whole selection is searched, not just one word, because each pattern has an asterisk
        ' on both sides: the name may appear anywhere in the selected text. For the selection
        ' "x.bold() + y.big()", the tests run through abs, acos, anchor, Array, asin, atan and
        ' big, and stop at big, even though bold comes first in the text. List order, not position
        ' in the text, decides which tip is shown.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*abs*" Then
            ' Worked case: the selection "Math.abs(-5)" satisfies "*abs*" on the very first test,
            ' so this text is used, even though "Math" also appears in the selection. In every
            ' branch, the part between <b> and </b> is the call form and the rest is the plain
            ' description that follows it.
            SyntaxBoxControl1.InfoTipText = "<b>Math.abs(number)</b>   number argument is numeric expression for which the absolute value is sought, determines the absolute value of its numeric argument"
            ' Every branch sets the same four properties after the text: visible, a count of 1,
            ' image 16 of ImageListAuto, and a position at the caret. A tip therefore looks and
            ' sits the same whatever name matched, and a change to one of these values must be
            ' repeated in every branch to stay uniform.
            SyntaxBoxControl1.InfoTipVisible = True
            ' Each branch supplies exactly one description string, which is why the count is fixed
            ' at 1 here and in all later branches.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch uses the same index into ImageListAuto, so all JavaScript tips share
            ' one icon. The image list must hold more than 16 images for this lookup to succeed;
            ' an index beyond the list's range makes the ImageList collection throw.
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            ' A new TextPoint is built from the caret's current X and Y each time, so the tip is
            ' anchored wherever the caret is when this runs. That place can differ from the start
            ' of the selection that chose the text.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*acos*" Then
            ' acos is tested before cos, so "Math.acos(x)" stops here and never reaches the
            ' "*cos*" test further down. The same longer-name-first order is kept for asin before
            ' sin, atan before tan, blink before link and getMinutes before min. Moving one of
            ' these shorter patterns above its longer form would hide the longer tip.
            SyntaxBoxControl1.InfoTipText = "<b>Math.acos(number)</b>  number argument is numeric expression for which the arccosine is sought, computes the arccosine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*anchor*" Then
            ' A selection such as "s.anchor(name)" fails abs and acos and is caught by this third
            ' test. Nothing earlier in the list contains "anchor".
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.anchor(anchorstring)</b>  anchorstringargument is text you want to be placed in the NAME attribute of an HTML anchor, places an HTML anchor tag with NAME attribute around specified text in the object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Array*" Then
            ' Because case is ignored, "*Array*" also matches "array" or "ARRAY" in the selection.
            ' Sitting fourth in the list, it wins over most other names in the same selection. For
            ' example, "new Array(3).reverse()" shows this tip rather than the reverse tip.
            SyntaxBoxControl1.InfoTipText = "<b>new Array(element0, element1, ...)</b>  provides support for creation of arrays of any data type"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*asin*" Then
            ' "Math.asin(0.5)" fails abs, acos, anchor and Array and stops here. The "*sin*"
            ' branch lower down is left for selections that contain sin without the leading a.
            SyntaxBoxControl1.InfoTipText = "<b>Math.asin(number)</b>  number argument is numeric expression for which the arcsine is sought, computes the arcsine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*atan*" Then
            ' "Math.atan(1)" is claimed here, before the "*tan*" test near the end of the list. A
            ' selection like "tan(x)" passes this test and goes on down to that later branch.
            SyntaxBoxControl1.InfoTipText = "<b>Math.atan(number)</b>  number argument is numeric expression for which the arctangent is sought, computes the arctangent of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*big*" Then
            ' The branches for big, blink, bold, fixed, italics, small, strike, sub and sup all
            ' share one sentence form: the call form, then the HTML tag the String method places
            ' around its text. The tag names inside these strings are part of the wording shown to
            ' the user.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.big()</b>  places HTML <BIG> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*blink*" Then
            ' blink is tested well before link, so "s.blink()" is caught here and never shows the
            ' link tip, even though "link" is inside "blink".
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.blink()</b>  places HTML <blink> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*bold*" Then
            ' "s.bold()" contains neither big nor blink, so it falls past both of the tests above
            ' it and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.bold()</b>  places HTML <b> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ceil*" Then
            ' "Math.ceil(x)" reaches this test because none of the earlier patterns occur in it.
            ' The general Math branch further down is never tried for it.
            SyntaxBoxControl1.InfoTipText = "<b>Math.ceil(number)</b>  number argument is numeric expression, determines the smallest integer greater than or equal to its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*charAt*" Then
            ' Since matching ignores case, a selection written "CHARAT" or "charat" selects this
            ' tip just as "charAt" does.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.charAt(index)</b>  index argument is the zero-based index of the desired character, retrieves the character at the index specified"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cos*" Then
            ' This branch is reached by text such as "cos(x)". "Math.acos(x)" never gets here,
            ' because the acos branch above has already claimed it.
            SyntaxBoxControl1.InfoTipText = "<b>Math.cos(number)</b>  number argument is numeric expression for which the cosine is sought, computes the cosine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Date*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*getDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*setDate*") Then
            ' The Date object's tip shows for a selection like "new Date()", since no earlier
            ' pattern appears in that text.
            SyntaxBoxControl1.InfoTipText = "<b>var newDateObj = new Date()</b>  enables basic storage and retrieval of dates and times"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*escape*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*unescape*") Then
            ' "escape(s)" contains none of the fourteen patterns tested before this one, so it
            ' stops here.
            SyntaxBoxControl1.InfoTipText = "<b>escape(charstring)</b>  charstring argument is a String object to be encoded, encodes String objects so they can be read by all computers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*eval*" Then
            ' The tip text shows the call form with its single codestring argument, followed by
            ' what the call does.
            SyntaxBoxControl1.InfoTipText = "<b>eval(codestring)</b>  codestring argument is String object that contains valid JScript code, evaluates the JScript code"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*exp*" Then
            ' "Math.exp(1)" stops here rather than at the general Math branch, because "*exp*" is
            ' tested much earlier than "*Math*". A method tip wins over the Math tip whenever the
            ' method's pattern sits higher in the list.
            SyntaxBoxControl1.InfoTipText = "<b>Math.exp(number)</b>  number argument is numeric expression representing the power of e, computes e to the power of the supplied numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*fixed*" Then
            ' "s.fixed()" fails every pattern above, including "*exp*", and is caught here.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fixed()</b>  places HTML <tt> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*floor*" Then
            ' Like exp, floor sits above the Math branch, so "Math.floor(x)" shows this method's
            ' tip and not the Math object's tip.
            SyntaxBoxControl1.InfoTipText = "<b>Math.floor(number)</b>  number argument is numeric expression, computes the greatest integer less than or equal to its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*fontcolor*" Then
            ' fontcolor and fontsize share the prefix "font", but neither name contains the other,
            ' so the order of these two tests only matters when both appear. For
            ' "s.fontsize(3).fontcolor(c)" this branch wins because it is tested first.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fontcolor(colorval)</b>  colorval argument is string containing a color value,  places an HTML <FONT> tag with the COLOR attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*fontsize*" Then
            ' "s.fontsize(3)" alone fails the fontcolor test above and is caught here.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fontsize(intSize)</b>  intSize argument is integer value that determines the size of the text,  places an HTML <FONT> tag with the SIZE attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObjName.getDate()</b>  return value is an integer between 1 and 31 that represents the date stored in the Date object, returns the day of month as stored in a Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getDay*" Then
            ' Worked case: "d.getDay()" contains neither "date" nor "getDate", so it passes both
            ' of those tests and stops at this pattern.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.getDay()</b>  integer returned from the getDay method is integer between 0 and 6 representing the day of the week, retrieves day of the week represented by the date stored in a Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getHours*" Then
            ' "d.getHours()" meets no earlier pattern and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getHours()</b>  retrieves the number of hours that have elapsed since midnight, getHours method returns an integer between 0 and 23 indicating the number of hours since midnight"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getMinutes*" Then
            ' getMinutes is tested before the bare "*min*" pattern further down. That order means
            ' "d.getMinutes()" gets this tip rather than the tip for Math.min.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getMinutes()</b>  retrieves the minutes value stored in a Date object, getMinutes method returns an integer between 0 and 59 equal to the minutes value stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getMonth*" Then
            ' "d.getMonth()" passes every test above it and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getMonth()</b>  retrieves the month value of the Date object, getMonth method returns an integer between 0 and 11 indicating the month stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getSeconds*" Then
            ' The sentence ends with a trailing space inside the literal, which becomes part of
            ' the tip text.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getSeconds()</b>  retrieves the number of seconds stored in a Date object, getSeconds method returns an integer between 0 and 59 "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getTime*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*getTimezoneOffset*") Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getTime()</b>  retrieves the time stored in a Date object, getTime method returns integer value representing number of milliseconds between midnight, January 1, 19160 and time stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getTimezoneOffset*" Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getTimezoneOffset()</b>  determines the difference in minutes between time on host computer and Greenwich Mean Time(GMT)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*getYear*" Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getYear()</b>  retrieves the year stored in the specified Date object, year is an integer value and is returned as the difference between the stored year and 1900"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*indexOf*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*lastIndexOf*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.indexOf(substring, startindex)</b>  finds first occurrence a substring within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*isNaN*" Then
            ' Case is ignored, so "isnan(v)" or "ISNAN(v)" in the selection also brings up this
            ' tip.
            SyntaxBoxControl1.InfoTipText = "<b>isNaN(numvalue)</b>  numvalue argument is the value to be tested against NaN, determines whether a value is the reserved value NaN (not a number)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*italics*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.italics()</b>  places HTML <i> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*join*" Then
            ' This tip is reached by a selection such as "arr.join(sep)", which contains no
            ' earlier pattern.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.join(separator)</b>  separator argument is String object that is used to separate one element of an array from the next in resulting String object, converts all elements of an array into a String object and joins them"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*lastIndexOf*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.lastIndexOf(substring, startindex)</b>  finds the last occurrence of a substring within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*length*" Then
            ' One string covers both array length and string length, because a plain substring
            ' test cannot tell which kind of object the selected "length" belongs to.
            SyntaxBoxControl1.InfoTipText = "<b>numVar = arrayObj.length;</b>  specifies integer value one higher than the highest element defined in an array or strVariable.length, length property contains an integer that indicates the number of characters in the String object, contains the length of a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*link*" Then
            ' This branch is reached by "s.link(url)". Any selection containing "blink" was taken
            ' by the blink branch much higher up.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.link(linkstring)</b>  linkstring argument is text that is to be placed in HREF attribute of the HTML anchor, places an HTML Anchor tag with an HREF attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*log*" Then
            ' "Math.log(x)" stops here, just before the Math test, so the log tip wins over the
            ' general Math tip.
            SyntaxBoxControl1.InfoTipText = "<b>Math.log(number)</b>  number argument is numeric expression for which the natural logarithm is desired, computes the natural logarithm of a numeric expression"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Math*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*max*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*min*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*pow*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*random*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*round*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*sin*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*sqrt*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*tan*") Then
            ' The general Math tip appears only when the selection contains "Math", none of the
            ' names tested above, and none of the Math methods tested below (max, min, pow, random,
            ' round, sin, sqrt, tan). For example, "Math.PI" reaches here because it contains none
            ' of those names.
            SyntaxBoxControl1.InfoTipText = "<b>Math[.{property | method}]</b>  built-in object that provides basic mathematics functionality and constants"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*max*" Then
            SyntaxBoxControl1.InfoTipText = "<b>retVal = Math.max(number1, number2)</b>  returns the greater of two numeric expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*min*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*setMinutes*") Then
            SyntaxBoxControl1.InfoTipText = "<b>retVal = Math.min(number1, number2)</b>  returns the lesser of two supplied numbers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*parse*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*parseFloat*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*parseInt*") Then
            ' Each doubled quotation mark inside the VB literal stands for one quotation mark in
            ' the text. The tip therefore shows the sample date string wrapped in quotes.
            SyntaxBoxControl1.InfoTipText = "<b>Date.parse(datestring)</b>  datestring argument is string containing a date in a format such as ""Feb 1, 2003 06:35:00"""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*parseFloat*" Then
            SyntaxBoxControl1.InfoTipText = "<b>parseFloat(numstring)</b>  numstring argument is String object that contains a floating point number, converts String objects into floating point numbers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*parseInt*" Then
            SyntaxBoxControl1.InfoTipText = "<b>parseInt(numstring)</b>  numstring argument is String object that contains an integer, converts String objects into integers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*pow*" Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.pow(base, exponent)</b>  returns the value of a base expression taken to a specified power"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*random*" Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.random()</b>  returns a pseudo-random number between 0 and 1"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*reverse*" Then
            ' Worked case: "list.reverse()" fails every earlier pattern, including eval, exp, log
            ' and random, and stops at this one.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.reverse()</b>  reverses the elements of an Array object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*round*" Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.round(number)</b>  number argument is value to be rounded to nearest integer, rounds a supplied numeric expression to the nearest integer"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setDate(numDate)</b>  numDate argument is numeric value equal to the numeric date, sets the numeric date of the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setHours*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setHours(numHours)</b>  numHours argument is numeric value equal to the hours value, modifies the hours stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setMinutes*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setMinutes(numMinutes)</b>  numMinutes argument is a numeric value equal to the minutes value, modifies the minutes stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setMonth*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setMonth(numMonth)</b>  numMonth argument is numeric value equal to the month value, modifies the month stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setSeconds*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setSeconds(numSeconds)</b>  numSeconds argument is numeric value equal to the desired seconds value, modifies the seconds value stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setTime*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setTime(milliseconds)</b>  milliseconds argument is an integer value representing the number of elapsed milliseconds since midnight, Jan 1, 19160(GMT), sets the date and time value directly in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*setYear*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setYear(numYear)</b>  numYear argument is numeric value equal to the year minus 1900, sets the year value in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sin*" Then
            ' This branch is reached by text such as "sin(x)", which contains sin but not asin or
            ' any other name tested earlier.
            SyntaxBoxControl1.InfoTipText = "<b>Math.sin(number)</b>  number argument is numeric expression for which the sine is sought, returns the sine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*small*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.small()</b>  places HTML <small> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sort*" Then
            ' "arr.sort(f)" reaches this test because no earlier pattern occurs in it.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.sort(sortfunction)</b>  sort function argument is name of function used to determine the order of elements, sorts the elements of an Array object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sqrt*" Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.sqrt(number)</b>  number argument is numeric expression, returns the square root of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*strike*" Then
            ' "s.strike()" is caught here. Nothing above it in the list is a substring of
            ' "strike".
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.strike()</b>  places HTML <strike> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sub*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*substring*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.sub()</b>  places HTML <sub> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*substring*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.substring(start, end)</b>  retrieves the substring at the specified location within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*sup*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.sup()</b>  places HTML <sup> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*tan*" Then
            ' This is the shorter partner of atan. It is reached by "tan(x)", while "Math.atan(1)"
            ' was already handled near the top of the list.
            SyntaxBoxControl1.InfoTipText = "<b>Math.tan(number)</b>  number argument is numeric expression for which the tangent is sought, computes the tangent of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*toGMTString*" Then
            ' The doubled quotes are VB escapes again, the same as in the Date.parse branch, so
            ' the sample GMT string is shown in quotation marks.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.toGMTString()</b>  converts the date to a string using GMT convention, toGMTString method returns a string object that contains the date format as follows:""05 Jan 1996 00:00:00 GMT"""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*toLocaleString*" Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.toLocaleString()</b>  converts the date to string using the current locale, toLocaleString method returns a string object that contains the date written in the current locale's default format"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*toLowerCase*" Then
            ' Matching ignores case, so "TOLOWERCASE" in the selection brings up this tip as well.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.toLowerCase()</b>  places the text in String object in lowercase characters"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*toUpperCase*" Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.toUpperCase()</b>  places the text in a String object in uppercase characters"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*unescape*" Then
            SyntaxBoxControl1.InfoTipText = "<b>unescape(charstring)</b>  charstring argument is String object to be decoded, decodes String objects encoded with the escape function"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*UTC*" Then
            ' This is the last test. The If has no Else, so when no pattern matches, including an
            ' empty selection, the method changes none of the tip's text, visibility, count, image
            ' or position. The control keeps whatever tip state it had before.
            SyntaxBoxControl1.InfoTipText = "<b>Date.UTC(year, month, day, hours, minutes, seconds)</b>  computes the number of milliseconds between midnight, Jan 1, 19160 UTC or GMT and the supplied date"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(16)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If
    End Function

End Class
