Option Compare Text
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Microsoft.Win32
Imports VeldaZa.Utility
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.GridHelperClasses
Imports Comzept.Genesis.DataTools.zip
Imports System.Net.Mail
Imports LicenseCS
Imports System.ServiceProcess
Imports Infragistics.Win.UltraWinGrid
Imports System.Web
Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows a help tip for the text selected in SyntaxBoxControl1. It tests the selection against
    ''' a long chain of Like patterns, top to bottom, and the first match fills the control's
    ''' info-tip properties. Option Compare Text is in force, so every Like test ignores case:
    ''' "ABS", "abs" and "Abs" all reach the first branch. No return value is ever assigned, so the
    ''' Object result is always Nothing, and the tip is the only output. If no pattern matches, no
    ''' tip property is written and the earlier tip state stays as it was.
    ''' </summary>
    Function VbScriptTip() As Object
        If SyntaxBoxControl1.Selection.Text.ToString Like "abs*" Then
            ' A trailing star makes a prefix test, so this branch takes any selection that begins
            ' with abs in any case, such as "Abs", "ABS(x)" or "Absolute". Order matters wherever
            ' one name begins with another, and the chain places the longer name first in those
            ' spots. The tip text uses HTML-style tags: the name is bold and red, then the
            ' signature, then a horizontal rule above the description.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Abs</font>(number)</b>  <br><hr>Number argument can be any valid numeric expression, returns the absolute value of a number"
            ' Every branch ends with the same four assignments: make the tip visible, set its
            ' count to one entry, give it the same icon and anchor it at the caret. No branch
            ' shares code with another, so a change to how tips look or where they appear must be
            ' repeated in each branch.
            SyntaxBoxControl1.InfoTipVisible = True
            ' The count is always one, because each branch supplies a single tip text; no branch
            ' ever sets a larger count.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch uses index 5, so ImageListAuto must hold at least six images.
            ' ImageList.Images throws ArgumentOutOfRangeException for an index past its end, and
            ' at that point the text and visibility above would already be set.
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            ' The position is rebuilt from the caret's current X and Y on each call. The tip
            ' therefore appears at the caret at the moment of the call, wherever the selection
            ' itself starts or ends.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "And" Then
            ' A pattern with no wildcard must equal the whole selection, ignoring case. Only "and"
            ' or "AND" on its own reaches here, while "Andy" or "a And b" moves on to later tests.
            ' The operator and keyword branches use this exact form so that longer identifiers
            ' that merely contain the word are not caught. The selection is read again for every
            ' test, so a selection that matches near the end reads the property once for each
            ' earlier branch.
            SyntaxBoxControl1.InfoTipText = "<b>result = [expression1]<font color=red> And </font>[expression2]</b>  <br><hr>Used to perform a logical conjunction on two expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Array*" Then
            ' A prefix test: "Array(1, 2)" and "ArrayList" both land here. "vbArray" does not,
            ' because the pattern needs Array at the first character; that constant has its own
            ' test near the end of the chain, which allows text on either side.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Array</font>(arglist)</b>  <br><hr>Arglist argument is a comma-delimited list of values that are assigned to elements of an array, returns a Variant containing an array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Asc*" Then
            ' Asc and Atn share only their first letter, so their order between them has no
            ' effect. Order only matters where one pattern can match a name that another branch is
            ' meant to handle.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Asc</font>(string)</b>  <br><hr>String argument is any valid string expression, returns the ANSI character code corresponding to the first letter in a string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Atn*" Then
            ' Only the first three characters have to match, so "Atn(1)" reaches here: the
            ' argument list after the name is absorbed by the star.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Atn</font>(number)</b>  <br><hr>Number argument can be any valid numeric expression, returns the arctangent of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CBool*" Then
            ' The conversion functions CBool through CStr are each tested by their own prefix. No
            ' name in that group begins with another name from it, so "CByte" fails "CBool*" and
            ' the reverse also holds. Their order among themselves could change without changing
            ' any tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CBool</font>(expression)</b>  <br><hr>Expression argument can be any valid expression, returns expression that has been converted to a Variant of subtype Boolean"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CByte*" Then
            ' Every literal character in the pattern must appear, in order, at the start of the
            ' selection. "cbyte", "CBYTE" and "CByte(x)" all reach here, while "CByt" is one
            ' character short and does not.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CByte</font>(expression)</b>  <br><hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Byte"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CCur*" Then
            ' Each matching branch assigns InfoTipText outright, so a new tip fully replaces the
            ' previous one; text never builds up across calls.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CCur</font>(expression)</b>   <br><hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Currency"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CDate*" Then
            ' CDate is tested well before the broad Date containment test further down. "CDate"
            ' contains "Date", so if this branch moved below that test, a CDate selection would
            ' get the plain Date tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CDate</font>(date)</b> <br> <hr>Date argument is any valid date expression, returns expression that has been converted to a Variant of subtype Date"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CDbl*" Then
            ' The signature in the tip is fixed text. Nothing here parses the user's script, so an
            ' unfinished call such as "CDbl(" still gets the full signature.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CDbl</font>(expression)</b> <br> <hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Double"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Chr*" Then
            ' Any name beginning with chr reaches here, so a selection such as "ChrW" also gets
            ' this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Chr</font>(charcode)</b> <br> <hr>Charcode argument is a number that identifies a character, returns character associated with the specified ANSI character code"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CInt*" Then
            ' CInt and the later Int test are independent, because both anchor at the first
            ' character: "CInt" fails "Int*", and "Int" fails "CInt*".
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CInt</font>(expression)</b> <br> <hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Integer"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CLng*" Then
            ' A selection such as "CLng(x)" starts with CLng, so it stops here before any later
            ' branch is tried.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CLng</font>(expression)</b> <br> <hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Long"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Cos*" Then
            ' A prefix test cannot tell a built-in name from a user name, so a variable such as
            ' "Cost" also reaches this branch and shows the cosine tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Cos</font>(number)</b> <br> <hr>Number argument can be any valid numeric expression that expresses an angle in radians, returns the cosine of an angle"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CreateObject*" Then
            ' This matches only when CreateObject starts the selection. A whole line such as "Set
            ' o = CreateObject(x)" starts with Set and does not reach here. It does not reach the
            ' Set branch either, because that test requires the single word alone.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CreateObject</font>(servername.typename[,location])</b><br><hr>Creates and returns a reference to an Automation Object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CSng*" Then
            ' CSng shares no full prefix with the other conversion names, so it could sit anywhere
            ' among them.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CSng</font>(expression)</b> <br> <hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype Single"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "CStr*" Then
            ' "CStr(x)" reaches here. The vbString constant further down starts with vb, so this
            ' prefix test never takes it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>CStr</font>(expression)</b>  <br><hr>Expression argument is any valid expression, returns expression that has been converted to a Variant of subtype String"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "DateAdd*" Then
            ' DateAdd must come before both the broad Date containment test and the "*Add"
            ' ends-with test further down. A bare "DateAdd" selection matches both of those as
            ' well, and the first test reached wins.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>DateAdd</font>(interval, number, date)</b>  <br><hr>Returns a date with which a specified time interval has been added"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "DateDiff*" Then
            ' DateDiff is placed ahead of the Date containment test for the same reason: without
            ' that, "DateDiff(...)" would show the generic Date tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>DateDiff</font>(interval, date1, date2 [,firstdayofweek[, firstweekofyear]])</b> <br><hr>Returns the number of intervals between two dates"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "DatePart*" Then
            ' DatePart follows the same ordering rule as DateAdd and DateDiff, so it stays above
            ' the broad Date test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>DatePart</font>(interval, date[, firstdayofweek[, firstweekofyear]]</b>) <br> <hr>Returns a specified part of a given date"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "DateSerial*" Then
            ' DateSerial and DateValue share the prefix "Date" but then differ, so neither pattern
            ' catches the other. "DateSerial(y, m, d)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>DateSerial</font>(year, month, day</b>) <br><hr>Returns a Variant of subtype Date for the specified year, month, day"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "DateValue*" Then
            ' DateValue is the last of the Date-prefixed names placed above the broad Date test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>DateValue</font>(date)</b>  <br><hr>Returns a Variant of the subtype Date"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Day*" Then
            ' "Day" does not contain "date", so its place relative to the Date test does not
            ' matter. Any name beginning with day, such as a variable "Days", also gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Day</font>(date)</b> <br><hr>Date argument is any expression that represents a date, returns a whole number between 1 and 31, representing the day of the month"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Date*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "FormatDateTime*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "IsDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*vbGeneralDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*vbLongDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*vbShortDate*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*vbDate*") Then
            ' Stars on both sides make a containment test: any selection containing date anywhere,
            ' in any case, that no earlier branch claimed and that is not one of the Date names
            ' excluded in the test ends here, for example "Date", "Date()" or "myDate". A branch
            ' for a name containing Date that sits below this test is reached only by selections
            ' that fail this test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Date</font></b>  <br><hr>Returns the current system date, "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Dim" Then
            ' This is an exact test, so "ReDim" does not equal it and is handled by its own exact
            ' test further down. A suffix pattern such as "*Dim" would have caught ReDim here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Dim</font> varname[([subscripts])][, varname[([subscripts])]]</b>  <br><hr>Declares variables and allocates storage space"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Empty" Then
            ' This is an exact test, so IsEmpty and vbEmpty are not caught here and reach their
            ' own branches further down.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Empty</font></b> <br><hr>Keyword is used to indicate an uninitialized variable value"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Exp*" Then
            ' The prefix test also catches any identifier beginning with exp, such as a variable
            ' named "Expression", which then shows the exponent tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Exp</font>(number)</b>  <br><hr>Number argument can be any valid numeric expression, returns e (the base of natural logarithms) raised to a power"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Eqv" Then
            ' Eqv is an exact test like the other operators, so only the bare word matches.
            SyntaxBoxControl1.InfoTipText = "<b>result = [expression1] <font color=red>Eqv</font> [expression2]</b>  <br><hr>Used to perform a logical equivalence on two expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "False" Then
            ' This is an exact test, so vbFalse is not caught here and reaches its containment
            ' test near the end.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>False</font></b><br><hr> Keyword has a value equal to 0"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Filter*" Then
            ' "Filter(arr, s)" stops here, since the prefix only needs the first six letters.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Filter</font>( InputStrings, Value[, Include[, Compare]])</b> <br> <hr>Returns zero-based array containing subset of a string array based on specified filter criteria"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Fix*" Then
            ' Fix is tested by prefix, so a selection such as "Fix(x)" or "Fixed" lands here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Fix</font>(number)</b>  <br><hr>Number argument can be any valid numeric expression, returns the integer portion of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "FormatCurrency*" Then
            ' The Format functions share the prefix "Format", but each pattern spells out the rest
            ' of its name, so "FormatCurrency*" cannot take FormatNumber or FormatPercent. A bare
            ' "Format" selection matches none of these tests.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>FormatCurrency</font>(Expression[,NumDigitsAfterDecimal [,IncludeLeadingDigit [,UseParensForNegativeNumbers [,GroupDigits]]]])</b> <br><hr>Returns an expression formatted as a currency value using the currency symbol defined"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "FormatDateTime*" Then
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>FormatDateTime</font>(Date[,NamedFormat])</b>  <br><hr>Returns an expression formatted as date or time"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "FormatNumber*" Then
            ' "FormatNumber(x, 2)" starts with the full name, so it stops here; the ends-with
            ' Number test further down never sees it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>FormatNumber</font>(Expression[,NumDigitsAfterDecimal [,IncludeLeadingDigit [,UseParensForNegativeNumbers [,GroupDigits]]]])</b> <br> <hr>Returns an expression formatted as a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "FormatPercent*" Then
            ' FormatPercent is the last of the Format-prefixed names, and it overlaps with none of
            ' the others.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>FormatPercent</font>(Expression[,NumDigitsAfterDecimal [,IncludeLeadingDigit [,UseParensForNegativeNumbers [,GroupDigits]]]])</b>  <br><hr>Returns an expression formatted as a percentage"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Function" Then
            ' This is an exact test, so only the bare keyword matches. A whole declaration such as
            ' "Function Foo()" does not equal it and does not reach this branch.
            SyntaxBoxControl1.InfoTipText = "<b>[Public | Private] <font color=red>Function</font> name [(arglist)]</b> <br> <hr>Declares the name, arguments, and code that form the body of a Function procedure"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "GetObject*" Then
            ' GetObject is tested by prefix, so "GetObject(path)" reaches here. It shares no
            ' prefix with CreateObject above.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>GetObject</font>([pathname] [, class])</b> <br> <hr>Returns a reference to an ActiveX object from a file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Hex*" Then
            ' Hex and Hour differ at the second letter, so either can come first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Hex</font>(number)</b>  <br><hr>Number argument is any valid expression, returns a string representing the hexadecimal value of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Hour*" Then
            ' "Hour(t)" and any identifier beginning with hour, such as "Hours", reach this
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Hour</font>(time)</b> <br><hr>Time argument is any expression that can represent a time, returns a whole number between 0 and 23, represents hour of the day"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Imp" Then
            ' This is an exact test, so a longer word such as "Import" does not reach here.
            SyntaxBoxControl1.InfoTipText = "<b>result = [expression1] <font color=red>Imp</font> [expression2]</b>  <br><hr>Used to perform a logical implication on two expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "InputBox*" Then
            ' InputBox starts with "Inp", not "Int", so the Int test near the end would not catch
            ' it wherever this branch sat.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>InputBox</font>(prompt[, title][, default][, xpos][, ypos][, helpfile, context])</b>  <br><hr>Displays prompt in dialog box, waits for user to input text or choose button, and returns contents of text box"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "InStr*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "InstrRev*") Then
            ' InStr is tested by prefix. Because case is ignored, "instr(s, t)" and "INSTR" also
            ' land here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>InStr</font>([start, ]string1, string2[, compare])</b> <br><hr>Returns the position of the first occurrence of one string within another"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "InstrRev*" Then
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>InstrRev</font>(string1, string2[, start[, compare]])</b> <br><hr>Returns position of an occurrence of one string within another, from the end of string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Join*" Then
            ' "Join(arr, ",")" reaches here through the prefix test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Join</font>(list[, delimiter])</b> <br><hr>Returns a string created by joining a number of substrings contained in an array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "LBound" Then
            ' This is an exact test: only the bare name matches, and "LBound(arr)" with its
            ' argument list does not equal the pattern.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>LBound</font>(arrayname[, dimension])</b> <br><hr>Returns the smallest available subscript for the indicated dimension of an array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "LCase*" Then
            ' LCase and LTrim differ at the second letter, so the prefix tests do not overlap.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>LCase</font>(string)</b> <br><hr>String argument is any valid string expression, returns a string converted to lowercase"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Left*" Then
            ' Left and Len share only "Le", so "Left(s, 3)" cannot match the Len test and "Len(s)"
            ' cannot match this one.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Left</font>(string, length)</b> <br><hr>Returns a specified number of characters from left side of a string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Len*" Then
            ' Any identifier beginning with len, such as "Length", also gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Len</font>(string | varname)</b> <br><hr>Returns the number of characters in a string or number of bytes required to store a variable"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "LoadPicture*" Then
            ' LoadPicture starts with "Loa" and Log with "Log", so their order between them has no
            ' effect.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>LoadPicture</font>(picturename)</b> <br><hr>Picturename argument is a string expression indicating the name of picture file to load"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Log*" Then
            ' "Log(x)" stops here. Other names beginning with log, such as "Login", show the same
            ' logarithm tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Log</font>(number)</b> <br><hr>Number argument can be any valid numeric expression greater than 0, returns the natural logarithm of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "LTrim*" Then
            ' LTrim has its own prefix test because the Trim test further down anchors at the
            ' first character and so never matches "LTrim". The same holds for RTrim.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>LTrim</font>(string)</b> <br><hr>Returns a copy of a string without leading spaces "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Mid*" Then
            ' Mid and Minute differ at the third letter, so "Minute(t)" moves on to the next
            ' branch.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Mid</font>(string, start[, length])</b> <br><hr>Returns the specified number of characters in a string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Minute*" Then
            ' "Minute(t)" reaches here; Mid was ruled out by its third letter.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Minute</font>(time)</b> <br><hr>Returns a whole number between 0 and 59, representing the minute of the hour"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Mod" Then
            ' This is an exact test, so a longer word such as "Module" does not reach here.
            SyntaxBoxControl1.InfoTipText = "<b>result = [number1] <font color=red>Mod</font> [number2]</b>  <br><hr>Used to divide two numbers and return only the remainder"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "MonthName*" Then
            ' MonthName must come before the "Month*" test that follows. A MonthName selection
            ' starts with Month and would otherwise get the Month tip. "MonthName(3)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>MonthName</font>(month[, abbreviate])</b> <br><hr>Returns a string indicating the specified month"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Month*" Then
            ' "Month", "Month(d)" and "Months" reach here. MonthName never does, because the
            ' branch above takes it first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Month</font>(date)</b> <br><hr>Date argument is any expression that can represent a date, returns a whole number between 1 and 12, representing the month of the year"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "MsgBox*" Then
            ' The test looks only at the start of the selection. The button and icon constants
            ' used with MsgBox, such as vbOKOnly or vbCritical, have their own containment tests
            ' near the end.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>MsgBox</font>(prompt[, buttons][, title][, helpfile, context]</b>) <br><hr>Displays a message in dialog box, waits for user to choose a button, and returns a value indicating which button user has chosen"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Now" Then
            ' This is an exact test, so "Nowhere" or "Now()" does not match.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Now</font></b> <br> <hr>Returns the current date and time from current computer's system date and time"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Not" Then
            ' This is an exact test, so "Nothing" does not equal it and passes on.
            SyntaxBoxControl1.InfoTipText = "<b>result = <font color=red>Not</font> [expression]</b>  <br><hr>Used to perform logical negation on expression"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Null" Then
            ' This is an exact test, so IsNull, vbNull, vbNullChar and vbNullString pass by and
            ' reach their own branches further down.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Null</font></b> <br><hr>Keyword is used to indicate that variable contains no valid data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Oct*" Then
            ' Oct is tested by prefix, so "Oct(n)" and any name beginning with oct land here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Oct</font>(number)</b> <hr>Number argument is any valid expression, returns a string representing the octal value of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Option Explicit*" Then
            ' The trailing star lets the selection end right after the statement or carry more
            ' text, such as a space. Case is still ignored.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Option Explicit</font></b>  <br><hr>Used at script level to force explicit declaration of all variables in that script"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Or" Then
            ' An exact test is essential for so short a word. A prefix or containment test on "Or"
            ' would catch names such as "Order" or "Color".
            SyntaxBoxControl1.InfoTipText = "<b>result = [expression1] <font color=red>Or</font> [expression2]</b>  <br><hr>Used to perform a logical disjunction on two expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Private" Then
            ' Private and Public are exact tests, so only the bare keyword matches, not a whole
            ' declaration line.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Private</font> varname[([subscripts])][, varname[([subscripts])]]</b> <br> <hr>Used at script level to declare private variables and allocate storage space"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Public" Then
            ' This is an exact test; "Public Sub X" does not equal the pattern.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Public</font> varname[([subscripts])][, varname[([subscripts])]]</b>  <br><hr>Used at script level to declare public variables and allocate storage space"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Randomize" Then
            ' Randomize is an exact test, while Rnd below is a prefix test. A bare "Randomize"
            ' matches here, but "Randomize 5" with its argument does not.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Randomize</font> [number]</b> <br><hr>Number argument can be any valid numeric expression, initializes the random-number generator"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "ReDim" Then
            ' This is an exact test, so "ReDim Preserve a(9)" does not match. Dim above is exact
            ' as well, so the two keywords never catch each other.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>ReDim</font> [Preserve]</b> varname(subscripts) [, varname(subscripts)] <br><hr>Used at procedure level to declare dynamic-array variables and allocate or reallocate storage space"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Rem" Then
            ' This is an exact test, so "Remove" and "RemoveAll" are not caught here. Both
            ' continue to the Remove containment test further down.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Rem</font> comment</b> <br> <hr>Used to include explanatory remarks in a program"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Replace*" Then
            ' "Replace(s, a, b)" stops here, because the prefix only needs the first seven
            ' letters.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Replace</font>(expression, find, replacewith[, start[, count[, compare]]])</b> <br><hr>Returns string in which a specified substring has been replaced with another substring a specified number of times"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Right*" Then
            ' Right is tested by prefix, so "Right(s, 2)" and a name such as "Rights" both reach
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Right</font>(string, length)</b> <br><hr>Returns a specified number of characters from right side of string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Rnd*" Then
            ' Rnd and Round share only their first letter, so the two prefix tests never overlap.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Rnd</font>[(number)]</b> <br><hr>Number argument can be any valid numeric expression, returns a random number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Round*" Then
            ' "Round(x, 2)" reaches here; a bare "Rnd" has already stopped at the branch above.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Round</font>(expression[, numdecimalplaces])</b> <br><hr>Returns a number rounded to a specified number of decimal places"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "RTrim*" Then
            ' RTrim has its own test because the Trim test anchors at the first character and
            ' cannot match it.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>RTrim</font>(string)</b> <br><hr>Returns a copy of a string without trailing spaces"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Set" Then
            ' This is an exact test, so only the lone keyword matches. "Set o = x" does not equal
            ' "Set".
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Set</font> objectvar = {objectexpression | Nothing}</b>  <br><hr>Assigns an object reference to a variable or property"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptEngineBuildVersion*" Then
            ' The three version functions are tested before the plain ScriptEngine test, because
            ' each contains ScriptEngine. Containment on both sides lets a selection with text
            ' around the name, such as "v = ScriptEngineBuildVersion()", still stop here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>ScriptEngineBuildVersion</font></b>  <br><hr>Returns the build version number of script engine in use"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptEngineMajorVersion*" Then
            ' This is the major version; it stays above the plain ScriptEngine test for the same
            ' containment reason.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>ScriptEngineMajorVersion</font></b>  <br><hr>Returns the major version number of script engine in use"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptEngineMinorVersion*" Then
            ' This is the minor version, the last of the three, and it too must stay above the
            ' plain ScriptEngine test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>ScriptEngineMinorVersion</font></b> <br> <hr>Returns the minor version number of script engine in use"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ScriptEngine*" Then
            ' Any selection containing ScriptEngine that is not one of the three version names
            ' lands here, for example "ScriptEngine" or "s = ScriptEngine()".
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>ScriptEngine</font></b> <br> <hr>Returns a string representing the scripting language in use (JScript, VBScript, or VBA)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Second*" Then
            ' "Second(t)" reaches here, and so does any identifier beginning with second, such as
            ' "Seconds".
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Second</font>(time)</b> <br><hr>Time argument is any expression that can represent a time, returns a whole number between 0 and 59, representing the second of the minute"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Sgn*" Then
            ' Sgn differs from Sin at the second letter, so their order between them has no
            ' effect.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Sgn</font>(number)</b> <br> <hr>Number argument can be any valid numeric expression, returns integer indicating the sign of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Sin*" Then
            ' The prefix test also takes a bare "Single" or "Since". "vbSingle" starts with vb, so
            ' it passes by and reaches its own constant branch.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Sin</font>(number)</b> <br> <hr>Number argument can be any valid numeric expression expressing an angle in radians, returns the sine of angle"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Space*" Then
            ' Space and Split share only "Sp", so "Space(4)" cannot match the Split test and
            ' "Split(s)" cannot match this one.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Space</font>(number)</b><br> <hr>Number argument is the number of spaces you want in the string, returns a string consisting of specified number of spaces"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Split*" Then
            ' "Split(s, ",")" reaches here through the prefix test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Split</font>(expression[, delimiter[, count[, compare]]])</b> <br> <hr>Returns a zero-based, one-dimensional array containing specified number of substrings"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Sqr*" Then
            ' Sqr is tested by prefix; "Sqr(x)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Sqr</font>(number)</b><br> <hr>Number argument can be any valid numeric expression greater than or equal to 0, returns the square root of number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "StrComp*" Then
            ' StrComp, StrReverse and String all begin with "Str" but continue differently, so
            ' none of these tests takes another's name. StrComp and StrReverse are prefix tests,
            ' while String is exact.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>StrComp</font>(string1, string2[, compare])</b> <br><hr>Returns a value indicating the result of a string comparison"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "StrReverse*" Then
            ' "StrReverse(s)" stops here, since the prefix needs the whole name.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>StrReverse</font>(string1)</b> <br> <hr>String1 argument is the string whose characters are to be reversed, returns a string in which the character order of specified string is reversed"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "String" Then
            ' This is an exact test, so "String(5, c)" with its arguments does not equal it.
            ' "vbString" does not match either and reaches its own containment test near the end.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>String</font>(number, character)</b><br><hr> Returns a repeating character string of length specified"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Tan*" Then
            ' Tan is tested by prefix; "Tan(x)" and any name beginning with tan reach here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Tan</font>(number)</b>  <br><hr>Number argument can be any valid numeric expression expressing an angle in radians, returns the tangent of angle"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Sub" Then
            ' This is an exact test, so "Sub Main" or a name such as "Subtotal" does not match.
            SyntaxBoxControl1.InfoTipText = "<b>[Public | Private] <font color=red>Sub</font> name [(arglist)]</b> <br><hr>Declares the name, arguments, and code that form the body of a Sub procedure"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "TimeSerial*" Then
            ' TimeSerial must come before the Time prefix test below, which would also match it.
            ' "TimeSerial(h, m, s)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>TimeSerial</font>(hour, minute, second)</b>  <br><hr>Returns a Variant of subtype Date containing the time for a specific hour, minute, and second"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "TimeValue*" Then
            ' TimeValue is placed above the Time test for the same reason as TimeSerial.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>TimeValue</font>(time)</b> <br><hr>Returns a Variant of subtype Date containing the time"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Time*" Then
            ' This takes "Time", "Time()" and any name beginning with time, such as "Timer" or
            ' "Timeout". TimeSerial and TimeValue never get here, because the branches above claim
            ' them first.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Time</font></b>  <br><hr>Returns a Variant of subtype Date that indicates the current system time"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Trim*" Then
            ' Trim is tested by prefix, so a name such as "Trimmed" also lands here. LTrim and
            ' RTrim never do, because they start with other letters.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Trim</font>(string)</b>  <br><hr>Returns a copy of a string without both leading and trailing spaces"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "True" Then
            ' This is an exact test, so vbTrue is not caught here and reaches its containment test
            ' near the end.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>True</font></b> <br><hr>Keyword has a value equal to -1"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "TypeName*" Then
            ' TypeName is tested by prefix; "TypeName(x)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>TypeName</font>(varname)</b> <br> <hr>Required varname argument can be any variable, returns a string that provides Variant subtype information about variable"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "UBound*" Then
            ' UBound is a prefix test, so "UBound(arr)" with its argument list matches, and so
            ' does "UBound(arr, 2)".
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>UBound</font>(arrayname[, dimension])</b> <br><hr>Returns the largest available subscript for the indicated dimension of array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "UCase*" Then
            ' UCase is tested by prefix; "UCase(s)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>UCase</font>(string)</b> <br> <hr>String argument is any valid string expression, returns a string converted to uppercase"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "VarType*" Then
            ' VarType is tested by prefix; "VarType(x)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>VarType</font>(varname)</b> <br><hr>Varname argument can be any variable, returns a value indicating the subtype of a variable"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "WeekDayName*" Then
            ' Case is ignored, so the "Weekday*" test below would also match "WeekDayName". This
            ' branch therefore sits above it so that WeekDayName keeps its own tip.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>WeekDayName</font>(weekday, abbreviate, firstdayofweek)</b>  <br><hr>Returns a string indicating the specified day of the week"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Year*" Then
            ' Year is tested by prefix; "Year(d)" and names such as "Years" reach here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Year</font>(date)</b> <br><hr>Date argument is any expression that can represent a date, returns a whole number representing the year"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Weekday*" Then
            ' "Weekday(d)" reaches here. WeekDayName has already been taken by the branch above.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Weekday</font>(date, [firstdayofweek])</b>  <br><hr>Returns a whole number representing the day of the week"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Add" Then
            ' A leading star makes an ends-with test, so member calls written with their object,
            ' such as "dict.Add" or "d.Add", match as well as the bare name. A selection with
            ' arguments after the name, like "d.Add k, v", no longer ends in Add and does not
            ' match.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Add</font> key,item</b>  <br> <hr>Adds a key and item pair to a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Clear" Then
            ' The test ends with Clear, so "Err.Clear" or a bare "Clear" reaches here. The tip is
            ' the same whatever object precedes the dot.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Clear</font></b> <br> <hr>Clears all property settings of the Err object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Close" Then
            ' Any selection ending in close, such as "f.Close" or "ts.Close", gets this tip; the
            ' object name before the dot is ignored.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Close</font></b>  <br><hr>Closes an open TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CreateTextFile" Then
            ' "fso.CreateTextFile" ends with the name, so it stops here. A bare "CreateTextFile"
            ' fails the earlier CreateObject and Cos prefix tests and also arrives here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>CreateTextFile</font>(filename[, overwrite[, unicode]])</b> <br> <hr>Creates a specified file name and returns a TextStream object that can be used to read or write to the file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Exists" Then
            ' This is an ends-with test, so "d.Exists" matches, but "d.Exists(k)" ends in a
            ' parenthesis and does not.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Exists</font>(key)</b><br>  <hr>Returns True if a specified key exists in Dictionary object, False if it does not"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Items" Then
            ' This must stay ahead of the "*Item*" containment test further down, which also
            ' matches any selection ending in Items. "d.Items" stops here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Items</font></b>  <br> <hr>Returns array containing all items in a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Keys" Then
            ' "d.Keys" matches. Any selection whose last four letters are keys, such as a variable
            ' "hotKeys", also gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Keys</font></b> <br> <hr>Object is always the name of a Dictionary object, returns array containing all existing keys in Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*OpenTextFile" Then
            ' "fso.OpenTextFile" ends with the name and lands here. The arguments make
            ' "fso.OpenTextFile(p)" fail the ends-with test.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>OpenTextFile</font>(filename[, iomode[, create[, format]]])</b> <br> <hr>Opens a specified file and returns a TextStream object that can be used to read from or append to a file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Raise*" Then
            ' This is a containment test rather than ends-with, so "Err.Raise n" with its
            ' arguments after the name still matches.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Raise</font>(number, source, description, helpfile, helpcontext)</b> <br><hr>Generates a run-time error"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Read*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*ReadAll" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*ReadLine") Then
            ' This is a containment test, so arguments after the name still match, as in "s =
            ' f.Read(5)".
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Read</font>(characters)</b> <br> <hr>Reads a specified number of characters from a TextStream file and returns resulting string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadAll" Then
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>ReadAll</font></b> <br> <hr>Reads entire TextStream file and returns the resulting string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*ReadLine" Then
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>ReadLine</font></b>  <br> <hr>Reads entire line (up to, but not including, the newline character) from a TextStream file and returns resulting string"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Remove*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*RemoveAll") Then
            ' This is a containment test, so "d.Remove k" with its argument still reaches here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Remove</font>(key)</b> <br><hr>Removes a key, item pair from a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*RemoveAll" Then
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>RemoveAll</font></b> <br> <hr>Method removes all key and item pairs from a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*SkipLine" Then
            ' This ends-with test sits ahead of the "*Skip*" containment test, which also matches
            ' SkipLine. "f.SkipLine" stops here, while "f.Skip 3" fails this test and continues.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>SkipLine</font></b> <br> <hr>Skips the next line when reading from a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Skip*" Then
            ' "f.Skip 3" and any other selection containing skip that the SkipLine test above did
            ' not take reach here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Skip</font>(characters</b>)<br> <hr>Skips a specified number of characters when reading from a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WriteBlankLines*" Then
            ' This must come before the "*Write*" test below, which also matches WriteBlankLines.
            ' "f.WriteBlankLines 2" stops here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>WriteBlankLines</font>(lines)</b> <br><hr>Writes a specified number of newline characters to a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*WriteLine*" Then
            ' This is placed ahead of the "*Write*" test for the same reason, since "f.WriteLine
            ' s" contains Write.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>WriteLine</font>([string])</b> <br><hr>Writes a specified string and newline character to a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Write*" Then
            ' Any remaining selection containing write, such as "f.Write s", ends here. The two
            ' longer Write names above are claimed first and never reach this branch.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Write</font>(string)</b><br> <hr>Writes a specified string to a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*AtEndOfLine" Then
            ' This ends-with test sits ahead of the "*Line" test further down, which would also
            ' match it. "f.AtEndOfLine" stops here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>AtEndOfLine</font></b> <br> <hr>Read only property that returns True if the file pointer is at the end of a TextStream file, False if it is not"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*AtEndOfStream" Then
            ' "Do Until f.AtEndOfStream" ends with the property name, so even that longer
            ' selection stops here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>AtEndOfStream</font></b>  <br> <hr>Read only property that returns True if the file pointer is at the end of a TextStream file, False if it is not"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Column" Then
            ' Any selection ending in column, such as "f.Column", gets this tip.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Column</font></b> <br> <hr>Read only property that returns the column number of the current character position in a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*CompareMode*" Then
            ' This is a containment test and comes before the constant branches. A whole
            ' assignment such as "d.CompareMode = vbTextCompare" stops here, even though it also
            ' names a constant that has its own branch further down.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>CompareMode</font>[ = compare]</b> <br><hr>Sets and returns the comparison mode for comparing string keys in a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Count" Then
            ' Any selection ending in count, such as "d.Count" or a variable "rowCount", gets this
            ' tip.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Count</font></b> <br> <hr>Read only property that returns the number of items in a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Description" Then
            ' "Err.Description" ends with the name and lands here. The object before the dot is
            ' not checked.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Description</font> [= stringexpression] </b><br><hr>Returns or sets descriptive string associated with an error"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HelpContext" Then
            ' HelpContext and HelpFile share "Help" but end differently, so these two ends-with
            ' tests never overlap.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>HelpContext</font> [= contextID]</b><br> <hr>Sets or returns a context ID for a topic in a Help File"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*HelpFile" Then
            ' "Err.HelpFile" ends with the name and reaches here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>HelpFile</font> [= contextID]</b> <br><hr>Sets or returns a fully qualified path to a Help File"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Item*" Then
            ' This is a containment test, so "d.Item(k)" and "d.Item(k) = v" both match. A
            ' selection ending in Items was already taken by the Items test above.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Item</font>(key)[ = newitem]</b> <br> <hr>Sets or returns an item for a specified key in a Dictionary object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Line" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbNewLine") Then
            ' This is an ends-with test: "f.Line" lands here. The AtEndOfLine and SkipLine
            ' branches above take those names first. Any other selection ending in line except
            ' vbNewLine, such as a variable "strLine", ends up here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Line</font></b> <br> <hr>Read only property that returns the current line number in a TextStream file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Number" Then
            ' "Err.Number" matches, and so does any variable ending in number, such as
            ' "lineNumber". FormatNumber never gets here, because its own prefix test above takes
            ' it.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Number</font> [= errornumber]</b> <br> <hr>Returns or sets a numeric value specifying an error, Number is the Err object's default property"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*Source" Then
            ' "Err.Source" ends with the name and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>[object.]<font color=red>Source</font> [= stringexpression]</b> <br> <hr>Returns or sets the name of the object or application that originally generated the error"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Xor" Then
            ' Xor is an exact test like the other operators, so "Xor" alone matches.
            SyntaxBoxControl1.InfoTipText = "<b>result = [expression1] <font color=red>Xor</font> [expression2]</b> <br> <hr>Used to perform a logical exclusion on two expressions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Int*" Then
            ' This comes after InputBox and InStr, which start with In but not Int. "Int(x)" and
            ' names such as "Integer" or "Interval" land here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>Int</font>(number)</b> <br><hr>Number argument can be any valid numeric expression, returns integer portion of a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsArray*" Then
            ' The Is-functions are prefix tests placed ahead of the exact "Is" test. A bare "Is"
            ' matches none of them, because each needs further letters.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsArray</font>(varname)</b><br> <hr>Varname argument can be any variable, returns a Boolean value indicating whether a variable is an array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsDate</font>(expression)</b> <br><hr>Expression argument can be any date or string expression recognizable as a date or time"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsEmpty*" Then
            ' "IsEmpty(x)" lands here. The exact Empty test above did not take it, because the
            ' selection is longer than that word.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsEmpty</font>(expression)</b><br> <hr>Expression argument can be any expression, returns a Boolean value indicating whether a variable has been initialized"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsNull*" Then
            ' The exact Null test above does not equal "IsNull", so "IsNull(x)" reaches this
            ' prefix test.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsNull</font>(expression)</b> <br><hr>Expression argument can be any expression, returns a Boolean value indicating whether expression contains no valid data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsNumeric*" Then
            ' IsNumeric is tested by prefix; "IsNumeric(s)" stops here.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsNumeric</font>(expression)</b> <br><hr>Expression argument can be any expression, returns a Boolean value indicating whether expression can be evaluated as a number"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "IsObject*" Then
            ' IsObject is the last of the Is-prefixed functions before the bare operator.
            SyntaxBoxControl1.InfoTipText = "<b><font color=red>IsObject</font>(expression)</b> <br><hr>Expression argument can be any expression, returns a Boolean value indicating whether expression references a valid Automation object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Is" Then
            ' This is an exact test, so only the lone operator matches. All the Is-prefixed
            ' function names were handled above.
            SyntaxBoxControl1.InfoTipText = "<b>result = [object1] <font color=red>Is</font> [object2]</b> <br> <hr>Used to compare two object reference variables"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbBinaryCompare*" Then
            ' From here on, constants are matched by containment, so a selection that includes the
            ' constant anywhere reaches its branch, for example "cmp = vbBinaryCompare". That
            ' holds only if no earlier test claimed the selection first. These tips join a header
            ' line and a description line with vbCrLf.
            SyntaxBoxControl1.InfoTipText = "<b>vbBinaryCompare</b>  Value = 0 <br><hr>" & vbCrLf & "Performs a binary comparison."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTextCompare*" Then
            ' "n = vbTextCompare" contains the name and lands here, unless an earlier test such as
            ' CompareMode already took the selection.
            SyntaxBoxControl1.InfoTipText = "<b>vbTextCompare</b>  Value = 1 <br><hr>" & vbCrLf & "Performs a textual comparison."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSunday*" Then
            ' Each weekday constant has its own containment test. No weekday name contains
            ' another, so their order among themselves is free.
            SyntaxBoxControl1.InfoTipText = "<b>vbSunday</b>  Value = 1 <br><hr>" & vbCrLf & "Sunday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbMonday*" Then
            ' vbMonday reaches here through the same containment test as the other weekday
            ' constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbMonday</b>  Value = 2 <br><hr>" & vbCrLf & "Monday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTuesday*" Then
            ' vbTuesday contains no other weekday name, so this test catches only its own
            ' constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbTuesday</b>  Value = 3 <br><hr>" & vbCrLf & "Tuesday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbWednesday*" Then
            ' A selection such as "d = vbWednesday" stops here.
            SyntaxBoxControl1.InfoTipText = "<b>vbWednesday</b>  Value = 4 <br><hr>" & vbCrLf & "Wednesday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbThursday*" Then
            ' vbThursday follows the same containment rule as the other weekday constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbThursday</b>  Value = 5 <br><hr>" & vbCrLf & "Thursday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFriday*" Then
            ' vbFriday follows the same containment rule.
            SyntaxBoxControl1.InfoTipText = "<b>vbFriday</b>  Value = 6 <br><hr>" & vbCrLf & "Friday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSaturday*" Then
            ' vbSaturday is the last weekday constant; no later pattern overlaps it.
            SyntaxBoxControl1.InfoTipText = "<b>vbSaturday</b>  Value = 7 <br><hr>" & vbCrLf & "Saturday"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbUseSystemDayOfWeek*" Then
            ' vbUseSystemDayOfWeek contains no weekday name, so the day tests above do not take
            ' it.
            SyntaxBoxControl1.InfoTipText = "<b>vbUseSystemDayOfWeek</b>  Value = 0 <br><hr>" & vbCrLf & "Uses the day of the week specified in your system settings for the first day of the week."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstJan1*" Then
            ' The week-of-year constants vbFirstJan1, vbFirstFourDays and vbFirstFullWeek share
            ' the prefix "vbFirst" but differ after it, so no one test catches another.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstJan1</b>  Value = 1 <br><hr>" & vbCrLf & "Uses the week in which January 1 occurs (default)."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstFourDays*" Then
            ' "w = vbFirstFourDays" contains the name and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstFourDays</b>  Value = 2 <br><hr>" & vbCrLf & "Uses the first week that has at least four days in the new year."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFirstFullWeek*" Then
            ' vbFirstFullWeek is the last of the week-of-year constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbFirstFullWeek</b>  Value = 3 <br><hr>" & vbCrLf & "Uses the first full week of the year."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbGeneralDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbGeneralDate</b>  Value = 0 <br><hr>" & vbCrLf & "Displays a date and/or time. For real numbers, display a date and time. If there is no fractional part, display only a date. If there is no integer part, display time only. < br >" & vbCrLf & "Date and time display is determined by your system settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLongDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbLongDate</b>  Value = 1 <br><hr>" & vbCrLf & "Displays a date using the long date format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbShortDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbShortDate</b>  Value = 2 <br><hr>" & vbCrLf & "Displays a date using the short date format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLongTime*" Then
            ' vbLongTime does not contain "date" and does not start with Time, so neither the Date
            ' nor the Time test above takes it. It also sits above the vbLong test near the end,
            ' which would otherwise catch it.
            SyntaxBoxControl1.InfoTipText = "<b>vbLongTime</b>  Value = 3 <br><hr>" & vbCrLf & "Displays a time using the long time format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbShortTime*" Then
            ' vbShortTime reaches here for the same reasons as vbLongTime.
            SyntaxBoxControl1.InfoTipText = "<b>vbShortTime</b>  Value = 4 <br><hr>" & vbCrLf & "Displays a time using the short time format specified in your computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbObjectError*" Then
            ' This must precede the vbObject test further down, which also matches vbObjectError.
            ' "Err.Raise vbObjectError + n" stops at the Raise test above before any constant test
            ' is reached.
            SyntaxBoxControl1.InfoTipText = "<b>vbObjectError</b>  Value = -2147221504 <br><hr>" & vbCrLf & "User-defined error numbers should be greater than this value."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbOKOnly*" Then
            ' The button constants vbOKOnly and vbOKCancel share "vbOK" but differ after it, so
            ' both tests are safe in either order.
            SyntaxBoxControl1.InfoTipText = "<b>vbOKOnly</b>  Value = 0 <br><hr>" & vbCrLf & "Displays OK button only."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbOKCancel*" Then
            ' vbOKCancel contains no other button constant's name, so only its own selections
            ' reach here.
            SyntaxBoxControl1.InfoTipText = "<b>vbOKCancel</b>  Value = 1 <br><hr>" & vbCrLf & "Displays OK and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbAbortRetryIgnore*" Then
            ' vbAbortRetryIgnore does not contain "vbRetryCancel", so the two retry-related tests
            ' never overlap.
            SyntaxBoxControl1.InfoTipText = "<b>vbAbortRetryIgnore</b>  Value = 2 <br><hr>" & vbCrLf & "Displays Abort, Retry, and Ignore buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNoCancel*" Then
            ' This must come before the vbYesNo test that follows, because "vbYesNoCancel"
            ' contains "vbYesNo". Placed here, "b = vbYesNoCancel" gets its own tip.
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNoCancel</b>  Value = 3 <br><hr>" & vbCrLf & "Displays Yes, No, and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNo*" Then
            ' A selection containing vbYesNo but not vbYesNoCancel, such as "b = vbYesNo", reaches
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNo</b>  Value = 4 <br><hr>" & vbCrLf & "Displays Yes and No buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbRetryCancel*" Then
            ' vbRetryCancel is the last of the button-set constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbRetryCancel</b>  Value = 5 <br><hr>" & vbCrLf & "Displays Retry and Cancel buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCritical*" Then
            ' The icon constants vbCritical, vbQuestion, vbExclamation and vbInformation do not
            ' overlap, so their order is free.
            SyntaxBoxControl1.InfoTipText = "<b>vbCritical</b>  Value = 16 <br><hr>" & vbCrLf & "Displays Critical Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbQuestion*" Then
            ' "vbYesNo + vbQuestion" contains vbYesNo, so it stops at the vbYesNo branch above.
            ' Only a selection that lacks the earlier constants reaches here.
            SyntaxBoxControl1.InfoTipText = "<b>vbQuestion</b>  Value = 32 <br><hr>" & vbCrLf & "Displays Warning Query icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbYesNo*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbYesNo</b>  Value = 4 <br><hr>" & vbCrLf & "Displays Yes and No buttons."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbExclamation*" Then
            ' vbExclamation follows the same rule: it shows here only if no earlier constant
            ' appears in the selection.
            SyntaxBoxControl1.InfoTipText = "<b>vbExclamation</b>  Value = 48 <br><hr>" & vbCrLf & "Display Warning Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbInformation*" Then
            ' vbInformation follows the same rule as the other icon constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbInformation</b>  Value = 64 <br><hr>" & vbCrLf & "Displays Information Message icon."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton1*" Then
            ' These tips show the value in brackets rather than after an equals sign; that is text
            ' only and does not affect matching.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton1</b>  Value [0] <br><hr>" & vbCrLf & "First button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton2*" Then
            ' The default-button constants differ only in their final digit, so each test catches
            ' just its own name.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton2</b>  Value [256] <br><hr>" & vbCrLf & "Second button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton3*" Then
            ' "vbDefaultButton3" contains none of the other three names, so it lands here.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton3</b>  Value [512] <br><hr>" & vbCrLf & "Third button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDefaultButton4*" Then
            ' vbDefaultButton4 is the last of the default-button constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbDefaultButton4</b>  Value [768] <br><hr>" & vbCrLf & "Fourth button is the default."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbApplicationModal*" Then
            ' vbApplicationModal and vbSystemModal share only "Modal", and each test needs the
            ' full name, so they never collide.
            SyntaxBoxControl1.InfoTipText = "<b>vbApplicationModal</b>  Value [0] <br><hr>" & vbCrLf & "Application modal. The user must respond to the message box before continuing work in the current application."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSystemModal*" Then
            ' This tip is built from three pieces joined with vbCrLf, with a <br> tag between the
            ' two description sentences.
            SyntaxBoxControl1.InfoTipText = "<b>vbSystemModal</b>  Value [4096] <br><hr>" & vbCrLf & "System modal. On Win16 systems, all applications are suspended until the user responds to the message box. <br>" & vbCrLf & "On Win32 systems, this constant provides an application modal message box that always remains on top of any other programs you may have running."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCr*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*vbCrLf*") Then
            SyntaxBoxControl1.InfoTipText = "<b>vbCr</b>  Value [Chr(13)] <br><hr>" & vbCrLf & "Carriage return."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*VbCrLf*" Then
            SyntaxBoxControl1.InfoTipText = "<b>VbCrLf</b>  Value[Chr(13) & Chr(10)] <br><hr>" & vbCrLf & "Carriage return–linefeed combination."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFormFeed*" Then
            ' vbFormFeed contains no other constant name tested before it, so it always lands
            ' here.
            SyntaxBoxControl1.InfoTipText = "<b>vbFormFeed</b>  Value [Chr(12)] <br><hr>" & vbCrLf & "Form feed; not useful in Microsoft Windows."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLf*" Then
            ' "vbLf" does not appear inside "vbCrLf", because those letters are preceded by "Cr"
            ' rather than "vb". This test therefore does not take vbCrLf.
            SyntaxBoxControl1.InfoTipText = "<b>vbLf</b>  Value [Chr(10)] <br><hr>" & vbCrLf & "Line feed."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNewLine*" Then
            ' vbNewLine is tested by containment like the other string constants.
            SyntaxBoxControl1.InfoTipText = "<b>vbNewLine</b>  Value [Chr(13) & Chr(10) or Chr(10)] <br><hr>" & vbCrLf & "Platform-specific newline character; whatever is appropriate for the platform."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNullChar*" Then
            ' This must come before the plain vbNull test further down, which also matches any
            ' selection containing vbNullChar.
            SyntaxBoxControl1.InfoTipText = "<b>vbNullChar</b>  Value [Chr(0)] <br><hr>" & vbCrLf & "Character having the value 0."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNullString*" Then
            ' The doubled quotes inside the literal produce two quote characters in the tip,
            ' showing the zero-length string as a pair of quotes. This branch also sits above the
            ' plain vbNull test, since vbNullString contains vbNull.
            SyntaxBoxControl1.InfoTipText = "<b>vbNullString</b>  Value [String having value 0] <br><hr>" & vbCrLf & "Not the same as a zero-length string (""""); used for calling external procedures."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTab*" Then
            ' "vbVerticalTab" does not contain "vbTab", so this test leaves that constant to its
            ' own branch.
            SyntaxBoxControl1.InfoTipText = "<b>vbTab</b>  Value [Chr(9)] <br><hr>" & vbCrLf & "Horizontal tab."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbVerticalTab*" Then
            ' vbVerticalTab is tested by containment and overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbVerticalTab</b>  Value [Chr(11)] <br><hr>" & vbCrLf & "Vertical tab; not useful in Microsoft Windows."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbUseDefault*" Then
            ' vbUseDefault does not overlap vbUseSystemDayOfWeek; they share only "vbUse".
            SyntaxBoxControl1.InfoTipText = "<b>vbUseDefault</b>  Value [-2] <br><hr>" & vbCrLf & "Use default from computer's regional settings."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbTrue*" Then
            ' vbTrue lands here through containment. The exact True test above does not take it,
            ' because the selection is longer than that word.
            SyntaxBoxControl1.InfoTipText = "<b>vbTrue</b>  Value [-1] <br><hr>" & vbCrLf & "True"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFalse*" Then
            ' vbFalse passed the exact False test above for the same reason and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>vbFalse</b>  Value [0] <br><hr>" & vbCrLf & "False"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbEmpty*" Then
            ' vbEmpty passes both the exact Empty test and the IsEmpty prefix test, and reaches
            ' this containment test.
            SyntaxBoxControl1.InfoTipText = "<b>vbEmpty</b>  Value [0] <br><hr>" & vbCrLf & "Uninitialized (default)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbNull*" Then
            ' This is placed after vbNullChar and vbNullString, both of which contain vbNull, so
            ' only the plain constant or a selection with neither longer name reaches here.
            SyntaxBoxControl1.InfoTipText = "<b>vbNull</b>  Value [1] <br><hr>" & vbCrLf & "Contains no valid data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbInteger*" Then
            ' The VarType constants follow. "t = vbInteger" contains the name and stops here.
            SyntaxBoxControl1.InfoTipText = "<b>vbInteger</b>  Value [2] <br><hr>" & vbCrLf & "Integer subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbLong*" Then
            ' vbLongTime, which also contains vbLong, is tested well above, so only the plain type
            ' constant reaches this branch.
            SyntaxBoxControl1.InfoTipText = "<b>vbLong</b>  Value [3] <br><hr>" & vbCrLf & "Long subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbSingle*" Then
            ' The exact Sin prefix test above does not take "vbSingle", because it starts with vb.
            SyntaxBoxControl1.InfoTipText = "<b>vbSingle</b>  Value [4] <br><hr>" & vbCrLf & "Single subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDouble*" Then
            ' vbDouble is tested by containment and overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbDouble</b>  Value [5] <br><hr>" & vbCrLf & "Double subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbCurrency*" Then
            ' vbCurrency overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbCurrency</b>  Value [6] <br><hr>" & vbCrLf & "Currency subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDate*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbDate</b>  Value [7] <br><hr>" & vbCrLf & "Date subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbString*" Then
            ' The exact String test far above does not take "vbString", so the containment test
            ' here does.
            SyntaxBoxControl1.InfoTipText = "<b>vbString</b>  Value [8] <br><hr>" & vbCrLf & "String subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbObject*" Then
            ' This is placed after the vbObjectError test, so only selections without that longer
            ' name reach the plain object constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbObject</b>  Value [9] <br><hr>" & vbCrLf & "Object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbError*" Then
            ' vbError is tested by containment; "vbObjectError" does not contain "vbError", so
            ' there is no clash.
            SyntaxBoxControl1.InfoTipText = "<b>vbError</b>  Value [10] <br><hr>" & vbCrLf & "Error subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbBoolean*" Then
            ' vbBoolean is tested by containment and overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbBoolean</b>  Value [11] <br><hr>" & vbCrLf & "Boolean subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbVariant*" Then
            ' vbVariant is tested by containment and overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbVariant</b>  Value [12] <br><hr>" & vbCrLf & "Variant (used only for arrays of variants)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDataObject*" Then
            ' vbDataObject does not contain "vbObject", because its letters are preceded by "Data"
            ' rather than "vb". The vbObject test above therefore leaves it here.
            SyntaxBoxControl1.InfoTipText = "<b>vbDataObject</b>  Value [13] <br><hr>" & vbCrLf & "Data access object"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbDecimal*" Then
            ' vbDecimal is tested by containment and overlaps with no other constant.
            SyntaxBoxControl1.InfoTipText = "<b>vbDecimal</b>  Value [14] <br><hr>" & vbCrLf & "Decimal subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbByte*" Then
            ' "vbByte" does not start with CByte, so the conversion test far above never takes it.
            SyntaxBoxControl1.InfoTipText = "<b>vbByte</b>  Value [17] <br><hr>" & vbCrLf & "Byte subtype"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbArray*" Then
            ' The Array prefix test at the top needs Array as the first characters, so "vbArray"
            ' passes it and lands here.
            SyntaxBoxControl1.InfoTipText = "<b>vbArray</b>  Value [8192] <br><hr>" & vbCrLf & "Array"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "Unescape*" Then
            ' This tip is laid out differently from the other functions: the whole signature is
            ' bold without the red name, the description sits beside it, and an italic argument
            ' note follows the rule.
            SyntaxBoxControl1.InfoTipText = "<b>Unescape(charString)</b>  Decodes a string encoded with the Escape function.  <br><hr>" & vbCrLf & "(<i>charString</i> Required. String expression to be decoded.)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*vbFalse*" Then
            SyntaxBoxControl1.InfoTipText = "<b>vbFalse</b>  Value [0] <br><hr>" & vbCrLf & "(<i>charString</i> Required. String expression to be decoded.)"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = Me.ImageListAuto.Images(5)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If
    End Function

End Class
