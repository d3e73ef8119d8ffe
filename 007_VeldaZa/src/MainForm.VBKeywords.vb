Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.IO

Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Edit.Enums
Imports Syncfusion.Windows.Forms.Edit

Imports EditorWrapper
Imports Microsoft.Win32

Imports VeldaZa.FileManager
Imports Compona.Windows.Forms
Imports Compona.Syntax

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only forwards the click; whatever VBKeywords returns is ignored here, so the button's whole
    ''' effect is the list that VBKeywords loads and shows.
    ''' </summary>
    Private Sub ButtonVB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVB.Click
        VBKeywords()
    End Sub

    ''' <summary>
    ''' Declared to return Object but never assigns a result, so it returns Nothing. Callers depend
    ''' only on its side effect: clearing, refilling, placing and showing the auto-complete list of
    ''' the active document's editor. Steps run in a fixed order: capture the document and caret,
    ''' clear, begin load, add entries, end load, position, then show.
    ''' </summary>
    Public Function VBKeywords() As Object
        ' Any runtime error below, such as no active child, an active child of another form type,
        ' or a failing editor call, makes execution continue at the next statement. As a result,
        ' errors from this method do not reach the button handler.
        On Error Resume Next
        ' Implicit conversion from Form to EditDocument. If the active child is another kind of
        ' form, the conversion raises, the assignment is skipped, and ActiveDoc still refers to an
        ' earlier document.
        ActiveDoc = ActiveMdiChild
        ' The caret is read before the list is rebuilt. The position used for the list is read
        ' again after loading.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Reference check that ActiveDoc really is the child that is active now. When the
        ' conversion above was skipped, ActiveDoc may name an older document; the check is then
        ' False and that document's list is left untouched.
        If ActiveMdiChild Is ActiveDoc Then
            ' Every setting in this block goes to the active document's own editor, so each open
            ' document keeps its own list state.
            With ActiveDoc.SyntaxBoxControl1
                ' Icons are attached before any entry is added, so all entries below are loaded
                ' against this image list.
                .AutoListIcons = ImageListAuto
                ' Clearing first means every click starts from an empty list. Clicking the button
                ' twice gives one copy of each keyword rather than two, and entries from any
                ' earlier load are dropped.
                .AutoListClear()
                ' Opens the bulk load that is closed by AutoListEndLoad after the last entry;
                ' every AutoListAdd call in this method sits between the two.
                .AutoListBeginLoad()
                ' Both selection settings are reset on every call, before the entries are loaded,
                ' so they do not depend on how the list was left the last time it was shown.
                .AutoListAutoSelect = True
                .AutoListSelectedText = ""
                ' Every entry passes the keyword twice, then its syntax text where it has one,
                ' then 9 as the last argument. No entry uses a different value in any of these
                ' positions except the syntax text.
                .AutoListAdd("AppActivate", "AppActivate", "AppActivate title[, wait]", 9)
                .AutoListAdd("Abs", "Abs", "Abs(number)", 9)
                .AutoListAdd("Array", "Array", "Array(arglist)", 9)
                .AutoListAdd("Asc", "Asc", "Asc(string)", 9)
                .AutoListAdd("Atn", "Atn", "Atn(number)", 9)
                ' Beep is added through the three-argument form with no syntax text. Command,
                ' Date, Now, Reset, Time and Timer are added the same way; each is a keyword
                ' written without arguments.
                .AutoListAdd("Beep", "Beep", 9)
                .AutoListAdd("CallByName", "CallByName", "CallByName(object, procname, calltype,[arg])", 9)
                .AutoListAdd("CBool", "CBool", "CBool(expression)", 9)
                .AutoListAdd("CByte", "CByte", "CByte(expression)", 9)
                .AutoListAdd("CCur", "CCur", "CCur(expression)", 9)
                .AutoListAdd("CDate", "CDate", "CDate(date)", 9)
                .AutoListAdd("CDbl", "CDbl", "CDbl(expression)", 9)
                .AutoListAdd("CDec", "CDec", "CDec(expression)", 9)
                ' Statement-style entries such as ChDir show their arguments after a space, while
                ' function-style entries such as Chr wrap them in parentheses. Square brackets
                ' mark optional parts, and the text is passed exactly as written.
                .AutoListAdd("ChDir", "ChDir", "ChDir path", 9)
                .AutoListAdd("ChDrive", "ChDrive", "ChDrive drive", 9)
                .AutoListAdd("Choose", "Choose", "Choose(index, choice-1[, choice-2, ... [, choice-n]])", 9)
                .AutoListAdd("Chr", "Chr", "Chr(charcode)", 9)
                .AutoListAdd("ChrB", "ChrB", "ChrB(String)", 9)
                .AutoListAdd("ChrW", "ChrW", "ChrW(charcode)", 9)
                .AutoListAdd("CInt", "CInt", "CInt(expression)", 9)
                .AutoListAdd("CLng", "CLng", "CLng(expression)", 9)
                ' Close shows its optional file number list in brackets directly after the
                ' keyword.
                .AutoListAdd("Close", "Close", "Close[filenumberlist]", 9)
                .AutoListAdd("Command", "Command", 9)
                .AutoListAdd("Cos", "Cos", "Cos(number)", 9)
                .AutoListAdd("CreateObject", "CreateObject", "CreateObject(class,[servername])", 9)
                .AutoListAdd("CSng", "CSng", "CSng(expression)", 9)
                .AutoListAdd("CStr", "CStr", "CStr(expression)", 9)
                .AutoListAdd("CurDir", "CurDir", "CurDir[(drive)]", 9)
                .AutoListAdd("CVar", "CVar", "CVar(expression)", 9)
                .AutoListAdd("CVDate", "CVDate", "CVDate(expression)", 9)
                .AutoListAdd("CVErr", "CVErr", "CVErr(errornumber)", 9)
                .AutoListAdd("Date", "Date", 9)
                .AutoListAdd("DateAdd", "DateAdd", "DateAdd(interval,number,date)", 9)
                .AutoListAdd("DateDiff", "DateDiff", "DateDiff(interval,date1,date2[,firstdayofweek[,firstweekofyear]])", 9)
                .AutoListAdd("DatePart", "DatePart", "DatePart(interval,date[,firstdayofweek[,firstweekofyear]])", 9)
                .AutoListAdd("DateSerial", "DateSerial", "DateSerial(year,month,day)", 9)
                .AutoListAdd("DateValue", "DateValue", "DateValue(date)", 9)
                .AutoListAdd("Day", "Day", "Day(date)", 9)
                .AutoListAdd("DDB", "DDB", "DDB(cost, salvage, life, period[, factor])", 9)
                ' The ten Def statements share one template, a letter range followed by optional
                ' further ranges. They differ only in the keyword.
                .AutoListAdd("DefBool", "DefBool", "DefBool letterrange[, letterrange] ... ", 9)
                .AutoListAdd("DefByte", "DefByte", "DefByte letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefCur", "DefCur", "DefCur letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefDbl", "DefDbl", "DefDbl letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefInt", "DefInt", "DefInt letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefLng", "DefLng", "DefLng letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefObj", "DefObj", "DefObj letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefSng", "DefSng", "DefSng letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefStr", "DefStr", "DefStr letterrange[, letterrange] ...", 9)
                .AutoListAdd("DefVar", "DefVar", "DefVar letterrange[, letterrange] ...", 9)
                .AutoListAdd("DeleteSetting", "DeleteSetting", "DeleteSetting appname, section[, key]", 9)
                ' Dir shows both its path and attributes as optional, nested in brackets.
                .AutoListAdd("Dir", "Dir", "Dir[(pathname[, attributes])]", 9)
                .AutoListAdd("Environ", "Environ", "Environ({envstring | number})", 9)
                .AutoListAdd("EOF", "EOF", "EOF(filenumber)", 9)
                .AutoListAdd("Erase", "Erase", "Erase arraylist", 9)
                .AutoListAdd("Error", "Error", "Error errornumber", 9)
                .AutoListAdd("Event", "Event", "Event procedurename [(arglist)]", 9)
                .AutoListAdd("Exp", "Exp", "Exp(number)", 9)
                .AutoListAdd("FileAttr", "FileAttr", "FileAttr(filenumber, returntype)", 9)
                .AutoListAdd("FileCopy", "FileCopy", "FileCopy source destination", 9)
                .AutoListAdd("FileDateTime", "FileDateTime", "FileDateTime(pathname)", 9)
                .AutoListAdd("FileLen", "FileLen", "FileLen(pathname)", 9)
                .AutoListAdd("Filter", "Filter", "Filter(sourcesrray, match[, include[, compare]])", 9)
                .AutoListAdd("Fix", "Fix", "Fix(number)", 9)
                .AutoListAdd("Format", "Format", "Format(expression[, format[, firstdayofweek[, firstweekofyear]]])", 9)
                ' The four Format entries show their options as nested brackets, each optional
                ' argument needing the ones before it.
                .AutoListAdd("FormatCurrency", "FormatCurrency", "FormatCurrency(Expression[,NumDigitsAfterDecimal[,IncludeLeadingDigit[,UseParens[,GroupDigits]]]])", 9)
                .AutoListAdd("FormatDateTime", "FormatDateTime", "FormatDateTime(Date[,NamedFormat])", 9)
                .AutoListAdd("FormatNumber", "FormatNumber", "FormatNumber(Expression[,NumDigitsAfterDecimal[,IncludeLeadDigit[,UseParens[,GroupDigits]]]])", 9)
                .AutoListAdd("FormatPercent", "FormatPercent", "FormatPercent(Expression[,NumDigitsAfterDecimal[,IncludeLeadDigit[,UseParens[,GroupDigits]]]])", 9)
                .AutoListAdd("FreeFile", "FreeFile", " FreeFile[(rangenumber)]", 9)
                ' FV is one of the finance entries, together with IPmt, IRR, MIRR, NPer, NPV, Pmt,
                ' PPmt, PV, Rate, SLN and SYD. They are placed in the list by name rather than
                ' grouped together.
                .AutoListAdd("FV", "FV", "FV(rate, nper, pmt[, pv[, type]])", 9)
                .AutoListAdd("GetAllSettings", "GetAllSettings", "GetAllSettings(appname, section)", 9)
                .AutoListAdd("GetAttr", "GetAttr", "GetAttr(pathname)", 9)
                .AutoListAdd("GetObject", "GetObject", "GetObject([pathname] [, class])", 9)
                .AutoListAdd("GetSetting", "GetSetting", "GetSetting(appname, section, key[, default])", 9)
                .AutoListAdd("Hex", "Hex", "Hex(number)", 9)
                .AutoListAdd("Hour", "Hour", "Hour(time)", 9)
                ' If is listed in its three-argument function form, with the expression first and
                ' the two result parts after it.
                .AutoListAdd("If", "If", "If(expr, truepart, falsepart)", 9)
                ' Input and InputB show the file-number sign as optional with [#], the same
                ' marking used by Lock, Put and Unlock.
                .AutoListAdd("Input", "Input", "Input(number, [#]filenumber)", 9)
                .AutoListAdd("InputB", "InputB", "InputB(number, [#]filenumber)", 9)
                .AutoListAdd("InputBox", "InputBox", "InputBox(prompt[, title] [, default] [, xpos] [, ypos] [, helpfile, context])", 9)
                .AutoListAdd("InStr", "InStr", "InStr([start,]string1, string2[,compare])", 9)
                .AutoListAdd("InStrRev", "InStrRev", "InStrRev(string1,string2[,start[,compare]])", 9)
                .AutoListAdd("Int", "Int", "Int(number)", 9)
                .AutoListAdd("IPmt", "IPmt", "IPmt(rate, per, nper, pv[, fv[, type]])", 9)
                .AutoListAdd("IRR", "IRR", "IRR(values()[, guess])", 9)
                .AutoListAdd("IsArray", "IsArray", "IsArray(varname)", 9)
                .AutoListAdd("IsDate", "IsDate", "IsDate(expression)", 9)
                .AutoListAdd("IsEmpty", "IsEmpty", "IsEmpty(expression)", 9)
                .AutoListAdd("IsMissing", "IsMissing", "IsMissing(argname)", 9)
                .AutoListAdd("IsNull", "IsNull", "IsNull(expression)", 9)
                .AutoListAdd("IsNumeric", "IsNumeric", "IsNumeric(expression)", 9)
                .AutoListAdd("IsObject", "IsObject", "IsObject(expression)", 9)
                .AutoListAdd("Join", "Join", "Join(list[, delimiter])", 9)
                .AutoListAdd("Kill", "Kill", "Kill pathname", 9)
                .AutoListAdd("LBound", "LBound", "LBound(arrayname[, dimension])", 9)
                .AutoListAdd("LCase", "LCase", "LCase(string)", 9)
                .AutoListAdd("Left", "Left", "Left(string, length)", 9)
                ' Len and LenB show alternatives separated by a vertical bar: either a string or a
                ' variable name.
                .AutoListAdd("Len", "Len", "Len(string | varname)", 9)
                .AutoListAdd("LenB", "LenB", "LenB(string | varname)", 9)
                .AutoListAdd("Load", "Load", "Load object", 9)
                .AutoListAdd("LoadPicture", "LoadPicture", "LoadPicture([filename], [size], [colordepth],[x,y])", 9)
                .AutoListAdd("LoadResData", "LoadResData", "LoadResData(index, format)", 9)
                .AutoListAdd("LoadResPicture", "LoadResPicture", "LoadResPicture(index, format)", 9)
                .AutoListAdd("LoadResString", "LoadResString", "LoadResString(index)", 9)
                .AutoListAdd("Loc", "Loc", "Loc(filenumber)", 9)
                .AutoListAdd("Lock", "Lock", "Lock[#]filenumber[, recordrange]", 9)
                .AutoListAdd("LOF", "LOF", "LOF(filenumber)", 9)
                .AutoListAdd("Log", "Log", "Log(number)", 9)
                .AutoListAdd("LSet", "LSet", "LSet{stringvar = string | varname1 = varname2}", 9)
                .AutoListAdd("LTrim", "LTrim", "LTrim(string)", 9)
                .AutoListAdd("Mid", "Mid", "Mid(string, start[, length])", 9)
                .AutoListAdd("MkDir", "MkDir", "MkDir path", 9)
                .AutoListAdd("Minute", "Minute", "Minute(time)", 9)
                .AutoListAdd("MIRR", "MIRR", "MIRR(values(), finance_rate, reinvest_rate)", 9)
                .AutoListAdd("Month", "Month", "Month(date)", 9)
                .AutoListAdd("MonthName", "MonthName", "MonthName(month[, abbreviate])", 9)
                .AutoListAdd("MsgBox", "MsgBox", "MsgBox(prompt[, buttons][, title][, helpfile, context])", 9)
                ' Name is a statement whose template includes the As keyword between the old and
                ' new path names.
                .AutoListAdd("Name", "Name", "Name oldpathname As newpathname", 9)
                .AutoListAdd("Now", "Now", 9)
                .AutoListAdd("NPer", "NPer", "NPer(rate, pmt, pv[, fv[, type]])", 9)
                .AutoListAdd("NPV", "NPV", "NPV(rate, values)", 9)
                .AutoListAdd("Oct", "Oct", "Oct(number)", 9)
                ' Open has the longest statement template, with the access, lock and record-length
                ' clauses all shown as optional bracketed parts.
                .AutoListAdd("Open", "Open", "Open pathname For mode [Access access] [lock] As [#]filenumber [Len=reclength]", 9)

                ' Entries continue by name after Open, with the listed keywords skipping straight
                ' to P.
                .AutoListAdd("Partition", "Partition", "Partition(number, start, stop, interval)", 9)
                .AutoListAdd("Pmt", "Pmt", " Pmt(rate, nper, pv[, fv[, type]])", 9)
                .AutoListAdd("PPmt", "PPmt", "PPmt(rate, per, nper, pv[, fv[, type]])", 9)
                .AutoListAdd("Print", "Print", "Print #filenumber, [outputlist]", 9)
                .AutoListAdd("Put", "Put", "Put [#]filenumber, [recnumber], varname", 9)
                .AutoListAdd("PV", "PV", "PV(rate, nper, pmt[, fv[, type]])", 9)
                .AutoListAdd("QBColor", "QBColor", "QBColor(color)", 9)

                ' RaiseEvent shows its argument list as optional, as Event does for its parameter
                ' list.
                .AutoListAdd("RaiseEvent", "RaiseEvent", "RaiseEvent eventname [(argumentlist)]", 9)
                .AutoListAdd("Rate", "Rate", "Rate(nper, pmt, pv[, fv[, type[, guess]]])", 9)
                .AutoListAdd("Replace", "Replace", "Replace(expression, find, replacewith[, start[, count[, compare]]])", 9)
                .AutoListAdd("Reset", "Reset", 9)
                .AutoListAdd("RGB", "RGB", "RGB(red, green, blue)", 9)
                .AutoListAdd("Right", "Right", "Right(string, length)", 9)
                .AutoListAdd("RmDir", "RmDir", "RmDir path", 9)
                ' Rnd and Tab show their whole parenthesised argument as optional, meaning both
                ' may be written bare.
                .AutoListAdd("Rnd", "Rnd", "Rnd[(number)]", 9)
                .AutoListAdd("Round", "Round", "Round(expression[, numdecimalplaces])", 9)
                .AutoListAdd("RSet", "RSet", "RSet stringvar = string", 9)
                .AutoListAdd("RTrim", "RTrim", "RTrim(string)", 9)
                .AutoListAdd("SavePicture", "SavePicture", "SavePicture picture, stringexpression", 9)
                .AutoListAdd("SaveSetting", "SaveSetting", "SaveSetting appname, section, key, setting", 9)
                .AutoListAdd("Second", "Second", "Second(time)", 9)
                .AutoListAdd("Seek", "Seek", "Seek(filenumber)", 9)
                .AutoListAdd("SendKeys", "SendKeys", "SendKeys string[, wait]", 9)
                .AutoListAdd("SetAttr", "SetAttr", "SetAttr pathname, attributes", 9)
                .AutoListAdd("Sgn", "Sgn", "Sgn(number)", 9)
                .AutoListAdd("Shell", "Shell", "Shell(pathname[,windowstyle])", 9)
                .AutoListAdd("Sin", "Sin", "Sin(number)", 9)
                .AutoListAdd("SLN", "SLN", "SLN(cost, salvage, life)", 9)
                .AutoListAdd("Space", "Space", "Space(number)", 9)
                .AutoListAdd("Spc", "Spc", "Spc(n)", 9)
                .AutoListAdd("Split", "Split", "Split(expression[, delimiter[, count[, compare]]])", 9)
                .AutoListAdd("Sqr", "Sqr", "Sqr(number)", 9)
                .AutoListAdd("Str", "Str", "Str(number)", 9)
                .AutoListAdd("StrComp", "StrComp", "StrComp(string1, string2[, compare])", 9)
                .AutoListAdd("StrConv", "StrConv", "StrConv(string, conversion, LCID)", 9)
                .AutoListAdd("String", "String", "String(number, character)", 9)
                .AutoListAdd("StrReverse", "StrReverse", "StrReverse(string1)", 9)
                ' Switch shows a repeating pair pattern ending in expr-n and value-n, like Choose
                ' does for its choices.
                .AutoListAdd("Switch", "Switch", "Switch(expr-1, value-1[, expr-2, value-2 ... [, expr-n,value-n]])", 9)
                .AutoListAdd("SYD", "SYD", "SYD(cost, salvage, life, period)", 9)
                .AutoListAdd("Tab", "Tab", "Tab[(n)]", 9)
                .AutoListAdd("Tan", "Tan", "Tan(number)", 9)

                ' Time and Timer take no syntax text, like Date and Now.
                .AutoListAdd("Time", "Time", 9)
                .AutoListAdd("Timer", "Timer", 9)
                .AutoListAdd("TimeSerial", "TimeSerial", "TimeSerial(hour, minute, second)", 9)
                .AutoListAdd("TimeValue", "TimeValue", "TimeValue(time)", 9)

                .AutoListAdd("Trim", "Trim", "Trim(string)", 9)
                .AutoListAdd("TypeName", "TypeName", "TypeName(varname)", 9)

                ' UBound mirrors LBound: an array name and an optional dimension.
                .AutoListAdd("UBound", "UBound", "UBound(arrayname[, dimension])", 9)
                .AutoListAdd("UCase", "UCase", "UCase(string)", 9)
                .AutoListAdd("Unload", "Unload", "Unload object", 9)
                .AutoListAdd("Unlock", "Unlock", "Unlock [#]filenumber[, recordrange]", 9)

                .AutoListAdd("Val", "Val", "Val(string)", 9)
                .AutoListAdd("VarType", "VarType", "VarType(varname)", 9)

                .AutoListAdd("Weekday", "Weekday", "Weekday(date, [firstdayofweek])", 9)
                .AutoListAdd("WeekdayName", "WeekdayName", "WeekdayName(weekday, abbreviate, firstdayofweek)", 9)
                .AutoListAdd("Width", "Width", "Width #filenumber, width", 9)
                .AutoListAdd("Write", "Write", "Write #filenumber, [outputlist]", 9)

                ' Year is the last entry; nothing may be added after the load is closed on the
                ' next line.
                .AutoListAdd("Year", "Year", "Year(date)", 9)
                ' Closes the bulk load opened by AutoListBeginLoad. Positioning and showing happen
                ' only after this.
                .AutoListEndLoad()
                ' The caret is read again rather than taken from cp, and a new TextPoint is built
                ' from its X and Y. The list's position is therefore its own object, separate from
                ' the caret's Position.
                .AutoListPosition = New Compona.SourceCode.TextPoint(ActiveDoc.SyntaxBoxControl1.Caret.Position.X, ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
                ' Made visible last, after the entries are loaded and the position is set, so the
                ' list opens fully filled at the caret.
                .AutoListVisible = True
            End With
        End If

    End Function

    ''' <summary>
    ''' Same forwarding pattern as ButtonVB_Click: the click only calls PerlKeywords, and anything
    ''' it returns is ignored.
    ''' </summary>
    Private Sub ButtonPerl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPerl.Click
        PerlKeywords()
    End Sub

End Class
