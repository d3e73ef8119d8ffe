Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the VBScript button by loading and showing the completion list in whichever child
    ''' window is active at the moment of the click.
    ''' </summary>
    Private Sub ButtonVBScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVBScript.Click
        ' The return value is discarded; only the effect on the active editor matters here.
        VBScriptKeywords()
    End Sub

    ''' <summary>
    ''' Replaces the active editor's completion list with the VBScript entries and opens it at the
    ''' caret. It follows a fixed order: clear, begin load, add each entry, end load, then set the
    ''' position and make the list visible. The function has no As clause and assigns no result, so
    ''' it returns Nothing as Object.
    ''' </summary>
    Function VBScriptKeywords()
        ' From here on, any run-time error moves execution to the next statement instead of
        ' leaving the function. Every step below can therefore fail silently, and later steps
        ' still run.
        On Error Resume Next
        ' CType yields Nothing when no MDI child is active. It raises an InvalidCastException when
        ' the active child is not an EditDocument. With Resume Next in effect, that exception is
        ' skipped and ActiveDoc keeps whatever it held from the previous call.
        ActiveDoc = CType(ActiveMdiChild, EditDocument)

        ' The caret is read before the guard below is tested. If ActiveDoc is Nothing here, the
        ' resulting error is skipped and cp keeps its earlier value.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Passes when the cast above succeeded in this call, because ActiveDoc then refers to the
        ' active child itself. After a failed cast, ActiveDoc still refers to an earlier
        ' EditDocument or is Nothing. Either way it is a different object from a child that is not
        ' an EditDocument, so the block is skipped. With no active child, both sides are Nothing
        ' and the test passes, but every call inside then raises and is skipped.
        If ActiveMdiChild Is ActiveDoc Then

            'VBScript Autocomplete
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = Me.ImageListVB
            ' The same control can still hold entries from an earlier load, for example the
            ' host-scripting list. Clearing first leaves only the entries added below.
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' Begins the batch of additions. It is paired with AutoListEndLoad after the last
            ' entry, and all AutoListAdd calls must stay between the two.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()

            ' Entries take four arguments: a name, the text that goes with it, a description, and
            ' an icon index into ImageListVB. The two class events come first and use icon 7. The
            ' remaining entries run in alphabetical order of the first string, and a new entry
            ' belongs at its alphabetical place.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("_Initialize", "_Initialize", "Occurs when an instance of the associated class is created", 7)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("_Terminate", "_Terminate", "Occurs when an instance of the associated class is terminated", 7)
            ' Functions use icon 1, and their second string is the name followed by an opening
            ' parenthesis, so the argument list is already started. For Abs the text is "Abs(".
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Abs", "Abs(", "Returns the absolute value of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Array", "Array(", "Returns a Variant containing an array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Asc", "Asc(", "Returns the ANSI character code corresponding to the first letter in a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Atn", "Atn(", "Returns the arctangent of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CBool", "CBool(", "Returns an expression that has been converted to a Variant of subtype Boolean", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CByte", "CByte(", "Returns an expression that has been converted to a Variant of subtype Byte", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CCur", "CCur(", "Returns an expression that has been converted to a Variant of subtype Currency", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CDate", "CDate(", "Returns an expression that has been converted to a Variant of subtype Date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CDbl", "CDbl(", "Returns an expression that has been converted to a Variant of subtype Double", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Chr", "Chr(", "Returns the character associated with the specified ANSI character code", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CInt", "CInt(", "Returns an expression that has been converted to a Variant of subtype Integer", 1)
            ' A leading dot in the second string marks a member that follows an object reference,
            ' here a method of the Err object. Methods keep icon 1 like the functions.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Clear", ".Clear", "Clears all property settings of the Err object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CLng", "CLng(", "Returns an expression that has been converted to a Variant of subtype Long", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Cos", "Cos(", "Returns the cosine of an angle", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateObject", "CreateObject(", "Creates and returns a reference to an Automation object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CSng", "CSng(", "Returns an expression that has been converted to a Variant of subtype Single", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CStr", "CStr(", "Returns an expression that has been converted to a Variant of subtype String", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Date", "Date(", "Returns the current system date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateAdd", "DateAdd(", "Returns a date to which a specified time interval has been added", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateDiff", "DateDiff(", "Returns the number of intervals between two dates", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DatePart", "DatePart(", "Returns the specified part of a given date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateSerial", "DateSerial(", "Returns a Variant of subtype Date for a specified year, month, and day", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateValue", "DateValue(", "Returns a Variant of subtype Date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Day", "Day(", "Returns a whole number between 1 and 31, inclusive, representing the day of the month", 1)
            ' Intrinsic objects use icon 4, and their second string is the bare name, with neither
            ' a dot nor a parenthesis.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Debug", "Debug", "An intrinsic global object that can send output to a script debugger, such as the Microsoft Script Debugger", 4)
            ' Properties use icon 2 and carry a leading dot. Description, HelpContext, HelpFile,
            ' Number and Source are Err properties.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Description", ".Description", "Returns or sets a descriptive string associated with an error", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Err", "Err", "Contains information about run-time errors. Accepts the Raise and Clear methods for generating and clearing run-time errors", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Escape", "Escape(", "Encodes a string so it contains only ASCII characters", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Eval", "Eval(", "Evaluates an expression and returns the result", 1)
            ' Execute, Replace and Test, each with a leading dot, are RegExp methods. They carry
            ' icon 1 and an opening parenthesis like the other methods.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Execute", ".Execute(", "Executes a regular expression search against a specified string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Exp", "Exp(", "Returns e (the base of natural logarithms) raised to a power", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Filter", "Filter(", "Returns a zero-based array containing a subset of a string array based on a specified filter criteria", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FirstIndex", ".FirstIndex", "Returns the position in a search string where a match occurs", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Fix", "Fix(", "Returns the integer portion of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FormatCurrency", "FormatCurrency(", "Returns an expression formatted as a currency value using the currency symbol defined in the system control panel", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FormatDateTime", "FormatDateTime(", "Returns an expression formatted as a date or time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FormatNumber", "FormatNumber(", "Returns an expression formatted as a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FormatPercent", "FormatPercent(", "Returns an expression formatted as a percentage (multiplied by 100) with a trailing % character", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetLocale", "GetLocale(", "Returns the current locale ID value.", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetObject", "GetObject(", "Returns a reference to an Automation object from a file", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetRef", "GetRef(", "Returns a reference to a procedure that can be bound to an event", 1)
            ' Global, IgnoreCase and Pattern are RegExp properties, and FirstIndex, Length and
            ' Value are Match properties. All use icon 2 with a leading dot.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Global", ".Global", "Sets or returns a Boolean value that indicates if a pattern should match all occurrences in an entire search string or just the first one", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("HelpContext", ".HelpContext", "Sets or returns a context ID for a topic in a Help File", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("HelpFile", ".HelpFile", "Sets or returns a fully qualified path to a Help File", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Hex", "Hex(", "Returns a string representing the hexadecimal value of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Hour", "Hour(", "Returns a whole number between 0 and 23, inclusive, representing the hour of the day", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IgnoreCase", ".IgnoreCase", "Sets or returns a Boolean value that indicates if a pattern search is case-sensitive or not", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("InputBox", "InputBox(", "Displays a prompt in a dialog box, waits for the user to input text or click a button, and returns the contents of the text box", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("InStr", "InStr(", "Returns the position of the first occurrence of one string within another", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("InStrRev", "InStrRev(", "Returns the position of an occurrence of one string within another, from the end of string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Int", "Int(", "Returns the integer portion of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsArray", "IsArray(", "Returns a Boolean value indicating whether a variable is an array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsDate", "IsDate(", "Returns a Boolean value indicating whether an expression can be converted to a date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsEmpty", "IsEmpty(", "Returns a Boolean value indicating whether a variable has been initialized", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsNull", "IsNull(", "Returns a Boolean value that indicates whether an expression contains no valid data (Null)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsNumeric", "IsNumeric(", "Returns a Boolean value indicating whether an expression can be evaluated as a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsObject", "IsObject(", "Returns a Boolean value indicating whether an expression references a valid Automation object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Join", "Join(", "Returns a string created by joining a number of substrings contained in an array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LBound", "LBound(", "Returns the smallest available subscript for the indicated dimension of an array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LCase", "LCase(", "Returns a string that has been converted to lowercase", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Left", "Left(", "Returns a specified number of characters from the left side of a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Len", "Len(", "Returns the number of characters in a string or the number of bytes required to store a variable", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Length", ".Length", "Returns the length of a match found in a search string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LoadPicture", "LoadPicture(", "Returns a picture object. Available only on 32-bit platforms", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Log", "Log(", "Returns the natural logarithm of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LTrim", "LTrim(", "Returns a copy of a string without leading spaces", 1)
            ' Match, Matches and RegExp are listed as objects with icon 4 and no dot.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Match", "Match", "Provides access to the read-only properties of a regular expression match", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Matches", "Matches", "Collection of regular expression Match objects", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Mid", "Mid(", "Returns a specified number of characters from a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Minute", "Minute(", "Returns a whole number between 0 and 59, inclusive, representing the minute of the hour", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Month", "Month(", "Returns a whole number between 1 and 12, inclusive, representing the month of the year", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MonthName", "MonthName(", "Returns a string indicating the specified month", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MsgBox", "MsgBox(", "Displays a message in a dialog box", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Now", "Now(", "Returns the current date and time according to the setting of your computer's system date and time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Number", ".Number", "Returns or sets a numeric value specifying an error. Number is the Err object's default property", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Oct", "Oct(", "Returns a string representing the octal value of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Pattern", ".Pattern", "Sets or returns the regular expression pattern being searched for", 2)
            ' Raise is the only Err method that opens an argument list; Clear has no parenthesis.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Raise", ".Raise(", "Generates a run-time error", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RegExp", "RegExp", "Provides simple regular expression support", 4)
            ' Two entries share the name Replace. This one, with a leading dot, is the RegExp
            ' method. The next, with no dot, is the string function. Their second strings and
            ' descriptions are what tell them apart.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Replace", ".Replace(", "Replaces text found in a regular expression search", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Replace", "Replace(", "Returns a string in which a specified substring has been replaced with another substring a specified number of times", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RGB", "RGB(", "Returns a whole number representing an RGB color value", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Right", "Right(", "Returns a specified number of characters from the right side of a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Rnd", "Rnd(", "Returns a random number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Round", "Round(", "Returns a number rounded to a specified number of decimal places.", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RTrim", "RTrim(", "Returns a copy of a string without trailing spaces", 1)
            ' The ScriptEngine group uses the function icon 1 but adds no parenthesis, so only the
            ' bare name goes with each entry.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngine", "ScriptEngine", "Returns a string representing the scripting language in use", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineBuildVersion", "ScriptEngineBuildVersion", "Returns the build version number of the scripting engine in use", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineMajorVersion", "ScriptEngineMajorVersion", "Returns the major version number of the scripting engine in use", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineMinorVersion", "ScriptEngineMinorVersion", "Returns the minor version number of the scripting engine in use", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Second", "Second(", "Returns a whole number between 0 and 59, inclusive, representing the second of the minute", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SetLocale", "SetLocale(", "Sets the global locale and returns the previous locale", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sgn", "Sgn(", "Returns an integer indicating the sign of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sin", "Sin(", "Returns the sine of an angle", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Source", ".Source", "Returns or sets the name of the object or application that originally generated the error", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Space", "Space(", "Returns a string consisting of the specified number of spaces", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Split", "Split(", "Returns a zero-based, one-dimensional array containing a specified number of substrings", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sqr", "Sqr(", "Returns the square root of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StrComp", "StrComp(", "Returns a value indicating the result of a string comparison", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("String", "String(", "Returns a repeating character string of the length specified", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StrReverse", "StrReverse(", "Returns a string in which the character order of a specified string is reversed", 1)
            ' SubMatches carries a leading dot like a property but uses the object icon 4,
            ' matching its description as a collection.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SubMatches", ".SubMatches", "Collection of regular expression submatch strings", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Tan", "Tan(", "Returns the tangent of an angle", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Test", ".Test(", "Executes a regular expression search against a specified string and returns a Boolean value that indicates if a pattern match was found", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Time", "Time(", "Returns a Variant of subtype Date indicating the current system time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Timer", "Timer(", "Returns the number of seconds that have elapsed since 12:00 AM (midnight)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("TimeSerial", "TimeSerial(", "Returns a Variant of subtype Date containing the time for a specific hour, minute, and second", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("TimeValue", "TimeValue(", "Returns a Variant of subtype Date containing the time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Trim", "Trim(", "Returns a copy of a string without both leading and trailing spaces", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("TypeName", "TypeName(", "Returns a string that provides Variant subtype information about a variable", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UBound", "UBound(", "Returns the largest available subscript for the indicated dimension of an array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UCase", "UCase(", "Returns a string that has been converted to uppercase", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Unescape", "Unescape(", "Decodes a string encoded with the Escape function", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Value", ".Value", "Returns the value or text of a match found in a search string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("VarType", "VarType(", "Returns a value indicating the subtype of a variable", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Weekday", "Weekday(", "Returns a whole number representing the day of the week", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WeekdayName", "WeekdayName(", "Returns a string indicating the specified day of the week", 1)
            ' Write and Writeline are Debug methods, so they have a leading dot and an opening
            ' parenthesis.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Write", ".Write(", "Sends strings to the script debugger", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Writeline", ".Writeline(", "Sends strings to the script debugger, followed by a newline character", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Year", "Year(", "Returns a whole number representing the year", 1)

            ' Closes the batch opened by AutoListBeginLoad. The position and visibility are set
            ' only after this call, once the whole list is loaded.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ' The caret is read again here, not taken from cp, and New builds a separate TextPoint
            ' from its X and Y. For a caret at X 12, Y 3 the list is anchored at TextPoint(12, 3).
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ' Showing the list is the final step, after the icons, the entries and the position
            ' are all in place.
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True

        End If

    End Function

    ''' <summary>
    ''' Handles the second button by loading the host-scripting keyword list into the active editor,
    ''' in the same way the VBScript button loads its list.
    ''' </summary>
    Private Sub ButtonWSH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWSH.Click
        ' As with VBScriptKeywords, any return value is discarded and only the effect on the
        ' active editor matters.
        WSHKeywords()
    End Sub

End Class
