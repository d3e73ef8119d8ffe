#Region " Imports "
Imports Microsoft.Win32
Imports VeldaZa.BackupTools
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Code "

#Region " Editor "

#Region " Insert "

#Region " CFScriptKeywords "

    ''' <summary>
    ''' Fills the completion list of the active EditDocument's SyntaxBox with 257 fixed script
    ''' function names and opens the list at the caret. It runs in one pass. It resolves the active
    ''' child into the ActiveDoc field and checks that it is still the active child. It then swaps
    ''' in the ImageListAuto icons, clears the list and reloads it between AutoListBeginLoad and
    ''' AutoListEndLoad, and finally anchors and shows the list. ActiveDoc and cp are not declared
    ''' in the method, so their values outlast the call. Nothing is ever assigned to the function
    ''' name, so callers always receive Nothing.
    ''' </summary>
    Public Function CFScriptKeywords()
        ' From here to the end, every runtime error is skipped and execution goes on with the next
        ' statement, so one failing call never stops the rest of the list from loading. Errors
        ' also leave no trace: a failed cast or a null reference just makes later statements act
        ' on whatever state was already there.
        On Error Resume Next
        ' If the active child is some other kind of form, CType throws, the assignment is skipped,
        ' and ActiveDoc keeps the document from an earlier call (or Nothing). If no child is open,
        ' CType of Nothing succeeds and ActiveDoc becomes Nothing.
        ActiveDoc = CType(Me.ActiveMdiChild, EditDocument)
        ' Stores the caret position in cp on entry. When ActiveDoc is Nothing, this read raises an
        ' error that Resume Next skips, and cp keeps its previous value.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position


        ' Protects against a stale ActiveDoc. After a failed cast, the field still points at an
        ' older document that is not the active child, so the test is false and that document's
        ' list is left alone. After a good cast, both sides are the same object and the block
        ' runs. With no child open, both sides are Nothing and the test is true, but each call
        ' inside fails on the null reference and is skipped, so no list appears.
        If Me.ActiveMdiChild Is ActiveDoc Then

            ' The last argument of every AutoListAdd below is an index into this image list. The
            ' list is assigned on every call, so the images are in place before any indexed entry
            ' is shown. Every entry uses index 6, so all rows share one icon.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = ImageListAuto
            ' Clearing first means the list holds only the entries added below, not whatever
            ' another keyword set or an earlier call of this method loaded into the document.
            ' Calling the method twice therefore leaves the same 257 entries rather than adding
            ' another 257 on top.
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' Opens the bulk load. Every AutoListAdd sits between this call and AutoListEndLoad,
            ' and the list is positioned and made visible only after the load is closed.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()


            '================================
            'Add Keyword
            '================================

            'Add("WordKey", "Text", "ToolTip", ImageID)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Abs", "Abs", "Abs(number)", 6)
            ' In all 257 calls the key and the display text are the same string. Only the hint and
            ' its argument names vary, and the image index stays 6, so an entry's name keeps the
            ' exact casing written here, ACos included.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ACos", "ACos", "ACos(number)", 6)
            ' Some hints end in a trailing space, as here after the closing parenthesis. The
            ' string goes to the control exactly as written, trailing space included, so edit the
            ' literal itself to change the tooltip.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayAppend", "ArrayAppend", "ArrayAppend(array, value) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayAvg", "ArrayAvg", "ArrayAvg(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayClear", "ArrayClear", "ArrayClear(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayDeleteAt", "ArrayDeleteAt", "ArrayDeleteAt(array, position) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayInsertAt", "ArrayInsertAt", "ArrayInsertAt(array, position, value) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayIsEmpty", "ArrayIsEmpty", "ArrayIsEmpty(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayLen", "ArrayLen", "ArrayLen(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayMax", "ArrayMax", "ArrayMax(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayMin", "ArrayMin", "ArrayMin(array) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayNew", "ArrayNew", "ArrayNew(dimension) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayPrepend", "ArrayPrepend", "ArrayPrepend(array, value) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayResize", "ArrayResize", "ArrayResize(array, minimum_size) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArraySet", "ArraySet", "ArraySet(array, start_pos, end_pos, value)", 6)
            ' Square brackets in a hint mark an optional argument for the script writer and are
            ' plain text to the editor. This hint fits both ArraySort(a, t) and ArraySort(a, t,
            ' o).
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArraySort", "ArraySort", "ArraySort(array, sort_type [, sort_order ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArraySum", "ArraySum", "ArraySum(array)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArraySwap", "ArraySwap", "ArraySwap(array, position1, position2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ArrayToList", "ArrayToList", "ArrayToList(array [, delimiter ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Asc", "Asc", "Asc(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ASin", "ASin", "ASin(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Atn", "Atn", "Atn(number)", 6)
            ' The Bit entries run from BitAnd to BitXor. Like every other entry they differ only
            ' in their strings, so adding or removing a function takes one AutoListAdd line
            ' anywhere between AutoListBeginLoad and AutoListEndLoad.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitAnd", "BitAnd", "BitAnd(number1, number2) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitMaskClear", "BitMaskClear", "BitMaskClear(number, start, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitMaskRead", "BitMaskRead", "BitMaskRead(number, start, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitMaskSet", "BitMaskSet", "BitMaskSet(number, mask, start, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitNot", "BitNot", "BitNot(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitOr", "BitOr", "BitOr(number1, number2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitSHLN", "BitSHLN", "BitSHLN(number, count)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitSHRN", "BitSHRN", "BitSHRN(number, count)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BitXor", "BitXor", "BitXor(number1, number2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Ceiling", "Ceiling", "Ceiling(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Chr", "Chr", "Chr(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CJustify", "CJustify", "CJustify(string, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Compare", "Compare", "Compare(string1, string2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CompareNoCase", "CompareNoCase", "CompareNoCase(string1, string2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Cos", "Cos", "Cos(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateDate", "CreateDate", "CreateDate(year, month, day)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateDateTime", "CreateDateTime", "CreateDateTime(year, month, day, hour, minute, second)", 6)
            ' In a VB string literal a doubled quote stands for one quote character, so the
            ' tooltip reads CreateObject("COM", class, context, serverName) with real quotes
            ' around COM. A single quote there would end the literal early and the line would not
            ' compile.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateObject", "CreateObject", "CreateObject(""COM"", class, context, serverName)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateODBCDate", "CreateODBCDate", "CreateODBCDate(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateODBCDateTime", "CreateODBCDateTime", "CreateODBCDateTime(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateODBCTime", "CreateODBCTime", "CreateODBCTime(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateTime", "CreateTime", "CreateTime(hour, minute, second)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateTimeSpan", "CreateTimeSpan", "CreateTimeSpan(days, hours, minutes, seconds)", 6)
            ' An empty pair of parentheses marks a function called with no arguments, so
            ' CreateUUID() is both the hint and the complete call.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateUUID", "CreateUUID", "CreateUUID()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateAdd", "DateAdd", "DateAdd(datepart, number, date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateCompare", "DateCompare", "DateCompare(date1, date2 [, datePart])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateConvert", "DateConvert", "DateConvert(conversion-type, date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateDiff", "DateDiff", "DateDiff(datepart, date1, date2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DateFormat", "DateFormat", "DateFormat(date [, mask ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DatePart", "DatePart", "DatePart(datepart, date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Day", "Day", "Day(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DayOfWeek", "DayOfWeek", "DayOfWeek(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DayOfWeekAsString", "DayOfWeekAsString", "DayOfWeekAsString(day_of_week) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DayOfYear", "DayOfYear", "DayOfYear(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DaysInMonth", "DaysInMonth", "DaysInMonth(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DaysInYear", "DaysInYear", "DaysInYear(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DE", "DE", "DE(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DecimalFormat", "DecimalFormat", "DecimalFormat(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DecrementValue", "DecrementValue", "DecrementValue(number) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Decrypt", "Decrypt", "Decrypt(encrypted_string, seed)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DirectoryExists", "DirectoryExists", "DirectoryExists(absolute_path)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DollarFormat", "DollarFormat", "DollarFormat(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Duplicate", "Duplicate", "Duplicate(variable_name)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Encrypt", "Encrypt", "Encrypt(string, seed)", 6)
            ' Nested brackets show repeatable optional arguments. Evaluate(e1), Evaluate(e1, e2)
            ' and Evaluate(e1, e2, e3) all fit this hint, and the trailing ... means more may
            ' follow.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Evaluate", "Evaluate", "Evaluate(string_expression1 [, string_expression2 [, ... ] ] )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Exp", "Exp", "Exp(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ExpandPath", "ExpandPath", "ExpandPath(relative_path)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FileExists", "FileExists", "FileExists(absolute_path)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Find", "Find", "Find(substring, string [, start ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FindNoCase", "FindNoCase", "FindNoCase(substring, string [, start ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FindOneOf", "FindOneOf", "FindOneOf(set, string [, start ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FirstDayOfMonth", "FirstDayOfMonth", "FirstDayOfMonth(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Fix", "Fix", "Fix(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FormatBaseN", "FormatBaseN", "FormatBaseN(number, radix)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetAuthUser", "GetAuthUser", "GetAuthUser()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetBaseTagData", "GetBaseTagData", "GetBaseTagData(tagname [, instancenumber ] )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetBaseTagList", "GetBaseTagList", "GetBaseTagList()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetBaseTemplatePath", "GetBaseTemplatePath", "GetBaseTemplatePath()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetClientVariablesList", "GetClientVariablesList", "GetClientVariablesList()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetCurrentTemplatePath", "GetCurrentTemplatePath", "GetCurrentTemplatePath()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetDirectoryFromPath", "GetDirectoryFromPath", "GetDirectoryFromPath(path)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetException", "GetException", "GetException(object)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetFileFromPath", "GetFileFromPath", "GetFileFromPath(path)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetFunctionList", "GetFunctionList", "GetFunctionList()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetHttpRequestData", "GetHttpRequestData", "GetHttpRequestData()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetHttpTimeString", "GetHttpTimeString", "GetHttpTimeString(date_time_object)", 6)
            ' Like every no-argument entry, this hint ends in (). The IsK2Server entries further
            ' down follow the same pattern.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetK2ServerDocCount", "GetK2ServerDocCount", "GetK2ServerDocCount()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetK2ServerDocCountLimit", "GetK2ServerDocCountLimit", "GetK2ServerDocCountLimit()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetLocale", "GetLocale", "GetLocale()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetMetaData", "GetMetaData", "GetMetaData(object)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetPageContext", "GetPageContext", "GetPageContext()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetProfileSections", "GetProfileSections", "GetProfileSections(inifile)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetServiceSettings", "GetServiceSettings", "GetServiceSettings()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetMetricData", "GetMetricData", "GetMetricData(mode)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetProfileString", "GetProfileString", "GetProfileString(iniPath, section, entry)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetTempDirectory", "GetTempDirectory", "GetTempDirectory()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetTempFile", "GetTempFile", "GetTempFile(dir, prefix)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetTickCount", "GetTickCount", "GetTickCount()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetTimeZoneInfo", "GetTimeZoneInfo", "GetTimeZoneInfo()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetToken", "GetToken", "GetToken(string, index [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Hash", "Hash", "Hash(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Hour", "Hour", "Hour(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("HTMLCodeFormat", "HTMLCodeFormat", "HTMLCodeFormat(string [, version ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("HTMLEditFormat", "HTMLEditFormat", "HTMLEditFormat(string [, version ])", 6)
            ' Numeric suffixes such as string_expression1 and string_expression2 only tell
            ' arguments of the same kind apart in the tooltip. This method attaches no meaning to
            ' the names.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IIf", "IIf", "IIf(condition, string_expression1, string_expression2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IncrementValue", "IncrementValue", "IncrementValue(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("InputBaseN", "InputBaseN", "InputBaseN(string, radix)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Insert", "Insert", "Insert(substring, string, position)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Int", "Int", "Int(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsArray", "IsArray", "IsArray(value [, number ]) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsBinary", "IsBinary", "IsBinary(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsBoolean", "IsBoolean", "IsBoolean(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsCustomFunction", "IsCustomFunction", "IsCustomFunction(name)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsDate", "IsDate", "IsDate(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsDebugMode", "IsDebugMode", "IsDebugMode()", 6)
            ' The doubled quotes make this tooltip show IsDefined("variable_name") with the name
            ' in quotes, while Duplicate(variable_name) shows its argument bare. The difference
            ' lives only in the hint text.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsDefined", "IsDefined", "IsDefined(""variable_name"")", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsK2ServerABroker", "IsK2ServerABroker", "IsK2ServerABroker()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsK2ServerDocCountExceeded", "IsK2ServerDocCountExceeded", "IsK2ServerDocCountExceeded()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsK2ServerOnline", "IsK2ServerOnline", "IsK2ServerOnline()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsLeapYear", "IsLeapYear", "IsLeapYear(year)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsNumeric", "IsNumeric", "IsNumeric(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsNumericDate", "IsNumericDate", "IsNumericDate(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsObject", "IsObject", "IsObject(value [, type [, ...]])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsProtected", "IsProtected", "IsProtected(resourcetype, resourcename [, action])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsQuery", "IsQuery", "IsQuery(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsSimpleValue", "IsSimpleValue", "IsSimpleValue(value) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsStruct", "IsStruct", "IsStruct(variable )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsUserInRole", "IsUserInRole", "IsUserInRole(rolename)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsWDDX", "IsWDDX", "IsWDDX(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsXmlDoc", "IsXmlDoc", "IsXmlDoc(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsXMLElement", "IsXMLElement", "IsXMLElement(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IsXmlRoot", "IsXmlRoot", "IsXmlRoot(value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("JavaCast", "JavaCast", "JavaCast(type, variable) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("JSStringFormat", "JSStringFormat", "JSStringFormat(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LCase", "LCase", "LCase(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Left", "Left", "Left(string, count)", 6)
            ' Alternatives are spelled out with the word or, as in Len(string or binary object).
            ' This method passes only text and records no argument types.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Len", "Len", "Len(string or binary object)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListContains", "ListContains", "ListContains(list, substring [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListContainsNoCase", "ListContainsNoCase", "ListContainsNoCase(list, substring [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListDeleteAt", "ListDeleteAt", "ListDeleteAt(list, position [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListFind", "ListFind", "ListFind(list, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListFindNoCase", "ListFindNoCase", "ListFindNoCase(list, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListFirst", "ListFirst", "ListFirst(list [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListGetAt", "ListGetAt", "ListGetAt(list, position [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListInsertAt", "ListInsertAt", "ListInsertAt(list, position, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListLast", "ListLast", "ListLast(list [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListLen", "ListLen", "ListLen(list [, delimiters ]) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListPrepend", "ListPrepend", "ListPrepend(list, value [, delimiters ])", 6)
            ' There are two separate optional groups here, so the hint allows ListQualify(l, q),
            ' ListQualify(l, q, d) and ListQualify(l, q, d, e). Only the hint text is stored, not
            ' any argument count.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListQualify", "ListQualify", "ListQualify(list, qualifier [, delimiters ] [, elements ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListRest", "ListRest", "ListRest(list [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListSetAt", "ListSetAt", "ListSetAt(list, position, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListSort", "ListSort", "ListSort(list, sort_type [, sort_order] [, delimiter ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListToArray", "ListToArray", "ListToArray(list [, delimiter ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListValueCount", "ListValueCount", "ListValueCount(list, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ListValueCountNoCase", "ListValueCountNoCase", "ListValueCountNoCase(list, value [, delimiters ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LJustify", "LJustify", "LJustify(string, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Log", "Log", "Log(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Log10", "Log10", "Log10(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSCurrencyFormat", "LSCurrencyFormat", "LSCurrencyFormat(number [, type ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSDateFormat", "LSDateFormat", "LSDateFormat(date [, mask ]) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSEuroCurrencyFormat", "LSEuroCurrencyFormat", "LSEuroCurrencyFormat(currency-number [, type ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSIsCurrency", "LSIsCurrency", "LSIsCurrency(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSIsDate", "LSIsDate", "LSIsDate(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSIsNumeric", "LSIsNumeric", "LSIsNumeric(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSNumberFormat", "LSNumberFormat", "LSNumberFormat(number [, mask ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSParseCurrency", "LSParseCurrency", "LSParseCurrency(string)", 6)
            ' Characters such as / and - in an argument name like date/time-string are ordinary
            ' text in a VB string and need no escaping. Only the double quote does.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSParseDateTime", "LSParseDateTime", "LSParseDateTime(date/time-string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSParseEuroCurrency", "LSParseEuroCurrency", "LSParseEuroCurrency(currency-string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSParseNumber", "LSParseNumber", "LSParseNumber(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LSTimeFormat", "LSTimeFormat", "LSTimeFormat(time [, mask ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LTrim", "LTrim", "LTrim(string)", 6)
            ' Max and Min list exactly two arguments and no optional group, so their hints read as
            ' fixed two-argument calls such as Max(3, 7).
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Max", "Max", "Max(number1, number2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Mid", "Mid", "Mid(string, start, count)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Min", "Min", "Min(number1, number2)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Minute", "Minute", "Minute(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Month", "Month", "Month(Date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MonthAsString", "MonthAsString", "MonthAsString(month_number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Now", "Now", "Now()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ParagraphFormat", "ParagraphFormat", "ParagraphFormat(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ParseDateTime", "ParseDateTime", "ParseDateTime(date/time-string [, pop-conversion ] )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Pi", "Pi", "Pi()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("PreserveSingleQuotes", "PreserveSingleQuotes", "PreserveSingleQuotes(variable)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Quarter", "Quarter", "Quarter(date) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("QueryAddColumn", "QueryAddColumn", "QueryAddColumn(query, column-name, array-name)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("QueryAddRow", "QueryAddRow", "QueryAddRow(query [, number ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("QueryNew", "QueryNew", "QueryNew(columnlist)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("QuerySetCell", "QuerySetCell", "QuerySetCell(query, column_name, value [, row_number ])", 6)
            ' query.column is a single placeholder for a dotted column reference, and the optional
            ' delimiter follows it.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("QuotedValueList", "QuotedValueList", "QuotedValueList(query.column [, delimiter ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Rand", "Rand", "Rand()", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Randomize", "Randomize", "Randomize(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RandRange", "RandRange", "RandRange(number1, number2)", 6)
            ' The adjacent groups [, start ][, returnsubexpressions ] are two independent optional
            ' arguments, with the second written after the first.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("REFind", "REFind", "REFind(reg_expression, string [, start ][, returnsubexpressions ] )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("REFindNoCase", "REFindNoCase", "REFindNoCase(reg_expression, string [, start ][, returnsubexpressions ] )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RemoveChars", "RemoveChars", "RemoveChars(string, start, count)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RepeatString", "RepeatString", "RepeatString(string, count)", 6)
            ' The optional scope comes last in Replace, ReplaceNoCase, REReplace and
            ' REReplaceNoCase alike, so all four hints read the same way after their required
            ' arguments.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Replace", "Replace", "Replace(string, substring1, substring2 [, scope ]) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ReplaceList", "ReplaceList", "ReplaceList(string, list1, list2) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ReplaceNoCase", "ReplaceNoCase", "ReplaceNoCase(string, substring1, substring2 [, scope ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("REReplace", "REReplace", "REReplace(string, reg_expression, substring [, scope ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("REReplaceNoCase", "REReplaceNoCase", "REReplaceNoCase(string, reg_expression, substring [, scope ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Reverse", "Reverse", "Reverse(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Right", "Right", "Right(string, count)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RJustify", "RJustify", "RJustify(string, length)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Round", "Round", "Round(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RTrim", "RTrim", "RTrim(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Second", "Second", "Second(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SetLocale", "SetLocale", "SetLocale(new_locale)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SetProfileString", "SetProfileString", "SetProfileString(iniPath, section, entry, value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SetVariable", "SetVariable", "SetVariable(name, value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sgn", "Sgn", "Sgn(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sin", "Sin", "Sin(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SpanExcluding", "SpanExcluding", "SpanExcluding(string, set)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SpanIncluding", "SpanIncluding", "SpanIncluding(string, set)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sqr", "Sqr", "Sqr(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StripCR", "StripCR", "StripCR(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructAppend", "StructAppend", "StructAppend(struct1, struct2, overwriteFlag)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructClear", "StructClear", "StructClear(structure)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructCopy", "StructCopy", "StructCopy(structure)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructCount", "StructCount", "StructCount(structure)", 6)
            ' A bracketed group can hold a single word, as [, indicatenotexisting ] does here.
            ' That gives two forms: StructDelete(s, k) and StructDelete(s, k, flag).
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructDelete", "StructDelete", "StructDelete(structure, key [, indicatenotexisting ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructFind", "StructFind", "StructFind(structure, key)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructFindKey", "StructFindKey", "StructFindKey(top, value, scope)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructFindValue", "StructFindValue", "StructFindValue( top, value [, scope])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructGet", "StructGet", "StructGet(pathDesired) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructInsert", "StructInsert", "StructInsert(structure, key, value [, allowoverwrite ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructIsEmpty", "StructIsEmpty", "StructIsEmpty(structure)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructKeyArray", "StructKeyArray", "StructKeyArray(structure)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructKeyExists", "StructKeyExists", "StructKeyExists(structure, key)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructKeyList", "StructKeyList", "StructKeyList(structure, [delimiter])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructNew", "StructNew", "StructNew()", 6)
            ' Spacing inside hints varies, for example the space after the opening parenthesis
            ' here and in StructFindValue. Each literal reaches the control unchanged, so fix the
            ' spacing in the string itself.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructSort", "StructSort", "StructSort( base, pathToSubElement, sortOrder, sortType )", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StructUpdate", "StructUpdate", "StructUpdate(structure, key, value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Tan", "Tan", "Tan(number)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("TimeFormat", "TimeFormat", "TimeFormat(time [, mask ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ToBase64", "ToBase64", "ToBase64(string or binary_object)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ToBinary", "ToBinary", "ToBinary(string_in_Base64 or binary_value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ToString", "ToString", "ToString(any_value)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Trim", "Trim", "Trim(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UCase", "UCase", "UCase(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("URLDecode", "URLDecode", "URLDecode(urlEncodedString)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("URLEncodedFormat", "URLEncodedFormat", "URLEncodedFormat(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("URLSessionFormat", "URLSessionFormat", "URLSessionFormat(request_URL)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Val", "Val", "Val(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ValueList", "ValueList", "ValueList(query.column [, delimiter ])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Week", "Week", "Week(date)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WriteOutput", "WriteOutput", "WriteOutput(string)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlFormat", "XmlFormat", "XmlFormat(string) ", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlParse", "XmlParse", "XmlParse(xmlstring [, casesensitive])", 6)
            ' A vertical bar separates alternatives in this hint text: the first argument is shown
            ' as either xmlString or xmlObj, followed by xslString.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlTransform", "XmlTransform", "XmlTransform(xmlString | xmlObj, xslString)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlChildPos", "XmlChildPos", "XmlChildPos(elem, childname, n)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlElemNew", "XmlElemNew", "XmlElemNew(xmlobj, childname)", 6)
            ' Here the whole argument list is bracketed, so both XmlNew() and XmlNew(flag) fit the
            ' hint. Compare StructNew(), which takes no argument at all.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlNew", "XmlNew", "XmlNew([casesensitive])", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("XmlSearch", "XmlSearch", "XmlSearch(xmlDoc, xPathString)", 6)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Year", "Year", "Year(date)", 6)
            ' This is the last entry. A new line added here, before AutoListEndLoad, still joins
            ' the same load, while anything placed after AutoListEndLoad falls outside it.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("YesNoFormat", "YesNoFormat", "YesNoFormat(value)", 6)

            '================================
            'End Add Keyword
            '================================

            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ' Anchors the list at a new TextPoint built from the caret's current X and Y, read
            ' again here rather than taken from cp. With the caret at X=12, Y=3, the list opens at
            ' that same point. The position is set before the list is shown, so the list opens at
            ' the caret rather than wherever an earlier call left it.
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)

            ' The list is shown last, after the entries are loaded and the position is set, so it
            ' appears complete and at the caret. An error here is also swallowed by Resume Next,
            ' and then the list simply does not appear.
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True

        End If

    End Function

#End Region


#End Region

#End Region

#End Region

End Class
