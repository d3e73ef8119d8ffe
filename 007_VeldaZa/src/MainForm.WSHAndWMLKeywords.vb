Imports System.IO
Imports Microsoft.Win32
Imports licX
Imports VeldaZa.NewIDE
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Java Script "

#Region " Code Completion "
    ''' <summary>
    ''' Loads Windows Script Host members into the active editor's completion list, then shows the
    ''' list at the caret. The function has no As clause and never assigns its own name, so it
    ''' returns Nothing as Object; it is useful only for its effect on the editor.
    ''' </summary>
    Public Function WSHKeywords()
        ' Any runtime error makes execution continue at the next statement instead of reaching the
        ' caller. Examples are no open child window, or an active child that is not an
        ' EditDocument. Because of this, every line below may run even after an earlier one has
        ' failed.
        On Error Resume Next
        ' This local shadows the form's ActiveDoc field for the rest of the method, so the field
        ' is left exactly as it was.
        Dim ActiveDoc As EditDocument
        ' The implicit conversion fails when the active MDI child is some other form type. The
        ' error is skipped, and the local keeps its initial value of Nothing.
        ActiveDoc = ActiveMdiChild
        ' The caret is read before the check below, but this line needs a valid document. After a
        ' failed conversion it fails too, and cp keeps whatever value an earlier call left in it.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position

        ' The test passes when the conversion succeeded, because the local then refers to the
        ' active child itself. After a failed conversion the local is Nothing while ActiveMdiChild
        ' is not, so nothing is loaded or shown. With no child open, both sides are Nothing and
        ' the block is entered, but each call on the local then fails and is skipped.
        If Me.ActiveMdiChild Is ActiveDoc Then
            ' The icons are attached before any item is added, so the image index given in each
            ' AutoListAdd call below refers to ImageListVB.
            ActiveDoc.SyntaxBoxControl1.AutoListIcons = Me.ImageListVB
            ' Attach the remaining items to be shown
            ' when auto complete is activated
            ActiveDoc.SyntaxBoxControl1.AutoListClear()
            ' The clear just above drops entries left by an earlier call; the WSH and WML lists
            ' are loaded into the same editor list, so without it they would mix.
            ' AutoListBeginLoad and AutoListEndLoad bracket the adds so that the list is filled as
            ' one batch.
            ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
            ' Each call passes four things: the name shown in the list, the text inserted when the
            ' entry is picked, the description shown with the entry, and an image index into
            ' AutoListIcons. The inserted text starts with a dot so that it follows an object
            ' reference the user has already typed. The entries run in case-insensitive
            ' alphabetical order of name.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("AddPrinterConnection", ".AddPrinterConnection", "Adds a remote MS-DOS-based printer connection to your computer system", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("AddWindowsPrinterConnection", ".AddWindowsPrinterConnection", "Adds a Windows-based printer connection to your computer system", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("AppActivate", ".AppActivate", "Activates an application window", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Arguments", ".Arguments", "Returns the WshArguments object (a collection of arguments)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("AtEndOfLine", ".AtEndOfLine", "Returns a Boolean value indicating whether the end of a line in an input stream has been reached", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("AtEndOfStream", ".AtEndOfStream", "Returns a Boolean value indicating whether the end of an input stream has been reached", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("BuildVersion", ".BuildVersion", "Returns the Windows Script Host build version number", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Character", ".Character", "Reports the specific character in a line of code that contains an error", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Close", ".Close", "Closes a text stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Column", ".Column", "Returns the column number of the current character position in an input stream", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ComputerName", ".ComputerName", "Returns the name of the computer system", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ConnectObject", ".ConnectObject", "Connects the object's event sources to functions with a given prefix", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Count", ".Count", "Returns the number of members in an object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateObject", ".CreateObject", "Creates a COM object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateScript", ".CreateScript", "Creates a WshRemote object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CreateShortcut", ".CreateShortcut", "Creates a new shortcut, or opens an existing shortcut", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("CurrentDirectory", ".CurrentDirectory", "Retrieves or changes the current active directory", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Description", ".Description", "Returns a shortcut's description", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("DisconnectObject", ".DisconnectObject", "Disconnects a connected object's event sources", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Echo", ".Echo", "Outputs text to either a message box or the command console window", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("EnumNetworkDrives", ".EnumNetworkDrives", "Returns the current network drive mapping information", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("EnumPrinterConnections", ".EnumPrinterConnections", "Returns the current network printer mapping information", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Environment", ".Environment", "Returns the WshEnvironment object (a collection of environment variables)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Error", ".Error", "Exposes the WshRemoteError object, which holds information about the error that caused the remote script to terminate prematurely", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Exec", ".Exec", "Runs an application in a child command-shell, providing access to the StdIn/StdOut/StdErr streams", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Execute", ".Execute", "Starts execution of a remote script object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Exists", ".Exists", "Indicates whether a specific key value exists in the WshNamed object", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ExitCode", ".ExitCode", "Returns the exit code set by a script or program run using the Exec() method", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ExpandEnvironmentStrings", ".ExpandEnvironmentStrings", "Returns an environment variable's expanded value", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("FullName", ".FullName", "Returns the fully qualified path of the host executable (CScript.exe or WScript.exe)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("GetObject", ".GetObject", "Retrieves an existing object with the specified ProgID, or creates a new one from a file", 2)
            ' Unlike every other entry here, the inserted text has no leading dot. Picking it
            ' inserts the bare name, which suits a call made without an object reference in front.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("getResource", "getResource", "Returns the value of a resource defined with the <resource> element", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Hotkey", ".Hotkey", "Assigns a key-combination to a shortcut, or identifies the key-combination assigned to a shortcut", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("IconLocation", ".IconLocation", "Assigns an icon to a shortcut, or identifies the icon assigned to a shortcut", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Interactive", ".Interactive", "Sets the script mode, or identifies the script mode", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Item", ".Item", "Exposes a specified item from a collection", 1)
            ' Both the name and the inserted text end with a space, so picking this entry also
            ' inserts the trailing space. SourceText further down is written the same way.
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("length ", ".length ", "Returns the number of command-line parameters belonging to a script (the number of items in an argument's collection)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Line", ".Line", "Returns the current line number in an input stream", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("LogEvent", ".LogEvent", "Adds an event entry to a log file", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("MapNetworkDrive", ".MapNetworkDrive", "Adds a shared network drive to your computer system", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Name", ".Name", "Returns the name of the WScript object (the host executable file)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Named", ".Named", "Returns the WshNamed object (a collection of named arguments)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Number", ".Number", "Reports the error number representing a script error", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Path", ".Path", "Returns the name of the directory containing the host executable (CScript.exe or WScript.exe)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Popup", ".Popup", "Displays text in a pop-up message box", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ProcessID", ".ProcessID", "The process ID (PID) for a process started with the WshScriptExec object", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Quit", ".Quit", "Forces script execution to stop at any time", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Read", ".Read", "Returns a specified number of characters from an input stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ReadAll", ".ReadAll", "Returns all characters from an input stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ReadLine", ".ReadLine", "Returns an entire line from an input stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RegDelete", ".RegDelete", "Deletes a key or one of its values from the registry", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RegRead", ".RegRead", "Returns the value of a key or value-name from the registry", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RegWrite", ".RegWrite", "Creates a new key, adds another value-name to an existing key (and assigns it a value), or changes the value of an existing value-name", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RelativePath", ".RelativePath", "Assigns a relative path to a shortcut, or identifies the relative path of a shortcut", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Remove", ".Remove", "Removes an existing environment variable", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RemoveNetworkDrive", ".RemoveNetworkDrive", "Removes a shared network drive from your computer system", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("RemovePrinterConnection", ".RemovePrinterConnection", "Removes a shared network printer connection from your computer system", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Run", ".Run", "Runs a program in a new process", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Save", ".Save", "Saves a shortcut object to disk", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptFullName", ".ScriptFullName", "Returns the full path of the currently running script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ScriptName", ".ScriptName", "Returns the file name of the currently running script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SendKeys", ".SendKeys", "Sends one or more keystrokes to the active window (as if typed on the keyboard)", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SetDefaultPrinter", ".SetDefaultPrinter", "Assigns a remote printer the role Default Printer", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("ShowUsage", ".ShowUsage", "Makes a script self-documenting by displaying information about how it should be used", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sign", ".Sign", "Signs a script stored in a string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SignFile", ".SignFile", "Signs a script using a digital signature", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Skip", ".Skip", "Skips a specified number of characters when reading from an input text stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SkipLine", ".SkipLine", "Skips the next line when reading from an input text stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Sleep", ".Sleep", "Suspends script execution for a specified length of time, then continues execution", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Source", ".Source", "Identifies the COM object responsible for causing the script error", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SourceText ", ".SourceText ", "Contains the line of source code that caused an error", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("SpecialFolders", ".SpecialFolders", "Returns a SpecialFolders object (a collection of special folders)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Status", ".Status", "Reports the current status of the remote script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StdErr", ".StdErr", "Exposes the write-only error output stream for the current script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StdIn", ".StdIn", "Exposes the read-only input stream for the current script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("StdOut", ".StdOut", "Exposes the write-only output stream for the current script", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("TargetPath", ".TargetPath", "The path to the shortcut's executable", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Terminate", ".Terminate", "Instructs the script engine to end the process started by the Exec method", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Unnamed", ".Unnamed", "Returns the WshUnnamed object (a collection of unnamed arguments)", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UserDomain", ".UserDomain", "Returns a user's domain name", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("UserName", ".UserName", "Returns the name of a user", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Verify", ".Verify", "Verifies a digital signature retrieved as a string", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("VerifyFile", ".VerifyFile", "Verifies the digital signature encapsulated in a script", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Version", ".Version", "Returns the version of Windows Script Host", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WindowStyle", ".WindowStyle", "Assigns a window style to a shortcut, or identifies the type of window style used by a shortcut", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WorkingDirectory", ".WorkingDirectory", "Assign a working directory to a shortcut, or identifies the working directory used by a shortcut", 1)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("Write", ".Write", "Sends a string to an output stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WriteBlankLines", ".WriteBlankLines", "Sends a specified number of blank lines (newline characters) to an output stream", 2)
            ActiveDoc.SyntaxBoxControl1.AutoListAdd("WriteLine", ".WriteLine", "Sends a string with a newline character to an output stream", 2)
            ' Closes the batch opened by AutoListBeginLoad. Every AutoListAdd call above sits
            ' between the two calls, and the position and visibility are set only after the batch
            ' is closed.
            ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()
            ' Set autolist position
            ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint( _
               ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
               ActiveDoc.SyntaxBoxControl1.Caret.Position.Y _
            )
            ' Show the autocomplete list
            ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
        End If
    End Function
#End Region
#End Region

#Region " WEB CODE COMPLETE KEYWORDS "

#Region " WML "
    ''' <summary>
    ''' Click handler for the WML button. It passes nothing from the click event on and ignores the
    ''' function's Nothing result.
    ''' </summary>
    Private Sub ButtonWML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWML.Click
        WMLCodeCompleteButton()
    End Sub

    ''' <summary>
    ''' Fills the editor list with WML Script functions and shows it at the caret. Unlike
    ''' WSHKeywords, it does not read ActiveMdiChild; it goes through the form's ActiveDoc field, so
    ''' the list appears in whichever document that field refers to. It also returns Nothing,
    ''' because it has no As clause and never assigns its own name.
    ''' </summary>
    Public Function WMLCodeCompleteButton()
        ' If the ActiveDoc field is Nothing, every following call fails and is skipped. The method
        ' then returns with nothing loaded or shown, and cp is unchanged.
        On Error Resume Next
        ' Stores the caret of the document held in the field into the shared cp, replacing any
        ' position that an earlier WSH call recorded.
        cp = ActiveDoc.SyntaxBoxControl1.Caret.Position
        ' The icons come from the same ImageListVB used for the WSH list, so the image index given
        ' to every entry below refers to that list.
        ActiveDoc.SyntaxBoxControl1.AutoListIcons = Me.ImageListVB

        ' Attach the remaining items to be shown
        ' when auto complete is activated
        ActiveDoc.SyntaxBoxControl1.AutoListClear()
        ' The clear above removes the WSH entries if that list was the last one loaded into this
        ' editor. Begin and end load then bracket the WML batch in the same way as the WSH list.
        ActiveDoc.SyntaxBoxControl1.AutoListBeginLoad()
        ' Every WML entry passes the same image index, 17, so all of them show one icon. As in the
        ' WSH list, the inserted text starts with a dot.
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("abort", ".abort", "Aborts the current code and returns control to the caller.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("abs", ".abs", "Returns the absolute value.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("alert", ".alert", "Displays a message, called an alert, that the user must acknowledge.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("ceil", ".ceil", "Rounds a floating-point number up to the next larger integer value.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("charAt", ".charAt", "Returns the character at the specified location in the string.", 17)
        ' Some inserted texts end in empty parentheses, as this one does, so picking them inserts
        ' a complete call with no arguments. Most other entries insert only the name, and the user
        ' types the argument list afterwards.
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("characterSet", ".characterSet()", "Returns the character set being supported.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("compare", ".compare", "Compares and ranks two strings.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("confirm", ".confirm", "Displays a message, called a confirmation, that requires the user to make a choice.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("elementAt", ".elementAt", "Returns the specified portion of a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("elements", ".elements", "Returns the number of occurrences of a specified character element.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("escapeString", ".escapeString", "Replaces special characters with hexadecimal escape sequences.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("exit", ".exit", "Ends the current code and returns control to the caller.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("find", ".find", "Returns the location of a specified substring in a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("float", ".float()", "Determines if floating-point numeration is supported.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("floor", ".floor", "Rounds a floating-point number down to the next smaller integer value.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("format", ".format", "Converts a given value to a string using a specified format.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getBase", ".getBase()", "Returns an absolute URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getCurrentCard", ".getCurrentCard()", "Returns the URL of the current card.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getFragment", ".getFragment", "Returns the fragment portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getHost", ".getHost", "Returns the host portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getParameters", ".getParameters", "Returns the parameter portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getPath", ".getPath", "Returns the path portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getPort", ".getPort", "Returns the port portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getQuery", ".getQuery", "Returns the query portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getReferer", ".getReferer()", "Returns the smallest relative URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getScheme", ".getScheme", "Returns the scheme portion of the URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("getVar", ".getVar", "Returns the value of the named variable.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("go", ".go", "Orders the browser to load the given URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("insertAt", ".insertAt", "Inserts an element and separator into a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("int", ".int", "Returns the integer portion of a floating-point number.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("isEmpty", ".isEmpty", "Determines if a string is empty.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("isFloat", ".isFloat", "Determines if a value can be converted to a floating-point. ", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("isInt", ".isInt()", "Determines if a value can be converted to an integer.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("isValid", ".isValid", "Determines if the syntax of the URL is correct.", 17)
        ' This name has no trailing space, unlike the WSH length entry, so picking it inserts
        ' .length with nothing after it.
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("length", ".length", "Returns the length of the string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("loadString", ".loadString", "Returns the content type based upon the provided absolute URL and content type/subtype.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("max", ".max", "Returns the maximum of two numbers.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("maxFloat", ".maxFloat()", "Returns the largest floating-point number supported by the browser.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("maxInt", ".maxInt()", "Returns the maximum recognized integer value.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("minFloat", ".minFloat()", "Returns the smallest nonzero floating-point number supported by the browser. ", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("newContext", ".newContext()", "Clears the WML browser context.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("parseFloat", ".parseFloat", "Converts a string into a floating-point number.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("parseInt", ".parseInt", "Converts a string into an integer.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("pow", ".pow", "Raises a floating-point or integer number up to a power.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("prev", ".prev()", "Orders the browser to go back to the previous card. ", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("prompt", ".prompt()", "Displays a message, called a prompt, that requires the user to input a value.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("random", ".random", "Returns a random positive integer.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("refresh", ".refresh()", "Directs the browser to update the currently displayed card.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("removeAt", ".removeAt", "Remove a specified substring from a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("replace", ".replace", "Replaces all occurrences of a substring with a new substring.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("replaceAt", ".replaceAt", "Replaces a specified occurrence of a substring with a new substring.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("resolve", ".resolve", "Returns an absolute URL given a base and embedded URL.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("round", ".round", "Rounds a floating-point number up or down to the nearest integer.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("seed", ".seed()", "Initializes a pseudo-random number sequence.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("setVar", ".setVar", "Sets the value for the named variable.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt", "Returns the square root of a floating-point or integer number.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("squeeze", ".squeeze", "Removes extra white space.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("subString", ".subString", "Creates a new string by selecting a substring out of an existing string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("toString", ".toString", "Converts a given value to a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("trim", ".trim", "Removes all leading and ending white space in a string.", 17)
        ActiveDoc.SyntaxBoxControl1.AutoListAdd("unescapeString", ".unescapeString", "Replaces hexadecimal escape sequences with the special characters they represent.", 17)
        ' Closes the WML batch before the position and visibility are set, so the list is complete
        ' at the moment it opens.
        ActiveDoc.SyntaxBoxControl1.AutoListEndLoad()

        ' A new TextPoint is built from the caret's X and Y, so the list opens at the caret even
        ' if cp holds an older position. Setting AutoListVisible on the next line then shows the
        ' list there.
        ActiveDoc.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint( _
            ActiveDoc.SyntaxBoxControl1.Caret.Position.X, _
            ActiveDoc.SyntaxBoxControl1.Caret.Position.Y)
        ' Show the autocomplete list
        ActiveDoc.SyntaxBoxControl1.AutoListVisible = True
    End Function
#End Region

#Region " CFScript "
    ''' <summary>
    ''' Click handler for the CFScript button. It forwards to CFScriptKeywords and, like the WML
    ''' handler, passes nothing from the click event on.
    ''' </summary>
    Private Sub ButtonCFScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCFScript.Click
        CFScriptKeywords()
    End Sub

#End Region

#End Region

End Class
