Option Compare Text

Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.ServiceProcess
Imports SortXNET
Imports Compona.SyntaxBox
Imports Compona.CommonControls
Imports System.Data.SqlClient
Imports Comzept.Genesis.NetRix.UI

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " RudeCoides DictionaryStuffs "

    ''' <summary>
    ''' Picks a help tip for the editor's current selection and shows it at the caret. The selected
    ''' text is tested against a fixed chain of wildcard patterns of the form *key*, so a selection
    ''' that merely contains a key matches. The first matching branch wins and no later pattern is
    ''' tested. Every branch writes the same five tip properties on SyntaxBoxControl1: text,
    ''' visibility, count, image and position. When nothing matches, including an empty selection,
    ''' no property is touched and any earlier tip settings stay; the function assigns no return
    ''' value, so callers receive Nothing.
    ''' </summary>
    Function JScriptTip()

        ' Option Compare Text at the top of the file makes every Like test here case-insensitive,
        ' so a selection of ABS or Abs matches *abs* just as abs does. The asterisks on both sides
        ' match any run of characters, including none. The bare selection abs matches, and so does
        ' Math.abs(-4), because abs appears somewhere inside it. This same containment rule, not
        ' equality, decides every branch below.
        If (SyntaxBoxControl1.Selection.Text.ToString() Like "*abs*") Then
            ' The <b> pair marks the call syntax, and the three-space middle literal separates it
            ' from the description. Later branches put one trailing space inside the bold part and
            ' then add a single-space literal, which gives a two-space gap instead.
            SyntaxBoxControl1.InfoTipText = "<b>Math.abs(number)</b>" + "   " + "number argument is numeric expression for which the absolute value is sought, determines the absolute value of its numeric argument"
            ' Every branch switches visibility on, and no path through this function sets it back
            ' to False. A selection that matches nothing leaves the tip in whatever state it was
            ' already in.
            SyntaxBoxControl1.InfoTipVisible = True
            ' Each branch sets the count to 1, in step with the single text string it supplies.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch takes the image from the same slot of ImageListAuto, so all tips show
            ' the same icon. The list must hold at least eight images, because the Windows Forms
            ' image collection throws for an index past its end.
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            ' The tip is anchored at the X and Y of the caret position as read at this moment, not
            ' at the start of the selection. When the caret sits at the selection's end, the tip
            ' appears there.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*acos*") Then
            'http://www.w3schools.com/jsref/jsref_acos.asp

            SyntaxBoxControl1.InfoTipText = "<b>Math.acos(number)</b> " + " " + "number argument is numeric expression for which the arccosine is sought, computes the arccosine of its numeric argument"
            ' The acos test comes before the cos test further down, so a selection of acos gets
            ' this arccosine tip. If cos were tested first, acos would match it too, because acos
            ' contains cos. Key order in this chain decides which tip a selection containing
            ' several keys receives.
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            ' Every branch repeats these same four property writes unchanged. A change to
            ' placement, icon or count must therefore be made in each branch, or tips will differ
            ' by key.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*anchor*") Then
            'http://www.w3schools.com/jsref/jsref_anchor.asp

            SyntaxBoxControl1.InfoTipText = "<b>strVariable.anchor(anchorstring)</b> " + " " + "anchorstringargument is text you want to be placed in the NAME attribute of an HTML anchor, places an HTML anchor tag with NAME attribute around specified text in the object"
            ' A selection such as name.anchor('top') reaches this branch only because it contains
            ' neither abs nor acos, the two keys tested above it.
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*Array*") Then
            ' Because comparison ignores case, *Array* also matches a lowercase array or a name
            ' such as myArray. The tip always shows the constructor form with its element list.
            SyntaxBoxControl1.InfoTipText = "<b>new Array(element0, element1, ...)</b> " + " " + "provides support for creation of arrays of any data type"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*asin*") Then
            ' asin is tested ahead of sin, which comes far below. A selected Math.asin therefore
            ' shows the arcsine tip and never reaches the sine branch, even though it contains
            ' sin.
            SyntaxBoxControl1.InfoTipText = "<b>Math.asin(number)</b> " + " " + "number argument is numeric expression for which the arcsine is sought, computes the arcsine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*atan*") Then
            ' atan likewise comes before tan. The selection atan contains tan, but the chain stops
            ' at this earlier branch, so tan's branch only sees selections without atan.
            SyntaxBoxControl1.InfoTipText = "<b>Math.atan(number)</b> " + " " + "number argument is numeric expression for which the arctangent is sought, computes the arctangent of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*big*") Then
            ' The description names an HTML tag in angle brackets. The string is handed to the tip
            ' exactly as written, so these brackets travel alongside the <b> markup that wraps the
            ' syntax.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.big()</b> " + " " + "places HTML <BIG> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*blink*") Then
            ' blink is tested here, well before link. Selecting blink therefore shows this tip
            ' even though the word also contains link.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.blink()</b> " + " " + "places HTML <blink> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*bold*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.bold()</b> " + " " + "places HTML <b> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*ceil*") Then
            ' ceil is reached only when the selection holds none of abs, acos, anchor, array,
            ' asin, atan, big, blink or bold. Math.ceil(1.2) qualifies, for example.
            SyntaxBoxControl1.InfoTipText = "<b>Math.ceil(number)</b> " + " " + "number argument is numeric expression, determines the smallest integer greater than or equal to its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*charAt*") Then
            ' The pattern spells charAt with a capital A, but under text comparison a selection of
            ' charat or CHARAT matches it equally.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.charAt(index)</b> " + " " + "index argument is the zero-based index of the desired character, retrieves the character at the index specified"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*cos*") Then
            ' cos follows acos in the chain, so this branch handles selections that contain cos
            ' but none of the earlier keys. Math.cos(0) is such a selection.
            SyntaxBoxControl1.InfoTipText = "<b>Math.cos(number)</b> " + " " + "number argument is numeric expression for which the cosine is sought, computes the cosine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*Date*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString() Like "*getDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString() Like "*setDate*")) Then
            ' This pattern matches any selection that contains date in any letter case, such as
            ' new Date() or a word like update. Each of these, unless it holds getDate or setDate,
            ' gets this constructor tip.
            SyntaxBoxControl1.InfoTipText = "<b>var newDateObj = new Date()</b> " + " " + "enables basic storage and retrieval of dates and times"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*escape*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString() Like "*unescape*") Then
            ' The selection escape(str) lands here. The argument name charstring appears both in
            ' the bold syntax and at the start of the description, so the two parts name the
            ' argument the same way.
            SyntaxBoxControl1.InfoTipText = "<b>escape(charstring)</b> " + " " + "charstring argument is a String object to be encoded, encodes String objects so they can be read by all computers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*eval*") Then
            ' Only the tip is set here. The selected text is read for the Like test and is not
            ' evaluated or otherwise run by this branch.
            SyntaxBoxControl1.InfoTipText = "<b>eval(codestring)</b> " + " " + "codestring argument is String object that contains valid JScript code, evaluates the JScript code"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*exp*") Then
            ' A selection like Math.exp(2) reaches this branch, since Math is tested much later.
            ' By the description, Math.exp(1) gives e itself.
            SyntaxBoxControl1.InfoTipText = "<b>Math.exp(number)</b> " + " " + "number argument is numeric expression representing the power of e, computes e to the power of the supplied numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*fixed*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fixed()</b> " + " " + "places HTML <tt> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*floor*") Then
            ' Math.floor(2.7) contains floor and none of the earlier keys, so it shows this tip.
            ' By the rule the description states, that call gives 2.
            SyntaxBoxControl1.InfoTipText = "<b>Math.floor(number)</b> " + " " + "number argument is numeric expression, computes the greatest integer less than or equal to its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*fontcolor*") Then
            ' The description is built from two literals joined by a single-space literal. The
            ' first ends in a comma and a space, so the displayed text has two spaces after that
            ' comma.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fontcolor(colorval)</b> " + " " + "colorval argument is string containing a color value, " + " " + "places an HTML <FONT> tag with the COLOR attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*fontsize*") Then
            ' fontsize and fontcolor share the prefix font, but neither contains the other. Each
            ' selection reaches its own branch whichever order the two tests are in.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.fontsize(intSize)</b> " + " " + "intSize argument is integer value that determines the size of the text, " + " " + "places an HTML <FONT> tag with the SIZE attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getDate*") Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObjName.getDate()</b> " + " " + "return value is an integer between 1 and 31 that represents the date stored in the Date object, returns the day of month as stored in a Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getDay*") Then
            ' A selection of just getDay reaches this branch. A wider selection that also takes in
            ' text containing date, such as a variable named dateObj, is caught by the earlier
            ' Date test instead.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.getDay()</b> " + " " + "integer returned from the getDay method is integer between 0 and 6 representing the day of the week, retrieves day of the week represented by the date stored in a Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getHours*") Then
            ' The two description literals are joined by a single space. The first already ends in
            ' a comma, so the halves read as one sentence with one space after the comma.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getHours()</b> " + " " + "retrieves the number of hours that have elapsed since midnight," + " " + "getHours method returns an integer between 0 and 23 indicating the number of hours since midnight"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getMinutes*") Then
            ' getMinutes is checked before the later min key. A selected getMinutes therefore
            ' shows this tip rather than the min tip, even though it contains min.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getMinutes()</b> " + " " + "retrieves the minutes value stored in a Date object," + " " + "getMinutes method returns an integer between 0 and 59 equal to the minutes value stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getMonth*") Then
            ' The stated range 0 to 11 counts January as 0. In that scheme a December date shows
            ' 11, not 12.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getMonth()</b> " + " " + "retrieves the month value of the Date object," + " " + "getMonth method returns an integer between 0 and 11 indicating the month stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getSeconds*") Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getSeconds()</b> " + " " + "retrieves the number of seconds stored in a Date object, getSeconds method returns an integer between 0 and 59 "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getTime*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString() Like "*getTimezoneOffset*") Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getTime()</b> " + " " + "retrieves the time stored in a Date object," + " " + "getTime method returns integer value representing number of milliseconds between midnight," + " " + "January 1, 1970 and time stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getTimezoneOffset*") Then
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getTimezoneOffset()</b> " + " " + "determines the difference in minutes between time on host computer and Greenwich Mean Time(GMT)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*getYear*") Then
            ' By the description, the returned value is the stored year minus 1900. A stored year
            ' of 1998 would be reported as 98, and 2005 as 105.
            SyntaxBoxControl1.InfoTipText = "<b>objDate.getYear()</b> " + " " + "retrieves the year stored in the specified Date object, year is an integer value and is returned as the difference between the stored year and 1900"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*indexOf*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString() Like "*lastIndexOf*") Then
            ' indexOf may appear anywhere in the selection. A selection such as str.indexOf('a')
            ' lands here because none of the earlier keys occur in it.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.indexOf(substring, startindex)</b> " + " " + "finds first occurrence a substring within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*isNaN*") Then
            ' The capitals in isNaN do not matter under text comparison, so a selection of isnan
            ' or ISNAN matches this pattern as well.
            SyntaxBoxControl1.InfoTipText = "<b>isNaN(numvalue)</b> " + " " + "numvalue argument is the value to be tested against NaN, determines whether a value is the reserved value NaN (not a number)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*italics*") Then
            ' italics contains none of the earlier keys, so a selection of s.italics() reaches
            ' this branch.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.italics()</b> " + " " + "places HTML <i> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*join*") Then
            ' Three literals are joined with single-space literals into one description. The comma
            ' ending the first one keeps the argument note and the method summary apart.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.join(separator)</b> " + " " + "separator argument is String object that is used to separate one element of an array from the next in resulting String object," + " " + "converts all elements of an array into a String object and joins them"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*lastIndexOf*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.lastIndexOf(substring, startindex)</b> " + " " + "finds the last occurrence of a substring within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*length*") Then
            ' One key covers both the array and the string property of this name. The bold part
            ' shows the array form, and the description then adds the string form, so the tip
            ' reads the same whichever kind of object is selected.
            SyntaxBoxControl1.InfoTipText = "<b>numVar = arrayObj.length;</b> " + " " + "specifies integer value one higher than the highest element defined in an array or strVariable.length," + " " + "length property contains an integer that indicates the number of characters in the String object," + " " + "contains the length of a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*link*") Then
            ' link comes after blink, so only selections that contain link but not blink reach
            ' here. url.link(target) is an example.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.link(linkstring)</b> " + " " + "linkstring argument is text that is to be placed in HREF attribute of the HTML anchor," + " " + "places an HTML Anchor tag with an HREF attribute around the text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*log*") Then
            ' Math.log(10) reaches this branch because none of the earlier keys appear in it, and
            ' the general Math key is tested only afterwards.
            SyntaxBoxControl1.InfoTipText = "<b>Math.log(number)</b> " + " " + "number argument is numeric expression for which the natural logarithm is desired, computes the natural logarithm of a numeric expression"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*Math*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString() Like "*max*" OrElse SyntaxBoxControl1.Selection.Text.ToString() Like "*min*")) Then
            ' Math is tested after abs, acos, asin, atan, ceil, cos, exp, floor and log.
            ' Math.abs(x) therefore shows the abs tip. Only a selection holding Math and none of
            ' the earlier keys, nor max or min, such as Math alone or Math.PI, gets this general
            ' object tip.
            SyntaxBoxControl1.InfoTipText = "<b>Math[.{property | method}]</b> " + " " + "built-in object that provides basic mathematics functionality and constants"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*max*") Then
            SyntaxBoxControl1.InfoTipText = "<b>retVal = Math.max(number1, number2)</b> " + " " + "returns the greater of two numeric expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*min*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString() Like "*setMinutes*") Then
            SyntaxBoxControl1.InfoTipText = "<b>retVal = Math.min(number1, number2)</b> " + " " + "returns the lesser of two supplied numbers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*parse*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString() Like "*parseFloat*" OrElse SyntaxBoxControl1.Selection.Text.ToString() Like "*parseInt*")) Then
            ' The doubled quotes inside the literal each produce one quote character in the
            ' string. The tip therefore shows the sample date wrapped in quotes.
            SyntaxBoxControl1.InfoTipText = "<b>Date.parse(datestring)</b> " + " " + "datestring argument is string containing a date in a format such as ""Feb 1, 2003 06:35:00"""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*parseFloat*") Then
            SyntaxBoxControl1.InfoTipText = "<b>parseFloat(numstring)</b> " + " " + "numstring argument is String object that contains a floating point number," + " " + "converts String objects into floating point numbers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*parseInt*") Then
            SyntaxBoxControl1.InfoTipText = "<b>parseInt(numstring)</b> " + " " + "numstring argument is String object that contains an integer, converts String objects into integers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*pow*") Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.pow(base, exponent)</b> " + " " + "returns the value of a base expression taken to a specified power"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*random*") Then
            ' No argument note is given because the call takes none. The description states the
            ' range of the result instead.
            SyntaxBoxControl1.InfoTipText = "<b>Math.random()</b> " + " " + "returns a pseudo-random number between 0 and 1"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*reverse*") Then
            ' arr.reverse() contains none of the earlier keys, so it shows this tip.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.reverse()</b> " + " " + "reverses the elements of an Array object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*round*") Then
            SyntaxBoxControl1.InfoTipText = "<b>Math.round(number)</b> " + " " + "number argument is value to be rounded to nearest integer, rounds a supplied numeric expression to the nearest integer"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setDate*") Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setDate(numDate)</b> " + " " + "numDate argument is numeric value equal to the numeric date, sets the numeric date of the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setHours*") Then
            ' setHours contains no earlier key, so it reaches its own branch. Its description
            ' mirrors the getHours tip, with an argument note for the value being stored.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setHours(numHours)</b> " + " " + "numHours argument is numeric value equal to the hours value, modifies the hours stored in the Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setMinutes*") Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setMinutes(numMinutes)</b> " + " " + "numMinutes argument is a numeric value equal to the minutes value, modifies the minutes stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setMonth*") Then
            ' setMonth shares no text with getMonth beyond Month, and neither contains the other.
            ' Each selection therefore reaches its own branch.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setMonth(numMonth)</b> " + " " + "numMonth argument is numeric value equal to the month value, modifies the month stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setSeconds*") Then
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setSeconds(numSeconds)</b> " + " " + "numSeconds argument is numeric value equal to the desired seconds value, modifies the seconds value stored in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setTime*") Then
            ' The description is split over two literals joined by one space. The break falls
            ' inside the date phrase, so the displayed text runs on without an extra gap.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setTime(milliseconds)</b> " + " " + "milliseconds argument is an integer value representing the number of elapsed milliseconds since midnight," + " " + "Jan 1, 1970(GMT), sets the date and time value directly in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*setYear*") Then
            ' The argument note says the year is passed minus 1900. On that reading, passing 98
            ' stores 1998.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.setYear(numYear)</b> " + " " + "numYear argument is numeric value equal to the year minus 1900, sets the year value in Date object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*sin*") Then
            ' The sine key comes after asin, so a selected asin has already been routed away. A
            ' selection like sin(x) lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Math.sin(number)</b> " + " " + "number argument is numeric expression for which the sine is sought, returns the sine of its numeric argument"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*small*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.small()</b> " + " " + "places HTML <small> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*sort*") Then
            ' arr.sort(compare) reaches this tip, since sort shares no text with any earlier key.
            SyntaxBoxControl1.InfoTipText = "<b>arrayobj.sort(sortfunction)</b> " + " " + "sort function argument is name of function used to determine the order of elements, sorts the elements of an Array object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*sqrt*") Then
            ' A selection of sqrt(2) contains none of the earlier keys, so it reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>Math.sqrt(number)</b> " + " " + "number argument is numeric expression, returns the square root of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*strike*") Then
            ' strike contains none of the earlier keys. A selection of s.strike() shows this tip.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.strike()</b> " + " " + "places HTML <strike> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*sub*" AndAlso Not SyntaxBoxControl1.Selection.Text.ToString() Like "*substring*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.sub()</b> " + " " + "places HTML <sub> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*substring*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.substring(start, end)</b> " + " " + "retrieves the substring at the specified location within a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*sup*") Then
            ' sup differs from sub by one letter and contains none of the earlier keys. A
            ' selection of s.sup() reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.sup()</b> " + " " + "places HTML <sup> tags around text in a String object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*tan*") Then
            ' tan follows atan, so selections containing atan have been routed away before this
            ' test. A selection of tan(x) lands here.
            SyntaxBoxControl1.InfoTipText = "<b>Math.tan(number)</b> " + " " + "number argument is numeric expression for which the tangent is sought, computes the tangent of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*toGMTString*") Then
            ' As in the parse branch, the doubled quotes put one literal quote character on each
            ' side of the sample GMT string shown in the tip.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.toGMTString()</b> " + " " + "converts the date to a string using GMT convention, toGMTString method returns a string object that contains the date format" + " as follows:""05 Jan 1996 00:00:00 GMT"""
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*toLocaleString*") Then
            ' The two description literals are joined by a single space. The locale sentence
            ' therefore continues directly after the first clause without a comma.
            SyntaxBoxControl1.InfoTipText = "<b>dateObj.toLocaleString()</b> " + " " + "converts the date to string using the current locale, toLocaleString method returns a string object that contains the date" + " " + "written in the current locale's default format"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*toLowerCase*") Then
            ' toLowerCase and toUpperCase share only the prefix to. A selection of either reaches
            ' its own branch regardless of their order.
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.toLowerCase()</b> " + " " + "places the text in String object in lowercase characters"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*toUpperCase*") Then
            SyntaxBoxControl1.InfoTipText = "<b>strVariable.toUpperCase()</b> " + " " + "places the text in a String object in uppercase characters"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*unescape*") Then
            SyntaxBoxControl1.InfoTipText = "<b>unescape(charstring)</b> " + " " + "charstring argument is String object to be decoded, decodes String objects encoded with the escape function"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf (SyntaxBoxControl1.Selection.Text.ToString() Like "*UTC*") Then
            ' UTC is the last key in the chain. A selection containing none of the keys falls
            ' through this test, and the function ends without changing any tip property. Because
            ' each test reads the selection afresh, such a selection is read once for each of the
            ' sixty-nine tests.
            SyntaxBoxControl1.InfoTipText = "<b>Date.UTC(year, month, day, hours, minutes, seconds)</b> " + " " + "computes the number of milliseconds between midnight, Jan 1, 1970 UTC or GMT and the supplied date"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(7)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If

    End Function

#End Region

End Class
