Option Strict Off
Option Explicit On 

Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Text
Imports System.Web
Imports System.Xml
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Security.Permissions
Imports System.Security.Principal
Imports System.Windows.Forms
Imports Keyoti.RapidSpell

Imports Syncfusion.Edit
Imports Syncfusion.Grid
Imports Syncfusion.Grid.Design
Imports asEditorLib.Misc

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinForm

Imports Comzept.FxLib
Imports VeldaZa.TimeForm
Imports VeldaZa.Utils
Imports asEditorLib
Imports Infragistics.Win.UltraWinStatusBar
Imports System.Data.OleDb

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Public functions "

    ''' <summary>
    ''' Fills the active editor window's completion list with JScript built-ins and opens the list
    ''' at the caret. The method first stores the active MDI child in the shared ActiveDoc field and
    ''' checks that this window really is the active one. It then works on that window's
    ''' SyntaxBoxControl1 in a fixed order: assign the icon list, clear old entries, begin a load,
    ''' add each entry, end the load, set the list position from the caret, and make the list
    ''' visible. Each entry is a hard-coded call with a display label, the text to insert, a
    ''' description and an icon index. The whole body runs under On Error Resume Next, so no error
    ''' reaches the caller, and the return value is always Nothing.
    ''' </summary>
    Public Function JScriptKeywords()
        ' Any statement below that raises an error is skipped, and execution goes on with the next
        ' one. A bad entry or a missing window therefore never surfaces as an exception, but
        ' failures are silent, and the list can end up partly filled or not shown at all. Worked
        ' case: with no editor open, each SyntaxBoxControl1 access below fails and is passed over
        ' in turn until the method returns Nothing.
        On Error Resume Next
        ' ActiveMdiChild is the focused child form of this MDI parent, or Nothing when none is
        ' open. ActiveDoc is declared outside this method, so the value stored here stays behind
        ' for any other MainForm code that reads it after this call.
        ActiveDoc = ActiveMdiChild
        ' This is the first member access through ActiveDoc. If ActiveDoc holds Nothing, the read
        ' raises an error that is skipped, and the caret is not read here.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' This identity test runs before the list is touched. If the assignment above raised and
        ' was skipped, ActiveDoc still holds its earlier value, and the test keeps the entries out
        ' of a window that is no longer active. With no child open, both sides are Nothing and the
        ' test is True, so every call inside fails and is skipped.
        If ActiveMdiChild Is ActiveDoc Then
#Region " Keywords definition "
            ' The image list must be assigned before entries are added, because the fourth
            ' AutoListAdd argument is an index into it. In the calls below, index 1 goes with
            ' methods and functions, 2 with properties and constants, 3 with objects and
            ' constructors, and 4 with GetObject and the ScriptEngine functions.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListVB
            ' Clearing first makes the fill repeatable. Without it, a second call would leave two
            ' copies of every entry, and any entries loaded earlier for another language would
            ' stay mixed in with these.
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' Every AutoListAdd call sits between this call and AutoListEndLoad, so the control
            ' receives the whole set as one load. The list's position and visibility are set only
            ' after that load is closed.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            ' The arguments are, in order: the label shown in the list, the text inserted when the
            ' entry is chosen, the description text, and the icon index. Here the insert text is
            ' the whole range, so choosing this entry writes ".$1...$9" and the user cuts it down
            ' to a single number by hand.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("$1...$9", ".$1...$9", "Returns the nine most-recently memorized portions found during pattern matching. Read-only", 2)
            ' This follows the same pattern as the entry above: ".0...n" stands for an index into
            ' an arguments object and is inserted literally as written.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("0...n", ".0...n", "Returns the actual value of individual arguments from an arguments object returned by the arguments property of an executing function", 2)
            ' Member entries start their insert text with a dot, and functions that take arguments
            ' end with an open parenthesis. Choosing abs therefore writes ".abs(", and the user
            ' types the argument and the closing parenthesis.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("abs", ".abs(", "Returns the absolute value of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("acos", ".acos(", "Returns the arccosine of a number ", 1)
            ' Global constructors and objects carry no leading dot, because they start an
            ' expression rather than follow an object.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ActiveXObject", "ActiveXObject(", "Enables and returns a reference to an Automation object", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("anchor", ".anchor", "Places an HTML anchor with a NAME attribute around specified text in the object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("apply", "apply(", "Applies a method of an object, substituting another object for the current object", 1)
            ' Two entries share the label arguments. This one is the Function property, inserted
            ' with a dot and icon 2. The next is the global object, inserted bare with icon 3. The
            ' list therefore shows two rows with the same label that differ only by icon and
            ' description.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("arguments", ".arguments", "Returns the arguments object for the currently executing Function object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("arguments", "arguments", "An object representing the arguments to the currently executing function, and the functions that called it", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Array", "Array(", "Provides support for creation of arrays of any data type", 3)
            ' Rows run in case-insensitive alphabetical order of their labels. Adding a new row at
            ' its place in that order keeps this block easy to check against the list the user
            ' sees.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("asin", ".asin(", "Returns the arcsine of a number ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("atan", ".atan(", " Returns the arctangent of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("atan2", ".atan2(", "Returns the angle (in radians) from the X axis to a point (y,x)", 1)
            ' Methods that take no arguments insert the complete call, as "()" or "( )", so
            ' nothing more needs typing. Any spacing inside the parentheses is written into the
            ' code exactly as it appears here.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("atEnd", ".atEnd()", "Returns a Boolean value indicating if the enumerator is at the end of the collection.", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("big", ".big()", "Places HTML <BIG> tags around text in a String object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("blink", ".blink()", "Places HTML <BLINK> tags around text in a String object. ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("bold", ".bold()", "Places HTML <B> tags around text in a String object.", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Boolean", "Boolean(", "Creates a new Boolean value", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("call", "call(", "Calls a method of an object, substituting another object for the current object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("callee", ".callee", "Returns the Function object being executed, that is, the body text of the specified Function object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("caller", ".caller", "Returns a reference to the function that invoked the current function", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ceil", ".ceil(", "Returns the smallest integer greater than or equal to its numeric argument", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("charAt", ".charAt(", "Returns the character at the specified index", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("charCodeAt", ".charCodeAt(", "Returns the Unicode encoding of the specified character", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("compile", ".compile(", "Compiles a regular expression into an internal format", 1)
            ' When one name belongs to several objects, the object name is appended to the label
            ' in parentheses while the insert text stays the same. Both concat rows insert
            ' ".concat(" and differ only in label and description.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("concat(Array)", ".concat(", "Returns a new array consisting of a combination of two arrays ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("concat(String)", ".concat(", "Returns a String object containing the concatenation of two supplied strings ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("constructor", ".constructor", "Specifies the function that creates an object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("cos", ".cos(", "Returns the cosine of a number", 1)
            ' Constructor entries end with an open parenthesis so that arguments can follow
            ' directly, for example Date( completed by the user to Date(0).
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Date", "Date(", "Enables basic storage and retrieval of dates and times", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Debug", "Debug", "An intrinsic global object that can send output to a script debugger, such as the Microsoft Script Debugger", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("decodeURI", "decodeURI(", "Returns the unencoded version of an encoded Uniform Resource Identifier (URI)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("decodeURIComponent", "decodeURIComponent(", "Returns the unencoded version of an encoded component of a Uniform Resource Identifier (URI)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("description", ".description", "Returns or sets the descriptive string associated with a specific error", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("dimensions", ".dimensions( )", "Returns the number of dimensions in a VBArray", 1)
            ' Property and constant entries use icon 2 and insert no parenthesis. Numbers inside
            ' descriptions, like the value quoted here, are display text only; nothing in this
            ' method computes or checks them.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("E", ".E", "Returns Euler's constant, the base of natural logarithms. The E property is approximately equal to 2.718", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("encodeURI", "encodeURI(", "Encodes a text string as a valid Uniform Resource Identifier (URI)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("encodeURIComponent", "encodeURIComponent(", "Encodes a text string as a valid component of a Uniform Resource Identifier (URI)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Enumerator", "Enumerator(", "An intrinsic object that provides basic mathematics functionality and constants", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Error", "Error(", "Contains information about errors", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("escape", "escape(", "Encodes String objects so they can be read on all computers", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("eval", "eval(", "Evaluates JScript code and executes it", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exec", ".exec(", "Executes a search on a string using a regular expression pattern, and returns an array containing the results of that search", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("exp", ".exp(", "Returns e (the base of natural logarithms) raised to a power ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fixed", ".fixed( )", "Places HTML <TT> tags around text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("floor", ".floor(", "Returns the greatest integer less than or equal to its numeric argument ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fontcolor", ".fontcolor(", "Places an HTML <FONT> tag with the COLOR attribute around the text in a String object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fontsize", ".fontsize(", " Places an HTML <FONT> tag with the SIZE attribute around the text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("fromCharCode", ".fromCharCode(", "Returns a string from a number of Unicode character values", 1)
            ' Function inserts its bare name with no parenthesis, unlike the other constructor
            ' entries in this block.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Function", "Function", "Creates a new function", 3)
            ' The Date getters all follow one pattern: a dot, the name, a closed "( )" and icon 1.
            ' Local and UTC pairs such as getHours and getUTCHours sit apart in the list because
            ' their labels sort differently.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getDate", ".getDate( )", "Returns the day of the month value in a Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getDay", ".getDay( )", "Returns the day of the week value in a Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getFullYear", ".getFullYear( )", "Returns the year value in the Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getHours", ".getHours( )", "Returns the hours value in a Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getItem", ".getItem(", "Returns the item at the specified location ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getMilliseconds", ".getMilliseconds( )", "Returns the milliseconds value in a Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getMinutes", ".getMinutes( )", "Returns the minutes value in a Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getMonth", ".getMonth( )", " Returns the month value in the Date object using local time", 1)
            ' GetObject and the four ScriptEngine functions further down are the only entries that
            ' use icon 4.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetObject", "GetObject(", "Returns a reference to an Automation object from a file", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getSeconds", ".getSeconds( )", "Returns the seconds value in a Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getTime", ".getTime( )", "Returns the time value in a Date object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getTimezoneOffset", ".getTimezoneOffset( )", " Returns the difference in minutes between the time on the host computer and Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCDate", ".getUTCDate( )", "Returns the date in a Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCDay", ".getUTCDay( )", "Returns the day of the week value in a Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCFullYear", ".getUTCFullYear( )", " Returns the year value in a Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCHours", ".getUTCHours( )", "Returns the hours value in a Date object using Universal Coordinated Time (UTC). ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCMilliseconds", ".getUTCMilliseconds( )", "Returns the milliseconds value in a Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCMinutes", ".getUTCMinutes( )", "Returns the minutes value in a Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCMonth", ".getUTCMonth( )", "Returns the month value in a Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getUTCSeconds", ".getUTCSeconds( )", "Returns the seconds value in a Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getVarDate", ".getVarDate( )", "Returns the VT_DATE value in a Date object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getYear", ".getYear( )", "Returns the year value in a Date object", 1)
            ' The regular expression flag properties global, ignoreCase and multiline are related
            ' only through their descriptions. The list has no grouping, so each one lands
            ' wherever its label sorts.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("global", ".global", "Returns a Boolean value indicating the state of the global flag (g) used with a regular expression. Default is false. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("hasOwnProperty", ".hasOwnProperty(", "Returns a Boolean value indicating whether an object has a property with the specified name ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ignoreCase", ".ignoreCase", "Returns a Boolean value indicating the state of the ignoreCase flag (i) used with a regular expression. Default is false. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("index ", ".index", "Returns the character position where the first successful match begins in a searched string. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("indexOf", ".indexOf(", "Returns the character position where the first occurrence of a substring occurs within a String object ", 1)
            ' Global values such as Infinity are inserted bare with icon 2, since they stand on
            ' their own rather than follow an object.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Infinity", "Infinity", "Returns an initial value of Number.POSITIVE_INFINITY", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("input", ".input", "Returns the string against which a regular expression search was performed. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsEnumerable", ".IsEnumerable", "Returns a Boolean value indicating whether a specified property is part of an object and if it is enumerable", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("isFinite", ".isFinite(", "Returns a Boolean value that indicates if a supplied number is finite ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("isNaN", ".isNaN(", "Returns a Boolean value that indicates whether a value is the reserved value NaN (not a number) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("isPrototypeOf(", ".isPrototypeOf", "Returns a Boolean value indicating whether an object exists in another object's prototype chain ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("italics", ".italics( )", "Places HTML <I> tags around text in a String object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("item", ".item( )", "Returns the current item in the collection ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("join", ".join(", "Returns a string value consisting of all the elements of an array concatenated together and separated by the specified separator character ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lastIndex", ".lastIndex", "Returns the character position where the next match begins in a searched string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lastIndexOf", ".lastIndexOf(", " Returns the last occurrence of a substring within a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lastMatch", ".lastMatch", "Returns the last matched characters from any regular expression search. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lastParen", ".lastParen", "Returns the last parenthesized submatch from any regular expression search, if any. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("lbound", ".lbound", "Returns the lowest index value used in the specified dimension of a VBArray", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("leftContext", ".leftContext", "Returns the characters from the beginning of a searched string up to the position before the beginning of the last match. Read-only", 2)
            ' Four rows insert the same ".length" text. The suffix in parentheses on each label
            ' tells the user which object's length the description covers.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length(arguments)", ".length", "Returns the actual number of arguments passed to a function by the caller", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length(Array)", ".length", "Returns an integer value one higher than the highest element defined in an array", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length(Function)", ".length", "Returns the number of arguments defined for a function", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length(String)", ".length", "Returns the length of a String object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("link", ".link(", "Places an HTML anchor with an HREF attribute around the text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LN10", ".LN10", "Returns the natural logarithm of 10", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LN2", ".LN2", "Returns the natural logarithm of 2", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("localeCompare", ".localeCompare(", "Returns a value indicating whether two strings are equivalent in the current locale", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("log", ".log(", "Returns the natural logarithm of a number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LOG10E", ".LOG10E", "Returns the base-10 logarithm of e, Euler's constant", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LOG2E", ".LOG2E", "Returns the base-2 logarithm of e, Euler's constant", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("match", ".match(", "Executes a search on a string using a regular expression pattern, and returns an array containing the results of that search", 1)
            ' Math is used only as a holder for its members, so its insert text ends with a dot
            ' rather than a parenthesis, ready for a member name such as PI.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Math", "Math.", "An intrinsic object that provides basic mathematics functionality and constants", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("max", ".max(", "Returns the greater of zero or more supplied numeric expressions", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MAX_VALUE", ".MAX_VALUE", "Returns the largest number representable in JScript. Equal to approximately 1.79E+308", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("message", ".message", "Returns an error message string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("min", ".min(", "Returns the lesser of zero or more supplied numeric expressions", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MIN_VALUE", ".MIN_VALUE", "Returns the number closest to zero representable in JScript. Equal to approximately 5.00E-324", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("moveFirst", ".moveFirst( )", "Resets the current item in the collection to the first item", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("moveNext", ".moveNext( )", "Moves the current item to the next item in the collection", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("multiline", ".multiline", "Returns a Boolean value indicating the state of the multiline flag (m) used with a regular expression. Default is false. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("name", ".name", "Returns the name of an error", 2)
            ' NaN appears under two labels with the same insert text. As with length and concat,
            ' the suffix names the object that the description belongs to.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("NaN(Global)", ".NaN", "Returns the special value NaN indicating that an expression is not a number", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("NaN(Number)", ".NaN", "A special value that indicates an arithmetic expression returned a value that was not a number", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("NEGATIVE_INFINITY", ".NEGATIVE_INFINITY", "Returns a value more negative than the largest negative number (-Number.MAX_VALUE) representable in JScript", 2)
            ' These labels differ only by case. "number" is the Error property with icon 2, and
            ' "Number" on the next line is the constructor with icon 3. They are separate JScript
            ' names, so both entries stay.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("number", ".number", "Returns or sets the numeric value associated with a specific error. The Error object's default property is number", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Number", "Number(", "An object representation of the number data type and placeholder for numeric constants", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Object", "Object(", "Provides functionality common to all JScript objects", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("parse", ".parse(", "Parses a string containing a date, and returns the number of milliseconds between that date and midnight, January 1, 1970", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("parseFloat", "parseFloat(", "Returns a floating-point number converted from a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("parseInt", "parseInt(", "Returns an integer converted from a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("PI", ".PI", "Returns the ratio of the circumference of a circle to its diameter, approximately 3.141592653589793.", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pop", ".pop( )", "Returns a floating-point number converted from a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("POSITIVE_INFINITY", ".POSITIVE_INFINITY", "Returns a value larger than the largest number (Number.MAX_VALUE) that can be represented in JScript", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("pow", ".pow(", "Returns the value of a base expression taken to a specified power", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("prototype", ".prototype", "Returns a reference to the prototype for a class of objects", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("push", ".push(", "Appends new elements to an array, and returns the new length of the array", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("random", ".random( )", "Returns a pseudorandom number between 0 and 1", 1)
            ' RegExp has two entries. This one inserts "RegExp." for the global object's match
            ' properties such as lastMatch. The next one, labelled Regular Expression, inserts
            ' "RegExp(" to construct a pattern object.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RegExp", "RegExp.", "An intrinsic global object that stores information about the results of regular expression pattern matches", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Regular Expression", "RegExp(", "An object that contains a regular expression pattern along with flags that identify how to apply the pattern", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("replace", ".replace(", "Returns a copy of a string with text replaced using a regular expression or search string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("reverse", ".reverse( )", "Returns an Array object with the elements reversed", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("rightContext", ".rightContext", "Returns the characters from the position following the last match to the end of the searched string. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("round", ".round(", "Returns a supplied numeric expression rounded to the nearest integer", 1)
            ' The ScriptEngine functions take no arguments, so they insert a complete call with
            ' empty parentheses.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngine", "ScriptEngine()", "Returns a string representing the scripting language in use", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineBuildVersion", "ScriptEngineBuildVersion()", "Returns the build version number of the scripting engine in use", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineMajorVersion", "ScriptEngineMajorVersion()", "Returns the major version number of the scripting engine in use", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptEngineMinorVersion", "ScriptEngineMinorVersion()", "Returns the minor version number of the scripting engine in use", 4)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("search", ".search(", "Returns the position of the first substring match in a regular expression search ", 1)
            ' The setters differ from the matching getters only in ending with an open
            ' parenthesis, because each one takes the new value as an argument.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setDate", ".setDate(", "Sets the numeric date of the Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setFullYear", ".setFullYear(", "Sets the year value in the Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setHours", ".setHours(", "Sets the hour value in the Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setMilliseconds", ".setMilliseconds(", "Sets the milliseconds value in the Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setMinutes", ".setMinutes(", "Sets the minutes value in the Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setMonth", ".setMonth(", "Sets the month value in the Date object using local time", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setSeconds", ".setSeconds(", "Sets the seconds value in the Date object using local time ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setTime", ".setTime(", "Sets the date and time value in the Date object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCDate", ".setUTCDate(", " Sets the numeric date in the Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCFullYear", ".setUTCFullYear(", "Sets the year value in the Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCHours", ".setUTCHours(", "Sets the hours value in the Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCMilliseconds", ".setUTCMilliseconds(", " Sets the milliseconds value in the Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCMinutes", ".setUTCMinutes(", "Sets the minutes value in the Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCMonth", ".setUTCMonth(", "Sets the month value in the Date object using Universal Coordinated Time (UTC) ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setUTCSeconds", ".setUTCSeconds(", "Sets the seconds value in the Date object using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("setYear", ".setYear(", "Sets the year value in the Date object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("shift", ".shift( )", "Removes the first element from an array and returns it ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sin", ".sin(", "Returns the sine of a number ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("slice(Array)", ".slice(", "Returns a section of an array ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("slice(String)", ".slice(", "Returns a section of a string", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("small", ".small( )", "Places HTML <SMALL> tags around text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sort", ".sort(", "Returns an Array object with the elements sorted.", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("source", ".source", "Returns a copy of the text of the regular expression pattern. Read-only", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("splice", ".splice(", "Removes elements from an array and, if necessary, inserts new elements in their place, returning the deleted elements", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("split", ".split(", "Returns the array of strings that results when a string is separated into substrings ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt(", "Returns the square root of a number ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SQRT1_2", ".SQRT1_2", "Returns he square root of 0.5, or one divided by the square root of 2", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SQRT2", ".SQRT2", "Returns the square root of 2", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("strike", ".strike( )", "Places HTML <STRIKE> tags around text in a String object ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("String", "String(", "Allows manipulation and formatting of text strings and determination and location of substrings within strings", 3)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sub", ".sub( )", "Places HTML <SUB> tags around text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("substr", ".substr(", "Returns a substring beginning at a specified location and having a specified length", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("substring(", ".substring", "Returns the substring at the specified location within a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("sup", ".sup( )", "Places HTML <SUP> tags around text in a String object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("tan", ".tan(", "Returns the tangent of a number ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("test", ".test(", "Returns a Boolean value that indicates whether or not a pattern exists in a searched string ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toArray", ".toArray( )", "Returns a standard JScript array converted from a VBArray", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toDateString", ".toDateString( )", "Returns a date as a string value. ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toExponential", ".toExponential(", "Returns a string containing a number represented in exponential notation ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toFixed", ".toFixed(", "Returns a string representing a number in fixed-point notation ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toGMTString", ".toGMTString( )", "Returns a date converted to a string using Greenwich Mean Time(GMT)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLocaleDateString", ".toLocaleDateString( )", "Returns a date as a string value appropriate to the host environment's current locale", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLocaleLowerCase", ".toLocaleLowerCase( )", "Returns a string where all alphabetic characters have been converted to lowercase, taking into account the host environment's current locale ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLocaleString", ".toLocaleString( )", "Returns a date converted to a string using the current locale ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLocaleTimeString", ".toLocaleTimeString( )", "Returns a time as a string value appropriate to the host environment's current locale ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLocaleUpperCase", ".toLocaleUpperCase( )", "Returns a string where all alphabetic characters have been converted to uppercase, taking into account the host environment's current locale ", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toLowerCase", ".toLowerCase( )", "Returns a string where all alphabetic characters have been converted to lowercase", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toPrecision", ".toPrecision(", "Returns a string containing a number represented either in exponential or fixed-point notation with a specified number of digits", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toString", ".toString(", "Returns a string representation of an object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toTimeString", ".toTimeString( )", "Returns a time as a string value", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toUpperCase", ".toUpperCase( )", "Returns a string where all alphabetic characters have been converted to uppercase", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("toUTCString", ".toUTCString( )", "Returns a date converted to a string using Universal Coordinated Time (UTC)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ubound", ".ubound(", "Returns the highest index value used in the specified dimension of the VBArray", 1)
            ' Like Infinity, undefined is inserted without a dot and uses icon 2.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("undefined", "undefined", "Returns an initial value of undefined", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("unescape", ".unescape(", "Decodes String objects encoded with the escape method", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("unshift", ".unshift(", "Returns an array with specified elements inserted at the beginning", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UTC", ".UTC(", "Returns the number of milliseconds between midnight, January 1, 1970 Universal Coordinated Time (UTC) (or GMT) and the supplied date", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("valueOf", ".valueOf( )", "eturns the primitive value of the specified object", 1)
            ' VBArray is the constructor whose instances use the dimensions, lbound, ubound,
            ' getItem and toArray entries listed above.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("VBArray", "VBArray(", "Provides access to Visual Basic safe arrays", 3)
            ' write and writeln belong to the Debug object added earlier. They end the
            ' alphabetical run, so a new entry whose label sorts after writeln goes below these
            ' two lines.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("write", ".write(", "Sends strings to the script debugger", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("writeln", ".writeln(", "Sends strings to the script debugger, followed by a newline character", 1)
            ' This closes the load opened by AutoListBeginLoad. The position and visibility are
            ' set only after this call, so the list that opens is the finished set.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
            ' Showing the list is the last step, so it opens only once the entries, icons and
            ' position are in place. If an earlier call failed and was skipped, this line still
            ' runs and may show a partial or empty list.
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
#End Region
        End If
        ' The function declares no return type, so it returns Object, and this is its only return.
        ' Callers always receive Nothing, whether or not the test above passed, and call the
        ' function only for its effect on the editor.
        Return Nothing
    End Function
#End Region

End Class
