Option Compare Text

Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Imports Compona.SyntaxBox
Imports Compona.SourceCode
Imports Compona.SyntaxDocument.Parsers
Imports Compona.SyntaxDocument.Dom
Imports Compona.SyntaxDocument
Imports Compona.SyntaxDocument.Parsers.Java
Imports Compona.SyntaxDocument.Parsers.HTML
Imports Compona.SyntaxDocument.Parsers.CSS
Imports Compona.Windows.Forms
Imports Compona.Windows
Imports Compona.CommonControls

Partial Public Class EditDocument
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds and shows the JScript completion list at the caret. It has no As clause and never
    ''' assigns a return value, so it returns Object and every call yields Nothing; its only effect
    ''' is on the control's list.
    ''' </summary>
    Public Function JScriptCodeComplete()
        ' From here on, any exception is swallowed and execution goes on with the next statement.
        ' A failing AutoListAdd drops only that one entry, the later calls still run, and no error
        ' reaches the caller.
        On Error Resume Next
        ' Read before any list call, so it holds the position where the user was typing when
        ' completion was asked for.
        cp = SyntaxBoxControl1.Caret.Position
        ' The With block evaluates SyntaxBoxControl1 once, and every dotted call below goes to
        ' that control.
        With SyntaxBoxControl1
            ' Set on every call so that the icon index in the last AutoListAdd argument picks its
            ' image from ImageListVB. Entries with the same index show the same image.
            .AutoListIcons = ImageListVB
            ' Removes the entries left from an earlier call before the new ones are added. Because
            ' each call adds the full catalogue again, this keeps repeated calls from building up
            ' copies.
            .AutoListClear()
            ' Opens the batch of adds; AutoListEndLoad after the last entry closes it. All entries
            ' are added between the two calls.
            .AutoListBeginLoad()
            ' Each AutoListAdd takes, in order: the name shown in the list, the text the entry
            ' inserts, its description and its icon index. This entry shows "$1...$9" but inserts
            ' only ".$", leaving the digit to be typed.
            .AutoListAdd("$1...$9", ".$", "Returns the nine most-recently memorized portions found during pattern matching. Read-only", 2)
            ' This method passes display and insert strings exactly as written and expands
            ' nothing, so this entry's insert text is the literal ".0...n".
            .AutoListAdd("0...n", ".0...n", "Returns the actual value of individual arguments from an arguments object returned by the arguments property of an executing function", 2)

            ' From here the entries follow case-insensitive alphabetical order of the display
            ' name, so "abs" comes before "ActiveXObject". This method does no sorting, so a new
            ' entry belongs at its place in the sequence. Member entries insert a leading "." so
            ' they follow an object reference, and "(" leaves the argument list open.
            .AutoListAdd("abs", ".abs(", "Returns the absolute value of a number", 1)
            .AutoListAdd("acos", ".acos(", "Returns the arccosine of a number ", 1)
            ' Constructors and other global objects insert their bare name with no leading dot.
            ' Icon index 3 is shared by the object entries such as ActiveXObject, Array, Boolean
            ' and Date.
            .AutoListAdd("ActiveXObject", "ActiveXObject(", "Enables and returns a reference to an Automation object", 3)
            .AutoListAdd("anchor", ".anchor", "Places an HTML anchor with a NAME attribute around specified text in the object ", 1)
            .AutoListAdd("apply", "apply(", "Applies a method of an object, substituting another object for the current object", 1)
            ' Two entries share the display name "arguments". This one inserts ".arguments" with
            ' icon 2 as the Function property, and the next inserts "arguments" with icon 3 as the
            ' object. They differ only in insert text, description and icon.
            .AutoListAdd("arguments", ".arguments", "Returns the arguments object for the currently executing Function object", 2)
            .AutoListAdd("arguments", "arguments", "An object representing the arguments to the currently executing function, and the functions that called it", 3)
            ' Constructor entries insert the name followed by "(" so the arguments can be typed
            ' straight away, for example "Array(" here.
            .AutoListAdd("Array", "Array(", "Provides support for creation of arrays of any data type", 3)
            .AutoListAdd("asin", ".asin(", "Returns the arcsine of a number ", 1)
            .AutoListAdd("atan", ".atan(", " Returns the arctangent of a number", 1)
            .AutoListAdd("atan2", ".atan2(", "Returns the angle (in radians) from the X axis to a point (y,x)", 1)
            ' Insert text that ends in "()" or "( )" completes a call that takes no arguments.
            ' Text that ends in "(" stops inside the parentheses; atEnd and the String wrapper
            ' methods below take the first form.
            .AutoListAdd("atEnd", ".atEnd()", "Returns a Boolean value indicating if the enumerator is at the end of the collection.", 1)
            ' The String HTML wrapper methods use icon 1, like every method entry. Those that take
            ' no argument, such as big, blink and bold, insert a finished empty call.
            .AutoListAdd("big", ".big()", "Places HTML <BIG> tags around text in a String object ", 1)
            .AutoListAdd("blink", ".blink()", "Places HTML <BLINK> tags around text in a String object. ", 1)
            .AutoListAdd("bold", ".bold()", "Places HTML <B> tags around text in a String object.", 1)
            .AutoListAdd("Boolean", "Boolean(", "Creates a new Boolean value", 3)
            .AutoListAdd("call", "call(", "Calls a method of an object, substituting another object for the current object ", 1)
            .AutoListAdd("callee", ".callee", "Returns the Function object being executed, that is, the body text of the specified Function object", 2)
            .AutoListAdd("caller", ".caller", "Returns a reference to the function that invoked the current function", 2)
            .AutoListAdd("ceil", ".ceil(", "Returns the smallest integer greater than or equal to its numeric argument", 1)
            .AutoListAdd("charAt", ".charAt(", "Returns the character at the specified index", 1)
            .AutoListAdd("charCodeAt", ".charCodeAt(", "Returns the Unicode encoding of the specified character", 1)
            .AutoListAdd("compile", ".compile(", "Compiles a regular expression into an internal format", 1)
            ' When one name belongs to several objects, the display name carries the owner in
            ' parentheses. "concat(Array)" and "concat(String)" therefore stay separate in the
            ' list, while both insert the same ".concat(".
            .AutoListAdd("concat(Array)", ".concat(", "Returns a new array consisting of a combination of two arrays ", 1)
            .AutoListAdd("concat(String)", ".concat(", "Returns a String object containing the concatenation of two supplied strings ", 1)
            .AutoListAdd("constructor", ".constructor", "Specifies the function that creates an object", 2)
            .AutoListAdd("cos", ".cos(", "Returns the cosine of a number", 1)
            .AutoListAdd("Date", "Date(", "Enables basic storage and retrieval of dates and times", 3)
            .AutoListAdd("Debug", "Debug", "An intrinsic global object that can send output to a script debugger, such as the Microsoft Script Debugger", 3)
            .AutoListAdd("decodeURI", "decodeURI(", "Returns the unencoded version of an encoded Uniform Resource Identifier (URI)", 1)
            .AutoListAdd("decodeURIComponent", "decodeURIComponent(", "Returns the unencoded version of an encoded component of a Uniform Resource Identifier (URI)", 1)
            .AutoListAdd("description", ".description", "Returns or sets the descriptive string associated with a specific error", 2)
            .AutoListAdd("dimensions", ".dimensions( )", "Returns the number of dimensions in a VBArray", 1)
            ' Constants such as E are entered with icon 2, the same index as properties, and
            ' insert no parentheses.
            .AutoListAdd("E", ".E", "Returns Euler's constant, the base of natural logarithms. The E property is approximately equal to 2.718", 2)
            .AutoListAdd("encodeURI", "encodeURI(", "Encodes a text string as a valid Uniform Resource Identifier (URI)", 1)
            .AutoListAdd("encodeURIComponent", "encodeURIComponent(", "Encodes a text string as a valid component of a Uniform Resource Identifier (URI)", 1)
            .AutoListAdd("Enumerator", "Enumerator(", "An intrinsic object that provides basic mathematics functionality and constants", 3)
            .AutoListAdd("Error", "Error(", "Contains information about errors", 3)
            .AutoListAdd("escape", "escape(", "Encodes String objects so they can be read on all computers", 1)
            .AutoListAdd("eval", "eval(", "Evaluates JScript code and executes it", 1)
            .AutoListAdd("exec", ".exec(", "Executes a search on a string using a regular expression pattern, and returns an array containing the results of that search", 1)
            .AutoListAdd("exp", ".exp(", "Returns e (the base of natural logarithms) raised to a power ", 1)
            .AutoListAdd("fixed", ".fixed( )", "Places HTML <TT> tags around text in a String object", 1)
            .AutoListAdd("floor", ".floor(", "Returns the greatest integer less than or equal to its numeric argument ", 1)
            .AutoListAdd("fontcolor", ".fontcolor(", "Places an HTML <FONT> tag with the COLOR attribute around the text in a String object ", 1)
            .AutoListAdd("fontsize", ".fontsize(", " Places an HTML <FONT> tag with the SIZE attribute around the text in a String object", 1)
            .AutoListAdd("fromCharCode", ".fromCharCode(", "Returns a string from a number of Unicode character values", 1)
            ' Function inserts its bare name, without the "(" that the other constructor entries
            ' carry.
            .AutoListAdd("Function", "Function", "Creates a new function", 3)
            ' The Date getters insert a closed "( )" call because they take no arguments. The
            ' matching setters further down insert an open "(" for the value to be supplied.
            .AutoListAdd("getDate", ".getDate( )", "Returns the day of the month value in a Date object using local time ", 1)
            .AutoListAdd("getDay", ".getDay( )", "Returns the day of the week value in a Date object using local time ", 1)
            .AutoListAdd("getFullYear", ".getFullYear( )", "Returns the year value in the Date object using local time ", 1)
            .AutoListAdd("getHours", ".getHours( )", "Returns the hours value in a Date object using local time ", 1)
            .AutoListAdd("getItem", ".getItem(", "Returns the item at the specified location ", 1)
            .AutoListAdd("getMilliseconds", ".getMilliseconds( )", "Returns the milliseconds value in a Date object using local time ", 1)
            .AutoListAdd("getMinutes", ".getMinutes( )", "Returns the minutes value in a Date object using local time ", 1)
            .AutoListAdd("getMonth", ".getMonth( )", " Returns the month value in the Date object using local time", 1)
            ' GetObject uses icon index 4, which in this list is shared only with the four
            ' ScriptEngine functions.
            .AutoListAdd("GetObject", "GetObject(", "Returns a reference to an Automation object from a file", 4)
            .AutoListAdd("getSeconds", ".getSeconds( )", "Returns the seconds value in a Date object using local time", 1)
            .AutoListAdd("getTime", ".getTime( )", "Returns the time value in a Date object ", 1)
            .AutoListAdd("getTimezoneOffset", ".getTimezoneOffset( )", " Returns the difference in minutes between the time on the host computer and Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getUTCDate", ".getUTCDate( )", "Returns the date in a Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getUTCDay", ".getUTCDay( )", "Returns the day of the week value in a Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("getUTCFullYear", ".getUTCFullYear( )", " Returns the year value in a Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getUTCHours", ".getUTCHours( )", "Returns the hours value in a Date object using Universal Coordinated Time (UTC). ", 1)
            .AutoListAdd("getUTCMilliseconds", ".getUTCMilliseconds( )", "Returns the milliseconds value in a Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getUTCMinutes", ".getUTCMinutes( )", "Returns the minutes value in a Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("getUTCMonth", ".getUTCMonth( )", "Returns the month value in a Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getUTCSeconds", ".getUTCSeconds( )", "Returns the seconds value in a Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("getVarDate", ".getVarDate( )", "Returns the VT_DATE value in a Date object", 1)
            .AutoListAdd("getYear", ".getYear( )", "Returns the year value in a Date object", 1)
            ' Regular expression flags and match results, such as global, ignoreCase, index, input
            ' and lastIndex, are properties: they use icon 2 and insert no parentheses.
            .AutoListAdd("global", ".global", "Returns a Boolean value indicating the state of the global flag (g) used with a regular expression. Default is false. Read-only", 2)
            .AutoListAdd("hasOwnProperty", ".hasOwnProperty(", "Returns a Boolean value indicating whether an object has a property with the specified name ", 1)
            .AutoListAdd("ignoreCase", ".ignoreCase", "Returns a Boolean value indicating the state of the ignoreCase flag (i) used with a regular expression. Default is false. Read-only", 2)
            .AutoListAdd("index ", ".index", "Returns the character position where the first successful match begins in a searched string. Read-only", 2)
            .AutoListAdd("indexOf", ".indexOf(", "Returns the character position where the first occurrence of a substring occurs within a String object ", 1)
            ' Infinity, like undefined further down, is a global value, so its insert text has no
            ' leading dot and no parentheses.
            .AutoListAdd("Infinity", "Infinity", "Returns an initial value of Number.POSITIVE_INFINITY", 2)
            .AutoListAdd("input", ".input", "Returns the string against which a regular expression search was performed. Read-only", 2)
            .AutoListAdd("IsEnumerable", ".IsEnumerable", "Returns a Boolean value indicating whether a specified property is part of an object and if it is enumerable", 2)
            .AutoListAdd("isFinite", ".isFinite(", "Returns a Boolean value that indicates if a supplied number is finite ", 1)
            .AutoListAdd("isNaN", ".isNaN(", "Returns a Boolean value that indicates whether a value is the reserved value NaN (not a number) ", 1)
            .AutoListAdd("isPrototypeOf(", ".isPrototypeOf", "Returns a Boolean value indicating whether an object exists in another object's prototype chain ", 1)
            .AutoListAdd("italics", ".italics( )", "Places HTML <I> tags around text in a String object ", 1)
            .AutoListAdd("item", ".item( )", "Returns the current item in the collection ", 1)
            .AutoListAdd("join", ".join(", "Returns a string value consisting of all the elements of an array concatenated together and separated by the specified separator character ", 1)
            .AutoListAdd("lastIndex", ".lastIndex", "Returns the character position where the next match begins in a searched string", 2)
            .AutoListAdd("lastIndexOf", ".lastIndexOf(", " Returns the last occurrence of a substring within a String object", 1)
            .AutoListAdd("lastMatch", ".lastMatch", "Returns the last matched characters from any regular expression search. Read-only", 2)
            .AutoListAdd("lastParen", ".lastParen", "Returns the last parenthesized submatch from any regular expression search, if any. Read-only", 2)
            .AutoListAdd("lbound", ".lbound", "Returns the lowest index value used in the specified dimension of a VBArray", 1)
            .AutoListAdd("leftContext", ".leftContext", "Returns the characters from the beginning of a searched string up to the position before the beginning of the last match. Read-only", 2)
            ' All four length entries insert the same ".length". Only the owner in parentheses and
            ' the description tell them apart, so picking "length(String)" inserts exactly what
            ' "length(Array)" would.
            .AutoListAdd("length(arguments)", ".length", "Returns the actual number of arguments passed to a function by the caller", 2)
            .AutoListAdd("length(Array)", ".length", "Returns an integer value one higher than the highest element defined in an array", 2)
            .AutoListAdd("length(Function)", ".length", "Returns the number of arguments defined for a function", 2)
            .AutoListAdd("length(String)", ".length", "Returns the length of a String object", 2)
            .AutoListAdd("link", ".link(", "Places an HTML anchor with an HREF attribute around the text in a String object", 1)
            .AutoListAdd("LN10", ".LN10", "Returns the natural logarithm of 10", 2)
            .AutoListAdd("LN2", ".LN2", "Returns the natural logarithm of 2", 2)
            .AutoListAdd("localeCompare", ".localeCompare(", "Returns a value indicating whether two strings are equivalent in the current locale", 1)
            .AutoListAdd("log", ".log(", "Returns the natural logarithm of a number", 1)
            .AutoListAdd("LOG10E", ".LOG10E", "Returns the base-10 logarithm of e, Euler's constant", 2)
            .AutoListAdd("LOG2E", ".LOG2E", "Returns the base-2 logarithm of e, Euler's constant", 2)
            .AutoListAdd("match", ".match(", "Executes a search on a string using a regular expression pattern, and returns an array containing the results of that search", 1)
            ' Math inserts "Math." with a trailing dot instead of an opening parenthesis, so a
            ' member name such as PI or max can be typed right after it.
            .AutoListAdd("Math", "Math.", "An intrinsic object that provides basic mathematics functionality and constants", 3)
            ' max and min take a variable number of arguments, so their insert text stops at the
            ' open "(".
            .AutoListAdd("max", ".max(", "Returns the greater of zero or more supplied numeric expressions", 1)
            .AutoListAdd("MAX_VALUE", ".MAX_VALUE", "Returns the largest number representable in JScript. Equal to approximately 1.79E+308", 2)
            .AutoListAdd("message", ".message", "Returns an error message string", 2)
            .AutoListAdd("min", ".min(", "Returns the lesser of zero or more supplied numeric expressions", 1)
            .AutoListAdd("MIN_VALUE", ".MIN_VALUE", "Returns the number closest to zero representable in JScript. Equal to approximately 5.00E-324", 2)
            .AutoListAdd("moveFirst", ".moveFirst( )", "Resets the current item in the collection to the first item", 1)
            .AutoListAdd("moveNext", ".moveNext( )", "Moves the current item to the next item in the collection", 1)
            .AutoListAdd("multiline", ".multiline", "Returns a Boolean value indicating the state of the multiline flag (m) used with a regular expression. Default is false. Read-only", 2)
            .AutoListAdd("name", ".name", "Returns the name of an error", 2)
            ' Both NaN entries insert ".NaN". They are kept apart in the list only by the owner
            ' named in parentheses.
            .AutoListAdd("NaN(Global)", ".NaN", "Returns the special value NaN indicating that an expression is not a number", 2)
            .AutoListAdd("NaN(Number)", ".NaN", "A special value that indicates an arithmetic expression returned a value that was not a number", 2)
            .AutoListAdd("NEGATIVE_INFINITY", ".NEGATIVE_INFINITY", "Returns a value more negative than the largest negative number (-Number.MAX_VALUE) representable in JScript", 2)
            ' "number" and "Number" differ only in case and are added as two separate calls. They
            ' are told apart by their insert text, ".number" versus "Number(", and by their icons,
            ' 2 versus 3.
            .AutoListAdd("number", ".number", "Returns or sets the numeric value associated with a specific error. The Error object's default property is number", 2)
            .AutoListAdd("Number", "Number(", "An object representation of the number data type and placeholder for numeric constants", 3)
            .AutoListAdd("Object", "Object(", "Provides functionality common to all JScript objects", 3)
            ' parse is a Date member and inserts with a leading dot. parseFloat and parseInt just
            ' below are global functions and insert without one.
            .AutoListAdd("parse", ".parse(", "Parses a string containing a date, and returns the number of milliseconds between that date and midnight, January 1, 1970", 1)
            .AutoListAdd("parseFloat", "parseFloat(", "Returns a floating-point number converted from a string", 1)
            .AutoListAdd("parseInt", "parseInt(", "Returns an integer converted from a string", 1)
            .AutoListAdd("PI", ".PI", "Returns the ratio of the circumference of a circle to its diameter, approximately 3.141592653589793.", 2)
            .AutoListAdd("pop", ".pop( )", "Returns a floating-point number converted from a string", 1)
            .AutoListAdd("POSITIVE_INFINITY", ".POSITIVE_INFINITY", "Returns a value larger than the largest number (Number.MAX_VALUE) that can be represented in JScript", 2)
            .AutoListAdd("pow", ".pow(", "Returns the value of a base expression taken to a specified power", 1)
            .AutoListAdd("prototype", ".prototype", "Returns a reference to the prototype for a class of objects", 2)
            .AutoListAdd("push", ".push(", "Appends new elements to an array, and returns the new length of the array", 1)
            .AutoListAdd("random", ".random( )", "Returns a pseudorandom number between 0 and 1", 1)
            ' RegExp appears twice. This entry inserts "RegExp." for the global object's match
            ' properties, such as lastMatch and leftContext. The "Regular Expression" entry below
            ' inserts "RegExp(" to construct a pattern, and the different display names let both
            ' show.
            .AutoListAdd("RegExp", "RegExp.", "An intrinsic global object that stores information about the results of regular expression pattern matches", 3)
            .AutoListAdd("Regular Expression", "RegExp(", "An object that contains a regular expression pattern along with flags that identify how to apply the pattern", 3)
            .AutoListAdd("replace", ".replace(", "Returns a copy of a string with text replaced using a regular expression or search string", 1)
            .AutoListAdd("reverse", ".reverse( )", "Returns an Array object with the elements reversed", 1)
            .AutoListAdd("rightContext", ".rightContext", "Returns the characters from the position following the last match to the end of the searched string. Read-only", 2)
            .AutoListAdd("round", ".round(", "Returns a supplied numeric expression rounded to the nearest integer", 1)
            ' The ScriptEngine entries insert a complete empty call "()" with no dot, since they
            ' are global functions without arguments, and all four share icon 4.
            .AutoListAdd("ScriptEngine", "ScriptEngine()", "Returns a string representing the scripting language in use", 4)
            .AutoListAdd("ScriptEngineBuildVersion", "ScriptEngineBuildVersion()", "Returns the build version number of the scripting engine in use", 4)
            .AutoListAdd("ScriptEngineMajorVersion", "ScriptEngineMajorVersion()", "Returns the major version number of the scripting engine in use", 4)
            .AutoListAdd("ScriptEngineMinorVersion", "ScriptEngineMinorVersion()", "Returns the minor version number of the scripting engine in use", 4)
            .AutoListAdd("search", ".search(", "Returns the position of the first substring match in a regular expression search ", 1)
            .AutoListAdd("setDate", ".setDate(", "Sets the numeric date of the Date object using local time ", 1)
            .AutoListAdd("setFullYear", ".setFullYear(", "Sets the year value in the Date object using local time", 1)
            .AutoListAdd("setHours", ".setHours(", "Sets the hour value in the Date object using local time", 1)
            .AutoListAdd("setMilliseconds", ".setMilliseconds(", "Sets the milliseconds value in the Date object using local time", 1)
            .AutoListAdd("setMinutes", ".setMinutes(", "Sets the minutes value in the Date object using local time", 1)
            .AutoListAdd("setMonth", ".setMonth(", "Sets the month value in the Date object using local time", 1)
            .AutoListAdd("setSeconds", ".setSeconds(", "Sets the seconds value in the Date object using local time ", 1)
            .AutoListAdd("setTime", ".setTime(", "Sets the date and time value in the Date object ", 1)
            .AutoListAdd("setUTCDate", ".setUTCDate(", " Sets the numeric date in the Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("setUTCFullYear", ".setUTCFullYear(", "Sets the year value in the Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("setUTCHours", ".setUTCHours(", "Sets the hours value in the Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("setUTCMilliseconds", ".setUTCMilliseconds(", " Sets the milliseconds value in the Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("setUTCMinutes", ".setUTCMinutes(", "Sets the minutes value in the Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("setUTCMonth", ".setUTCMonth(", "Sets the month value in the Date object using Universal Coordinated Time (UTC) ", 1)
            .AutoListAdd("setUTCSeconds", ".setUTCSeconds(", "Sets the seconds value in the Date object using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("setYear", ".setYear(", "Sets the year value in the Date object", 1)
            ' shift takes no arguments and inserts a closed call, while its counterpart unshift
            ' further down inserts an open "(" for the elements to add.
            .AutoListAdd("shift", ".shift( )", "Removes the first element from an array and returns it ", 1)
            .AutoListAdd("sin", ".sin(", "Returns the sine of a number ", 1)
            .AutoListAdd("slice(Array)", ".slice(", "Returns a section of an array ", 1)
            .AutoListAdd("slice(String)", ".slice(", "Returns a section of a string", 1)
            .AutoListAdd("small", ".small( )", "Places HTML <SMALL> tags around text in a String object", 1)
            .AutoListAdd("sort", ".sort(", "Returns an Array object with the elements sorted.", 1)
            .AutoListAdd("source", ".source", "Returns a copy of the text of the regular expression pattern. Read-only", 2)
            .AutoListAdd("splice", ".splice(", "Removes elements from an array and, if necessary, inserts new elements in their place, returning the deleted elements", 1)
            .AutoListAdd("split", ".split(", "Returns the array of strings that results when a string is separated into substrings ", 1)
            .AutoListAdd("sqrt", ".sqrt(", "Returns the square root of a number ", 1)
            .AutoListAdd("SQRT1_2", ".SQRT1_2", "Returns he square root of 0.5, or one divided by the square root of 2", 2)
            .AutoListAdd("SQRT2", ".SQRT2", "Returns the square root of 2", 2)
            .AutoListAdd("strike", ".strike( )", "Places HTML <STRIKE> tags around text in a String object ", 1)
            ' String is the constructor entry, with icon 3. The String methods listed around it
            ' all use icon 1 and a leading dot.
            .AutoListAdd("String", "String(", "Allows manipulation and formatting of text strings and determination and location of substrings within strings", 3)
            .AutoListAdd("sub", ".sub( )", "Places HTML <SUB> tags around text in a String object", 1)
            .AutoListAdd("substr", ".substr(", "Returns a substring beginning at a specified location and having a specified length", 1)
            .AutoListAdd("substring(", ".substring", "Returns the substring at the specified location within a String object", 1)
            .AutoListAdd("sup", ".sup( )", "Places HTML <SUP> tags around text in a String object", 1)
            .AutoListAdd("tan", ".tan(", "Returns the tangent of a number ", 1)
            .AutoListAdd("test", ".test(", "Returns a Boolean value that indicates whether or not a pattern exists in a searched string ", 1)
            .AutoListAdd("toArray", ".toArray( )", "Returns a standard JScript array converted from a VBArray", 1)
            .AutoListAdd("toDateString", ".toDateString( )", "Returns a date as a string value. ", 1)
            .AutoListAdd("toExponential", ".toExponential(", "Returns a string containing a number represented in exponential notation ", 1)
            .AutoListAdd("toFixed", ".toFixed(", "Returns a string representing a number in fixed-point notation ", 1)
            .AutoListAdd("toGMTString", ".toGMTString( )", "Returns a date converted to a string using Greenwich Mean Time(GMT)", 1)
            .AutoListAdd("toLocaleDateString", ".toLocaleDateString( )", "Returns a date as a string value appropriate to the host environment's current locale", 1)
            .AutoListAdd("toLocaleLowerCase", ".toLocaleLowerCase( )", "Returns a string where all alphabetic characters have been converted to lowercase, taking into account the host environment's current locale ", 1)
            .AutoListAdd("toLocaleString", ".toLocaleString( )", "Returns a date converted to a string using the current locale ", 1)
            .AutoListAdd("toLocaleTimeString", ".toLocaleTimeString( )", "Returns a time as a string value appropriate to the host environment's current locale ", 1)
            .AutoListAdd("toLocaleUpperCase", ".toLocaleUpperCase( )", "Returns a string where all alphabetic characters have been converted to uppercase, taking into account the host environment's current locale ", 1)
            .AutoListAdd("toLowerCase", ".toLowerCase( )", "Returns a string where all alphabetic characters have been converted to lowercase", 1)
            .AutoListAdd("toPrecision", ".toPrecision(", "Returns a string containing a number represented either in exponential or fixed-point notation with a specified number of digits", 1)
            .AutoListAdd("toString", ".toString(", "Returns a string representation of an object", 1)
            .AutoListAdd("toTimeString", ".toTimeString( )", "Returns a time as a string value", 1)
            .AutoListAdd("toUpperCase", ".toUpperCase( )", "Returns a string where all alphabetic characters have been converted to uppercase", 1)
            .AutoListAdd("toUTCString", ".toUTCString( )", "Returns a date converted to a string using Universal Coordinated Time (UTC)", 1)
            .AutoListAdd("ubound", ".ubound(", "Returns the highest index value used in the specified dimension of the VBArray", 1)
            ' undefined is a global value like Infinity: it inserts its bare name and uses the
            ' property icon 2.
            .AutoListAdd("undefined", "undefined", "Returns an initial value of undefined", 2)
            .AutoListAdd("unescape", ".unescape(", "Decodes String objects encoded with the escape method", 1)
            .AutoListAdd("unshift", ".unshift(", "Returns an array with specified elements inserted at the beginning", 1)
            .AutoListAdd("UTC", ".UTC(", "Returns the number of milliseconds between midnight, January 1, 1970 Universal Coordinated Time (UTC) (or GMT) and the supplied date", 1)
            .AutoListAdd("valueOf", ".valueOf( )", "eturns the primitive value of the specified object", 1)
            ' VBArray is the constructor for the object whose members dimensions, lbound, toArray
            ' and ubound appear earlier in the list.
            .AutoListAdd("VBArray", "VBArray(", "Provides access to Visual Basic safe arrays", 3)
            ' write and writeln are the last entries by name. A new entry must still go before
            ' AutoListEndLoad so that it lands inside the batch.
            .AutoListAdd("write", ".write(", "Sends strings to the script debugger", 1)
            .AutoListAdd("writeln", ".writeln(", "Sends strings to the script debugger, followed by a newline character", 1)
            ' Closes the batch opened by AutoListBeginLoad. Positioning and showing come only
            ' after this, so the list is complete when it appears.
            .AutoListEndLoad()
            ' Builds a new TextPoint from the caret's X and Y as they are now, after loading,
            ' instead of reusing cp. For example, a caret at X 12, Y 4 places the list at
            ' TextPoint(12, 4).
            .AutoListPosition = New TextPoint(.Caret.Position.X, .Caret.Position.Y)
            ' Made visible last, after the entries and the position are set, so the list opens at
            ' the caret with the full catalogue in place.
            .AutoListVisible = True
        End With
    End Function
End Class
