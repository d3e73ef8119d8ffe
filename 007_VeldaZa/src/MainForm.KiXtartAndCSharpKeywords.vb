Imports System.IO
Imports Microsoft.Win32
Imports System.Text
Imports System.ComponentModel

Imports Compona.SourceCode
Imports Compona.Windows.Forms

Imports VeldaZa.Win32PrintServices
Imports licX
Imports Infragistics.Win.UltraWinToolbars
Imports Syncfusion.Windows.Forms
Imports Infragistics.Win

''' <summary>
''' Code completion [KiXtart]
''' </summary>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "KiXtart Keywords"

    ''' <summary>
    ''' Only forwards the click; the work sits in the public KixTartKeywords so the same list can be
    ''' built without the button.
    ''' </summary>
    Private Sub ButtonKiXtart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ButtonKiXtart.Click
        KixTartKeywords()
    End Sub
    ''' <summary>
    ''' The work is the effect on the active editor's completion list; no return value is assigned,
    ''' so callers receive Nothing.
    ''' </summary>
    Public Function KixTartKeywords() As Object

        ' From here to the end, any runtime error skips just the failing statement and carries on,
        ' so neither a failed cast nor a failed AutoListAdd stops the method; a failing entry is
        ' simply left out of the list.
        On Error Resume Next

        ' DirectCast raises an error when the active child is not an EditDocument; that error is
        ' skipped and the assignment never happens, so ActiveDoc keeps whatever the previous call
        ' stored.
        ActiveDoc = DirectCast(Me.ActiveMdiChild, EditDocument)
        ' Read before the guard below; if reading it fails, cp keeps its earlier value and
        ' execution moves on.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' Catches the stale value left by a failed cast. Example: a first call with EditDocument A
        ' active stores A; a later call while another form type is active fails the cast,
        ' ActiveDoc is still A, A is not the active child, and the method leaves before touching
        ' any list.
        If Not ActiveMdiChild Is ActiveDoc Then Exit Function
        ' The With target is the editor inside the active document, so every dotted call below
        ' acts on that document's control and never on SyntaxBoxControl1 of this form.
        With ActiveDoc.SyntaxBoxControl1

            ' Entries below name their icons by index into this image list, so it is assigned
            ' before any entry is added.
            .AutoListIcons = Me.ImageListVB
            ' Empties whatever the list held from an earlier fill, so clicking the button again
            ' rebuilds the same set instead of appending a second copy of every entry.
            .AutoListClear()
            ' Opens the batch that AutoListEndLoad closes; every AutoListAdd call sits between the
            ' two and must stay there.
            .AutoListBeginLoad()

            ' Each call passes the name shown in the list, the form it takes in script, the
            ' description and the icon index. Most entries follow one scheme: 12 for functions
            ' written with parentheses, 13 for commands, 14 for macros with a leading @. Here Abs
            ' appears as Abs() with icon 12.
            .AutoListAdd("Abs", "Abs()", "Returns the absolute value of a number", 12)
            .AutoListAdd("AddKey", "AddKey()", "Add a key to registry", 12)
            .AutoListAdd("AddPrinterConnection", "AddPrinterConnection()", "Add a connection to a network printer (NT family only)", 12)
            .AutoListAdd("AddProgramGroup", "AddProgramGroup()", "Create a new program group", 12)
            .AutoListAdd("AddProgramItem", "AddProgramItem()", "Add/replace an item in current program group", 12)
            ' Address is a macro, so it carries the @ prefix and icon 14 even though it sits among
            ' the A functions; the groups follow the first letter, not the kind of entry.
            .AutoListAdd("Address", "@Address", "Address of the network adapter", 14)
            .AutoListAdd("Asc", "Asc()", "Returns ASCII code of character", 12)
            .AutoListAdd("AScan", "AScan()", "Searches an array for a specific expression", 12)
            .AutoListAdd("At", "At()", "Place the cursor at the place indicated", 12)

            .AutoListAdd("BackupEventLog", "BackupEventLog()", "Backs up an NT event log", 12)
            ' Commands take icon 13 and repeat the name as their script form, with no parentheses
            ' or prefix.
            .AutoListAdd("Beep", "Beep", "Beep speaker", 13)
            .AutoListAdd("Big", "Big", "Sets character mode to large characters (8x8)", 13)
            ' Each state of a two-word command is its own entry, so Break On and Break Off can
            ' both be picked directly; they share one description.
            .AutoListAdd("Break On", "Break On", "[Re]set Ctrl-C/Break handling", 13)
            .AutoListAdd("Break Off", "Break Off", "[Re]set Ctrl-C/Break handling", 13)
            .AutoListAdd("Build", "@Build ", "Build number of the operating system", 14)

            .AutoListAdd("Call", "Call", "Execute a separate script", 13)
            .AutoListAdd("CD", "CD", "Change current directory", 13)
            .AutoListAdd("CDbl", "CDbl()", "Casts an expression to a variant of subtype Double", 12)
            .AutoListAdd("Chr", "Chr()", "Returns ASCII representation of numeric value", 12)
            .AutoListAdd("CInt", "CInt()", "Casts an expression to a variant of subtype Integer", 12)
            .AutoListAdd("ClearEventLog", "ClearEventLog()", "Clears an NT event log", 12)
            .AutoListAdd("Close", "Close()", "Closes an ASCII file opened with OPEN", 12)

            .AutoListAdd("CLS", "CLS", "Clear the console screen", 13)
            .AutoListAdd("Color", "Color", "Sets the color attribute to be used in subsequent display statements", 13)
            .AutoListAdd("CompareFileTimes", "CompareFileTimes()", "Compares the file date and time of two files", 12)
            .AutoListAdd("Cookie1", "Cookie1", "  Creates 'cookie' for the 9x Logon API", 13)
            .AutoListAdd("Comment", "@Comment", "User comment (Description field in User Manager)", 14)
            .AutoListAdd("Copy", "Copy", "Copy files", 13)
            .AutoListAdd("CreateObject", "CreateObject()", "  Launches the COM/OLE Automation server", 12)
            ' Doubled quotes inside a Visual Basic string become one quote mark, so the
            ' description shows "Intel Pentium III" in quotes.
            .AutoListAdd("CPU", "@CPU", "Name of the CPU (e.g.: ""Intel Pentium III"")", 14)
            .AutoListAdd("CRLF", "@CRLF", "Returns a carriage-return line-feed combination", 14)
            .AutoListAdd("CSD", "@CSD", "CSD information (eg: ""Service Pack 1"")", 14)
            .AutoListAdd("CStr", "CStr()", "Casts an expression to a variant of subtype String", 12)
            .AutoListAdd("CurDir", "@CurDir", "Current directory ", 14)

            .AutoListAdd("Date", "@Date", "Date (in the format YYYY/MM/DD)", 14)
            .AutoListAdd("Day", "@Day", "Day of the week (Monday, Tuesday, and so on)", 14)
            .AutoListAdd("Debug Off", "Debug Off", "Turn debug mode on or off during runtime", 13)
            .AutoListAdd("Debug On", "Debug On", "Turn debug mode on or off during runtime", 13)
            .AutoListAdd("DecToHex", "DecToHex()", "Returns the HEX equivalent given a decimal value", 12)
            .AutoListAdd("Del", "Del", "Delete files", 13)
            .AutoListAdd("DelKey", "DelKey()", "Delete key from registry", 12)
            .AutoListAdd("DelPrinterConnection", "DelPrinterConnection()", "Remove a connection to a network printer (NT family only) ", 12)
            .AutoListAdd("DelProgramGroup", "DelProgramGroup()", "Delete a program group", 12)
            .AutoListAdd("DelProgramItem", "DelProgramItem()", "Delete a program item from a program group", 12)
            .AutoListAdd("DelTree", "DelTree()", "Delete key from registry, including subkeys", 12)
            .AutoListAdd("DelValue", "DelValue()", "Delete value of key from registry", 12)
            .AutoListAdd("Dim", "Dim", "Dimension a variable", 13)
            .AutoListAdd("Dir", "Dir()", "Enumerates directories", 12)
            .AutoListAdd("Display", "Display", "Display contents of a text file", 13)
            .AutoListAdd("Domain", "@Domain", "Domain or workgroup the computer belongs to", 14)
            .AutoListAdd("DOS", "@DOS", "Version of Windows NT", 14)

            .AutoListAdd("EnumGroup", "EnumGroup()", "Returns name of global group the user is member of", 12)
            .AutoListAdd("EnumIpInfo", "EnumIpInfo()", "Enumerates TCP/IP information of network adapters", 12)
            .AutoListAdd("EnumKey", "EnumKey()", "Returns name of subkey of key", 12)
            .AutoListAdd("EnumLocalGroup", "EnumLocalGroup()", "Returns name of local group the user is member of", 12)
            .AutoListAdd("EnumValue", "EnumValue()", "Returns name of value of key", 12)
            .AutoListAdd("Error", "@Error", "Return code of the most recent command or function.", 14)
            .AutoListAdd("Execute", "Execute()", "Executes a piece of KiXtart script code", 12)
            .AutoListAdd("Exist", "Exist()", "Checks if a file exists", 12)
            .AutoListAdd("Exit", "Exit", "Exit current script, optionally with return code", 13)
            .AutoListAdd("ExpandEnvironmentVars", "ExpandEnvironmentVars()", "Expands environment variables in a string", 12)

            .AutoListAdd("Fix", "Fix()", "Removes the fractional part of number and returns the resulting integer value", 12)
            .AutoListAdd("FlushKb", "FlushKb", "Remove any keystrokes from keyboard buffer", 13)
            .AutoListAdd("FormatNumber", "FormatNumber()", "Returns an expression formatted as a number", 12)
            ' FreeFileHandle supplies the handle number that the file functions Open, ReadLine,
            ' WriteLine and Close work with, and all of them are listed with icon 12.
            .AutoListAdd("FreeFileHandle", "FreeFileHandle()", "Returns an available file handle number ", 12)
            .AutoListAdd("FullName", "@FullName", "Full name of current user", 14)

            .AutoListAdd("Get", "Get", "Wait for single keystroke ", 13)
            .AutoListAdd("GetDiskSpace", "GetDiskSpace()", "Returns free disk space (in Kbytes) ", 12)
            .AutoListAdd("GetFileAttr", "GetFileAttr()", "Retrieves attributes of a file ", 12)
            .AutoListAdd("GetFileSize", "GetFileSize()", "Returns the size (in bytes) of a file ", 12)
            .AutoListAdd("GetFileTime", "GetFileTime()", "Retrieves the date & time of a file", 12)
            .AutoListAdd("GetFileVersion", "GetFileVersion()", "Returns the version string of a file", 12)
            .AutoListAdd("GetObject", "GetObject()", "Gets a COM object from a file stored on disk", 12)
            .AutoListAdd("GetS", "GetS", "Accept a string of chars", 13)
            .AutoListAdd("Global", "Global", "Declare one of more global variables", 13)
            .AutoListAdd("Go", "Go", "Change the current drive", 13)
            .AutoListAdd("Gosub", "Gosub", "Call subroutine at label", 13)
            .AutoListAdd("Goto", "Goto", "Jump to label", 13)

            .AutoListAdd("HomeDir", "@HomeDir", "Short name of the directory part of home directory", 14)
            .AutoListAdd("HomeDrive", "@HomeDrive", "Drive letter of drive containing home directory", 14)
            .AutoListAdd("HomeShr", "@HomeShr", "Server and share name part of home directory", 14)
            .AutoListAdd("HostName", "@HostName", "Fully qualified TCP/IP host name(including TCP/IP domain name)", 14)

            .AutoListAdd("IIF", "IIF()", "Immediate IF", 12)
            .AutoListAdd("InGroup", "InGroup()", "Checks for membership of user of specified group", 12)
            .AutoListAdd("Int", "Int()", "Removes the fractional part of number and returns the resulting integer value", 12)
            .AutoListAdd("InWin", "@InWin", "Operating system: 1 = Windows NT; 2 = Windows 9x ", 14)
            ' The name keeps the literal X from the description; the user replaces it with a digit
            ' from 0 to 3, for example @IPAddress0 for the first address.
            .AutoListAdd("IPAddressX", "@IPAddressX", "TCP/IP address (possible values for x are 0 - 3)", 14)
            .AutoListAdd("IsDeclared", "IsDeclared()", "Returns a Boolean value indicating whether a variable has been declared", 12)
            .AutoListAdd("InStr", "InStr()", "Searches a string in a string (parsing from left to tight)", 12)
            .AutoListAdd("InStrRev", "InStrRev()", "Returns index of a substring in another string (parsing from right to left)", 12)

            .AutoListAdd("Join", "Join()", "Returns a string created by joining a number of substrings contained in an array", 12)

            .AutoListAdd("KbHit", "KbHit()", "Checks the console for keyboard input", 12)
            .AutoListAdd("KeyExist", "KeyExist()", "Checks for the existence of a registry subkey", 12)
            .AutoListAdd("KiX", "@KiX", "Version of KiXtart", 14)

            .AutoListAdd("LanRoot", "@LanRoot", "  Directory where network software resides (usually %Systemroot%\System32)", 14)
            .AutoListAdd("LCase", "LCase()", "Returns string in lower case", 12)
            .AutoListAdd("LDomain", "@LDomain", "Logon (authenticating) domain", 14)
            ' Visual Basic strings have no escape sequences, so the two backslashes before
            ' logonserver appear in the description exactly as written.
            .AutoListAdd("LDrive", "@LDrive", "Drive that is redirected to \\logonserver\NETLOGON", 14)
            .AutoListAdd("Len", "Len()", "Returns length of a string ", 12)
            .AutoListAdd("Left", "Left()", "Returns a specified number of characters from the left side of a string", 12)
            .AutoListAdd("LM", "@LM", "Version of network software", 14)
            .AutoListAdd("LoadHive", "LoadHive()", "Load a registry hive", 12)
            .AutoListAdd("LoadKey", "LoadKey()", "Loads (overwrites!) key (sub keys and values)", 12)
            .AutoListAdd("LogEvent", "LogEvent()", "Creates an entry in the NT event log", 12)
            .AutoListAdd("Logoff", "Logoff()", "Logs current user off", 12)
            .AutoListAdd("LogonMode", "@LogonMode", "If 1, indicates that KiXtart assumes to be running during the logon sequence", 14)
            .AutoListAdd("LongHomeDir", "@LongHomeDir", "Long name of the directory part of home directory", 14)
            .AutoListAdd("LServer", "@LServer", "Logon server", 14)
            .AutoListAdd("LTrim", "LTrim()", "Strips leading spaces from string", 12)

            .AutoListAdd("MaxPWAge", "@MaxPWAge", "Maximum password age", 14)
            .AutoListAdd("MD", "MD", "Creates a folder on disk", 13)
            .AutoListAdd("MemorySize", "MemorySize()", "Returns memory statistics, in Megabytes", 12)
            .AutoListAdd("MessageBox", "MessageBox()", "Displays a standard Windows dialog box", 12)
            .AutoListAdd("MDayNo", "@MDayNo", "Day of the month (1-31)", 14)
            .AutoListAdd("MHz", "@MHz", "Approximation of the CPU speed (not available on Windows 9x)", 14)
            .AutoListAdd("Month", "@Month", "Name of the month", 14)
            .AutoListAdd("MonthNo", "@MonthNo", "Month number (January=1, December=12)", 14)
            .AutoListAdd("Move", "Move", "Moves files and renames files and directories", 13)
            .AutoListAdd("MSecs", "@MSecs", "Milliseconds part of the current time", 14)


            .AutoListAdd("Open", "Open()", "Opens an ASCII file", 12)

            .AutoListAdd("Play", "Play", "Plays 'music' from SPK-file, string or WAV-file", 13)
            .AutoListAdd("PrimaryGroup", "@PrimaryGroup", "  Current user's primary group", 14)
            .AutoListAdd("Priv", "@Priv", "User's privilege level (Guest, User, Admin) ", 14)
            .AutoListAdd("ProductSuite", "@ProductSuite", "OS Suite.", 14)
            .AutoListAdd("ProductType", "@ProductType", "OS type", 14)
            .AutoListAdd("PWAge", "@PWAge", "Password age", 14)

            .AutoListAdd("Quit", "Quit", "Exit script, optionally with an exitcode", 13)

            .AutoListAdd("RAS", "@RAS", "Number of active Remote Access Service (RAS) connections", 14)
            .AutoListAdd("RD", "RD", "Remove folder from disk", 13)
            .AutoListAdd("ReadLine", "ReadLine()", "Reads a line from an ASCII file opened with OPEN", 12)
            .AutoListAdd("ReadProfileString", "ReadProfileString()", "Read string from an .ini file", 12)
            .AutoListAdd("ReadType", "ReadType()", "Returns ASCII representation of type (eg: REG_SZ)", 12)
            .AutoListAdd("ReadValue", "ReadValue()", "Returns ASCII representation of value", 12)
            .AutoListAdd("ReDim", "ReDim", "Re-declare arrays", 13)
            .AutoListAdd("RedirectOutput", "RedirectOutput()", "Redirects all output to a file", 12)
            .AutoListAdd("Return", "Return", "Exits a subroutine or script", 13)
            .AutoListAdd("Right", "Right()", "Returns a specified number of characters from the right side of a string", 12)
            .AutoListAdd("Rnd", "Rnd()", "Returns a pseudo random number", 12)
            .AutoListAdd("Round", "Round()", "Returns a number rounded to a specified number of decimal places", 12)
            .AutoListAdd("RServer", "@RServer", "KXRPC server used for the current session", 14)
            .AutoListAdd("RTrim", "RTrim()", "Strips trailing spaces from string", 12)
            .AutoListAdd("Run", "Run", "WinExec's a program (script continues)", 13)

            .AutoListAdd("SaveKey", "SaveKey()", "Saves entire key (including sub keys and values)", 12)
            .AutoListAdd("ScriptDir", "@ScriptDir", "Directory of current script", 14)
            .AutoListAdd("ScriptName", "@ScriptName", "Name of the current script", 14)
            .AutoListAdd("SendKeys", "SendKeys()", "Sends keystrokes to the focused application", 12)
            .AutoListAdd("SendMessage", "SendMessage()", "Send a message to another user or workstation", 12)
            ' Pairs with @Error above: @Error gives the return code and @SError the text that goes
            ' with it.
            .AutoListAdd("SError", "@SError", "Error text corresponding with @ERROR", 14)
            ' Set, SetL and SetM differ only by suffix and each targets a different environment,
            ' as their descriptions show; all three are commands with icon 13.
            .AutoListAdd("Set", "Set", "Sets variables in environment of CURRENT_USER", 13)
            .AutoListAdd("SetL", "SetL", "Sets variables in local environment", 13)
            .AutoListAdd("SetM", "SetM", "Sets variables in environment of LOCAL_MACHINE", 13)
            .AutoListAdd("SetAscii", "SetAscii()", "Enables/disables ASCII output", 12)
            .AutoListAdd("SetConsole", "SetConsole()", "Change display mode of console", 12)
            .AutoListAdd("SetDefaultPrinter", "SetDefaultPrinter()", "Sets the default printer", 12)
            .AutoListAdd("SetFileAttr", "SetFileAttr()", "Sets attributes of a file", 12)
            .AutoListAdd("SetFocus", "SetFocus()", "Sets focus to a specific application", 12)
            .AutoListAdd("SetOption", "SetOption()", "Enables/disables global settings of the interpreter ", 12)
            .AutoListAdd("SetSystemState", "SetSystemState()", "Changes the (power) state of the local system", 12)
            .AutoListAdd("SetTime", "SetTime", "Synchronize local time with time on server", 13)
            .AutoListAdd("SetTitle", "SetTitle()", "Sets the Window title of the current console", 12)
            .AutoListAdd("SetWallpaper", "SetWallpaper()", "Sets the current wallpaper", 12)
            .AutoListAdd("Shell", "Shell", "Executes a program, and waits for completion", 13)
            .AutoListAdd("ShowProgramGroup", "ShowProgramGroup()", "Change display status of a program group", 12)
            .AutoListAdd("ShutDown", "ShutDown()", "Shutdown or reboot local or remote system", 12)
            ' The macro @SID gives the current user's identifier, while SidToName below is a
            ' function that turns one into a name, hence icons 14 and 12 for nearly the same
            ' letters.
            .AutoListAdd("SID", "@SID", "Current user's Windows NT Security Identifier (SID)", 14)
            .AutoListAdd("SidToName", "SidToName()", "Translates a Security Identifier (SID) into a name", 12)
            .AutoListAdd("Site", "@Site", "Name of the site in which the system resides", 14)
            .AutoListAdd("Sleep", "Sleep", "Suspends script for xx seconds", 13)
            .AutoListAdd("Small", "Small", "Resets character mode to normal", 13)
            .AutoListAdd("Split", "Split()", "Splits a single string into an array given a delimiter", 12)
            .AutoListAdd("SRnd", "SRnd()", "Sets the starting point for generating pseudorandom integers", 12)
            .AutoListAdd("StartDir", "@StartDir", "Directory from which KiXtart was started", 14)
            .AutoListAdd("Substr", "Substr()", "Returns a substring from a string", 12)
            .AutoListAdd("SysLang", "@SysLang", "Full English name of the language of the operating system", 14)

            .AutoListAdd("Ticks", "@Ticks", "Milliseconds elapsed since computer was last booted.", 14)
            .AutoListAdd("TIME", "@TIME", "Current time (in the format HH:MM:SS)", 14)
            .AutoListAdd("Trim", "Trim()", "Strips leading and trailing spaces from a string", 12)

            .AutoListAdd("Ubound", "Ubound()", "Returns the largest available subscript for an array", 12)
            .AutoListAdd("UCase", "UCase()", "Returns string in upper case", 12)
            .AutoListAdd("UnloadHive", "UnloadHive()", "Unload a registry hive", 12)
            .AutoListAdd("Use", "Use", "Connects/disconnects to/from network shares", 13)
            .AutoListAdd("USERID", "@USERID", "Current user's Windows NT user ID", 14)
            .AutoListAdd("USERLANG", "@USERLANG", "  Full English name of the language selected by the current user", 14)

            .AutoListAdd("Val", "Val()", "Returns the numerical value of a string", 12)
            .AutoListAdd("VarType", "VarType()", "Returns an integer value indicating the subtype of a variable", 12)
            .AutoListAdd("VarTypeName", "VarTypeName()", "Returns a string that provides type info. about a variable", 12)

            .AutoListAdd("WDayNo", "@WDayNo", "Days since Sunday (1 – 7)", 14)
            .AutoListAdd("WKSTA", "@WKSTA", "  Computer name", 14)
            .AutoListAdd("WriteLine", "WriteLine()", "  Write a line of text to a file", 12)
            .AutoListAdd("WriteProfileString", "WriteProfileString()", "Write string to an ini-file", 12)
            .AutoListAdd("WriteValue", "WriteValue()", "Write single value to registry", 12)
            .AutoListAdd("WUserID", "@WUserID", "Current user's Windows user ID", 14)

            .AutoListAdd("YDayNo", "@YDayNo", "Days since January 1 (1 – 365)", 14)
            .AutoListAdd("Year", "@Year", "Current year", 14)

            ' Closes the batch opened by AutoListBeginLoad; positioning and showing come only
            ' after this, so the list appears with all entries in place.
            .AutoListEndLoad()

            ' A new TextPoint from the caret's current column X and row Y, so the list opens at
            ' the point where the user is typing.
            .AutoListPosition = New TextPoint(.Caret.Position.X, .Caret.Position.Y)

            ' Made visible last, after clearing, loading and positioning, so the list opens
            ' complete and at the caret.
            .AutoListVisible = True
        End With

    End Function



#End Region

    ''' <summary>
    ''' Same pattern as the KiXtart button: the handler only forwards to CSharpKeywords, so other
    ''' code can fill the C# list without the button.
    ''' </summary>
    Private Sub ButtonCSharp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ButtonCSharp.Click
        CSharpKeywords()
    End Sub

    ''' <summary>
    ''' Loads the C# keywords into the active document's completion list, as VBKeywords does for
    ''' Visual Basic.
    ''' </summary>
    Public Function CSharpKeywords() As Object
        On Error Resume Next
        ActiveDoc = ActiveMdiChild
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        If ActiveMdiChild Is ActiveDoc Then
            With ActiveDoc.SyntaxBoxControl1
                .AutoListIcons = ImageListAuto
                .AutoListClear()
                .AutoListBeginLoad()
                .AutoListAutoSelect = True
                .AutoListSelectedText = ""
                Dim keyword As String
                For Each keyword In Split("abstract as base bool break byte case catch char checked class const continue decimal default delegate do double else enum event explicit extern false finally fixed float for foreach goto if implicit in int interface internal is lock long namespace new null object operator out override params private protected public readonly ref return sbyte sealed short sizeof stackalloc static string struct switch this throw true try typeof uint ulong unchecked unsafe ushort using virtual void volatile while")
                    .AutoListAdd(keyword, keyword, "C# keyword " & keyword, 9)
                Next
                .AutoListEndLoad()
                .AutoListPosition = New TextPoint(.Caret.Position.X, .Caret.Position.Y)
                .AutoListVisible = True
            End With
        End If
    End Function
End Class
