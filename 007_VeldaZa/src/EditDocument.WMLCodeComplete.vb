Option Explicit On 

Imports Microsoft.mshtml
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing
Imports Compona.SourceCode
Imports Compona.SourceCode.SyntaxDocument

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills the editor's single completion list and opens it at the caret. One method covers the
    ''' whole WMLScript library, six cover its groups (browser, URL, string, float, dialogs,
    ''' language), and several cover PHP function families. Every method runs the same fixed
    ''' sequence on SyntaxBoxControl1: record the caret in cp, choose the image list, clear the
    ''' list, add entries between AutoListBeginLoad and AutoListEndLoad, place the list at the caret
    ''' and make it visible. Each call rebuilds the list from scratch, so the methods can be called
    ''' in any order. The public field cp is overwritten on every call with the caret position at
    ''' the moment the list opened.
    ''' </summary>
    Public cp As TextPoint



#Region " Windows Form "

    ''' <summary>
    ''' Image set assigned only by WMLCodeComplete. Every other method assigns ImageListAuto, so the
    ''' numeric index passed with each entry refers to whichever set was assigned most recently.
    ''' </summary>
    Friend WithEvents ImageListVB As System.Windows.Forms.ImageList

#End Region


#Region " Private Variables "

#End Region

    ''' <summary>
    ''' Image set used by the six grouped WML methods and by all the PHP family methods.
    ''' </summary>
    Friend WithEvents ImageListAuto As System.Windows.Forms.ImageList

#Region " Code Completions "

    'Basic
    Public Function WMLCodeComplete()
        ' With On Error Resume Next, any statement below that throws is skipped and the next one
        ' runs. A failed add therefore still leaves the other entries added and the list shown,
        ' and no error reaches the caller. The Function has no return type and never assigns a
        ' result, so callers always receive Nothing and get no sign of success or failure.
        On Error Resume Next

        ' Recorded first, so cp holds the point where this list opens. Every completion method
        ' overwrites it, so it reflects only the most recent list.
        cp = SyntaxBoxControl1.Caret.Position
        ' Only this method uses ImageListVB. Switching between this method and the grouped ones
        ' therefore changes which image set the index 1 on each entry is drawn from.
        SyntaxBoxControl1.AutoListIcons = ImageListVB

        ' Clearing first drops whatever the previous completion call loaded. Without it, these 61
        ' entries would be appended after, for example, an earlier PHP family's members.
        SyntaxBoxControl1.AutoListClear()

        ' BeginLoad and EndLoad bracket the whole batch of adds. Every add in this class sits
        ' between such a pair, and the list is shown only after the pair closes.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Each four-argument entry passes four values. First is the displayed name. Second is the
        ' same name with a leading dot and, for some entries, a trailing "()". Third is the
        ' description shown with it. Last is the image index 1. Entries run alphabetically by
        ' name.
        SyntaxBoxControl1.AutoListAdd("abort", ".abort", "Aborts the current code and returns control to the caller.", 1)
        SyntaxBoxControl1.AutoListAdd("abs", ".abs", "Returns the absolute value.", 1)
        SyntaxBoxControl1.AutoListAdd("alert", ".alert", "Displays a message, called an alert, that the user must acknowledge.", 1)
        SyntaxBoxControl1.AutoListAdd("ceil", ".ceil", "Rounds a floating-point number up to the next larger integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("charAt", ".charAt", "Returns the character at the specified location in the string.", 1)
        ' An example of the "()" form: characterSet displays as characterSet, but its second
        ' string is .characterSet(). The neighbouring charAt keeps the bare .charAt.
        SyntaxBoxControl1.AutoListAdd("characterSet", ".characterSet()", "Returns the character set being supported.", 1)
        SyntaxBoxControl1.AutoListAdd("compare", ".compare", "Compares and ranks two strings.", 1)
        SyntaxBoxControl1.AutoListAdd("confirm", ".confirm", "Displays a message, called a confirmation, that requires the user to make a choice.", 1)
        SyntaxBoxControl1.AutoListAdd("elementAt", ".elementAt", "Returns the specified portion of a string.", 1)
        SyntaxBoxControl1.AutoListAdd("elements", ".elements", "Returns the number of occurrences of a specified character element.", 1)
        SyntaxBoxControl1.AutoListAdd("escapeString", ".escapeString", "Replaces special characters with hexadecimal escape sequences.", 1)
        SyntaxBoxControl1.AutoListAdd("exit", ".exit", "Ends the current code and returns control to the caller.", 1)
        SyntaxBoxControl1.AutoListAdd("find", ".find", "Returns the location of a specified substring in a string.", 1)
        SyntaxBoxControl1.AutoListAdd("float", ".float()", "Determines if floating-point numeration is supported.", 1)
        SyntaxBoxControl1.AutoListAdd("floor", ".floor", "Rounds a floating-point number down to the next smaller integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("format", ".format", "Converts a given value to a string using a specified format.", 1)
        SyntaxBoxControl1.AutoListAdd("getBase", ".getBase()", "Returns an absolute URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getCurrentCard", ".getCurrentCard()", "Returns the URL of the current card.", 1)
        SyntaxBoxControl1.AutoListAdd("getFragment", ".getFragment", "Returns the fragment portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getHost", ".getHost", "Returns the host portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getParameters", ".getParameters", "Returns the parameter portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getPath", ".getPath", "Returns the path portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getPort", ".getPort", "Returns the port portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getQuery", ".getQuery", "Returns the query portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getReferer", ".getReferer()", "Returns the smallest relative URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getScheme", ".getScheme", "Returns the scheme portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getVar", ".getVar", "Returns the value of the named variable.", 1)
        SyntaxBoxControl1.AutoListAdd("go", ".go", "Orders the browser to load the given URL.", 1)
        SyntaxBoxControl1.AutoListAdd("insertAt", ".insertAt", "Inserts an element and separator into a string.", 1)
        SyntaxBoxControl1.AutoListAdd("int", ".int", "Returns the integer portion of a floating-point number.", 1)
        SyntaxBoxControl1.AutoListAdd("isEmpty", ".isEmpty", "Determines if a string is empty.", 1)
        SyntaxBoxControl1.AutoListAdd("isFloat", ".isFloat", "Determines if a value can be converted to a floating-point. ", 1)
        SyntaxBoxControl1.AutoListAdd("isInt", ".isInt()", "Determines if a value can be converted to an integer.", 1)
        SyntaxBoxControl1.AutoListAdd("isValid", ".isValid", "Determines if the syntax of the URL is correct.", 1)
        SyntaxBoxControl1.AutoListAdd("length", ".length", "Returns the length of the string.", 1)
        SyntaxBoxControl1.AutoListAdd("loadString", ".loadString", "Returns the content type based upon the provided absolute URL and content type/subtype.", 1)
        SyntaxBoxControl1.AutoListAdd("max", ".max", "Returns the maximum of two numbers.", 1)
        SyntaxBoxControl1.AutoListAdd("maxFloat", ".maxFloat()", "Returns the largest floating-point number supported by the browser.", 1)
        SyntaxBoxControl1.AutoListAdd("maxInt", ".maxInt()", "Returns the maximum recognized integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("minFloat", ".minFloat()", "Returns the smallest nonzero floating-point number supported by the browser. ", 1)
        SyntaxBoxControl1.AutoListAdd("newContext", ".newContext()", "Clears the WML browser context.", 1)
        SyntaxBoxControl1.AutoListAdd("parseFloat", ".parseFloat", "Converts a string into a floating-point number.", 1)
        SyntaxBoxControl1.AutoListAdd("parseInt", ".parseInt", "Converts a string into an integer.", 1)
        SyntaxBoxControl1.AutoListAdd("pow", ".pow", "Raises a floating-point or integer number up to a power.", 1)
        SyntaxBoxControl1.AutoListAdd("prev", ".prev()", "Orders the browser to go back to the previous card. ", 1)
        SyntaxBoxControl1.AutoListAdd("prompt", ".prompt()", "Displays a message, called a prompt, that requires the user to input a value.", 1)
        SyntaxBoxControl1.AutoListAdd("random", ".random", "Returns a random positive integer.", 1)
        SyntaxBoxControl1.AutoListAdd("refresh", ".refresh()", "Directs the browser to update the currently displayed card.", 1)
        SyntaxBoxControl1.AutoListAdd("removeAt", ".removeAt", "Remove a specified substring from a string.", 1)
        SyntaxBoxControl1.AutoListAdd("replace", ".replace", "Replaces all occurrences of a substring with a new substring.", 1)
        SyntaxBoxControl1.AutoListAdd("replaceAt", ".replaceAt", "Replaces a specified occurrence of a substring with a new substring.", 1)
        SyntaxBoxControl1.AutoListAdd("resolve", ".resolve", "Returns an absolute URL given a base and embedded URL.", 1)
        SyntaxBoxControl1.AutoListAdd("round", ".round", "Rounds a floating-point number up or down to the nearest integer.", 1)
        SyntaxBoxControl1.AutoListAdd("seed", ".seed()", "Initializes a pseudo-random number sequence.", 1)
        SyntaxBoxControl1.AutoListAdd("setVar", ".setVar", "Sets the value for the named variable.", 1)
        SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt", "Returns the square root of a floating-point or integer number.", 1)
        SyntaxBoxControl1.AutoListAdd("squeeze", ".squeeze", "Removes extra white space.", 1)
        SyntaxBoxControl1.AutoListAdd("subString", ".subString", "Creates a new string by selecting a substring out of an existing string.", 1)
        SyntaxBoxControl1.AutoListAdd("toString", ".toString", "Converts a given value to a string.", 1)
        SyntaxBoxControl1.AutoListAdd("trim", ".trim", "Removes all leading and ending white space in a string.", 1)
        SyntaxBoxControl1.AutoListAdd("unescapeString", ".unescapeString", "Replaces hexadecimal escape sequences with the special characters they represent.", 1)
        ' The 61 entries above are exactly the union of the six grouped lists below, with
        ' identical strings: 7 browser + 14 URL + 16 string + 8 float + 3 dialog + 13 language =
        ' 61. Adding or changing a function in one place needs the matching change in the other to
        ' keep them in step.
        SyntaxBoxControl1.AutoListEndLoad()

        ' Places the list at the caret's current column (X) and line (Y), the same point just
        ' stored in cp, so it opens where the user is typing.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Made visible last, after EndLoad and positioning, so the list appears already filled and
        ' in place.
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' Browser-navigation group of the full list: 7 entries whose strings match their counterparts
    ''' in WMLCodeComplete exactly, but drawn from ImageListAuto.
    ''' </summary>
    Public Function WMLCodeCompleteWMLBrowser()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        ' Every grouped method assigns ImageListAuto here. Calling one after WMLCodeComplete
        ' therefore switches the image source even though the entries keep index 1.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' Four of these seven entries (getCurrentCard, newContext, prev, refresh) carry the "()"
        ' second string. getVar, go and setVar keep the bare dotted name.
        SyntaxBoxControl1.AutoListAdd("getCurrentCard", ".getCurrentCard()", "Returns the URL of the current card.", 1)
        SyntaxBoxControl1.AutoListAdd("getVar", ".getVar", "Returns the value of the named variable.", 1)
        SyntaxBoxControl1.AutoListAdd("go", ".go", "Orders the browser to load the given URL.", 1)
        SyntaxBoxControl1.AutoListAdd("newContext", ".newContext()", "Clears the WML browser context.", 1)
        SyntaxBoxControl1.AutoListAdd("prev", ".prev()", "Orders the browser to go back to the previous card. ", 1)
        SyntaxBoxControl1.AutoListAdd("refresh", ".refresh()", "Directs the browser to update the currently displayed card.", 1)
        SyntaxBoxControl1.AutoListAdd("setVar", ".setVar", "Sets the value for the named variable.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' URL-handling group: 14 entries, from escapeString to unescapeString, with strings identical
    ''' to their counterparts in the full list.
    ''' </summary>
    Public Function WMLCodeCompleteURL()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' Within this group only getBase and getReferer carry the "()" second string. The other
        ' twelve take the bare dotted name.
        SyntaxBoxControl1.AutoListAdd("escapeString", ".escapeString", "Replaces special characters with hexadecimal escape sequences.", 1)
        SyntaxBoxControl1.AutoListAdd("getBase", ".getBase()", "Returns an absolute URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getFragment", ".getFragment", "Returns the fragment portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getHost", ".getHost", "Returns the host portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getParameters", ".getParameters", "Returns the parameter portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getPath", ".getPath", "Returns the path portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getPort", ".getPort", "Returns the port portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getQuery", ".getQuery", "Returns the query portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getReferer", ".getReferer()", "Returns the smallest relative URL.", 1)
        SyntaxBoxControl1.AutoListAdd("getScheme", ".getScheme", "Returns the scheme portion of the URL.", 1)
        SyntaxBoxControl1.AutoListAdd("isValid", ".isValid", "Determines if the syntax of the URL is correct.", 1)
        SyntaxBoxControl1.AutoListAdd("loadString", ".loadString", "Returns the content type based upon the provided absolute URL and content type/subtype.", 1)
        SyntaxBoxControl1.AutoListAdd("resolve", ".resolve", "Returns an absolute URL given a base and embedded URL.", 1)
        SyntaxBoxControl1.AutoListAdd("unescapeString", ".unescapeString", "Replaces hexadecimal escape sequences with the special characters they represent.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' String group: 16 entries, the largest of the six WML groups. It is built with the same
    ''' clear, load, position and show sequence as the others.
    ''' </summary>
    Public Function WMLCodeCompleteString()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' None of the sixteen string entries ends its second string in "()". Each second string is
        ' just the dotted name.
        SyntaxBoxControl1.AutoListAdd("charAt", ".charAt", "Returns the character at the specified location in the string.", 1)
        SyntaxBoxControl1.AutoListAdd("compare", ".compare", "Compares and ranks two strings.", 1)
        SyntaxBoxControl1.AutoListAdd("elementAt", ".elementAt", "Returns the specified portion of a string.", 1)
        SyntaxBoxControl1.AutoListAdd("elements", ".elements", "Returns the number of occurrences of a specified character element.", 1)
        SyntaxBoxControl1.AutoListAdd("find", ".find", "Returns the location of a specified substring in a string.", 1)
        SyntaxBoxControl1.AutoListAdd("format", ".format", "Converts a given value to a string using a specified format.", 1)
        SyntaxBoxControl1.AutoListAdd("insertAt", ".insertAt", "Inserts an element and separator into a string.", 1)
        SyntaxBoxControl1.AutoListAdd("isEmpty", ".isEmpty", "Determines if a string is empty.", 1)
        SyntaxBoxControl1.AutoListAdd("length", ".length", "Returns the length of the string.", 1)
        SyntaxBoxControl1.AutoListAdd("removeAt", ".removeAt", "Remove a specified substring from a string.", 1)
        SyntaxBoxControl1.AutoListAdd("replace", ".replace", "Replaces all occurrences of a substring with a new substring.", 1)
        SyntaxBoxControl1.AutoListAdd("replaceAt", ".replaceAt", "Replaces a specified occurrence of a substring with a new substring.", 1)
        SyntaxBoxControl1.AutoListAdd("squeeze", ".squeeze", "Removes extra white space.", 1)
        SyntaxBoxControl1.AutoListAdd("subString", ".subString", "Creates a new string by selecting a substring out of an existing string.", 1)
        SyntaxBoxControl1.AutoListAdd("toString", ".toString", "Converts a given value to a string.", 1)
        SyntaxBoxControl1.AutoListAdd("trim", ".trim", "Removes all leading and ending white space in a string.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Floating-point group: 8 entries. Only maxFloat and minFloat have second strings ending in
    ''' "()".
    ''' </summary>
    Public Function WMLCodeCompleteFloat()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' The rounding entries ceil, floor, int and round come alongside pow and sqrt. All keep
        ' the image index 1 used by every WML entry.
        SyntaxBoxControl1.AutoListAdd("ceil", ".ceil", "Rounds a floating-point number up to the next larger integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("floor", ".floor", "Rounds a floating-point number down to the next smaller integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("int", ".int", "Returns the integer portion of a floating-point number.", 1)
        SyntaxBoxControl1.AutoListAdd("maxFloat", ".maxFloat()", "Returns the largest floating-point number supported by the browser.", 1)
        SyntaxBoxControl1.AutoListAdd("minFloat", ".minFloat()", "Returns the smallest nonzero floating-point number supported by the browser. ", 1)
        SyntaxBoxControl1.AutoListAdd("pow", ".pow", "Raises a floating-point or integer number up to a power.", 1)
        SyntaxBoxControl1.AutoListAdd("round", ".round", "Rounds a floating-point number up or down to the nearest integer.", 1)
        SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt", "Returns the square root of a floating-point or integer number.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' Dialog group with only 3 entries: alert, confirm and prompt. Only prompt's second string
    ''' ends in "()".
    ''' </summary>
    Public Function WMLCodeCompleteDialogs()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' Even a three-item list goes through the full clear, BeginLoad, EndLoad, position and
        ' show sequence. Without the clear, a larger earlier list would remain underneath.
        SyntaxBoxControl1.AutoListAdd("alert", ".alert", "Displays a message, called an alert, that the user must acknowledge.", 1)
        SyntaxBoxControl1.AutoListAdd("confirm", ".confirm", "Displays a message, called a confirmation, that requires the user to make a choice.", 1)
        SyntaxBoxControl1.AutoListAdd("prompt", ".prompt()", "Displays a message, called a prompt, that requires the user to input a value.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' Language group: 13 entries covering number checks, parsing, random numbers and control flow.
    ''' Together with the other five groups it accounts for every entry of WMLCodeComplete exactly
    ''' once.
    ''' </summary>
    Public Function WMLCodeCompleteLang()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' Five of these entries (characterSet, float, isInt, maxInt, seed) have second strings
        ' ending in "()". The rest use the bare dotted name.
        SyntaxBoxControl1.AutoListAdd("abort", ".abort", "Aborts the current code and returns control to the caller.", 1)
        SyntaxBoxControl1.AutoListAdd("abs", ".abs", "Returns the absolute value.", 1)
        SyntaxBoxControl1.AutoListAdd("characterSet", ".characterSet()", "Returns the character set being supported.", 1)
        SyntaxBoxControl1.AutoListAdd("exit", ".exit", "Ends the current code and returns control to the caller.", 1)
        SyntaxBoxControl1.AutoListAdd("float", ".float()", "Determines if floating-point numeration is supported.", 1)
        SyntaxBoxControl1.AutoListAdd("isFloat", ".isFloat", "Determines if a value can be converted to a floating-point. ", 1)
        SyntaxBoxControl1.AutoListAdd("isInt", ".isInt()", "Determines if a value can be converted to an integer.", 1)
        SyntaxBoxControl1.AutoListAdd("max", ".max", "Returns the maximum of two numbers.", 1)
        SyntaxBoxControl1.AutoListAdd("maxInt", ".maxInt()", "Returns the maximum recognized integer value.", 1)
        SyntaxBoxControl1.AutoListAdd("parseFloat", ".parseFloat", "Converts a string into a floating-point number.", 1)
        SyntaxBoxControl1.AutoListAdd("parseInt", ".parseInt", "Converts a string into an integer.", 1)
        SyntaxBoxControl1.AutoListAdd("random", ".random", "Returns a random positive integer.", 1)
        SyntaxBoxControl1.AutoListAdd("seed", ".seed()", "Initializes a pseudo-random number sequence.", 1)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' The PHP family lists begin here. Their entries use the two-argument form, a name and the
    ''' image index 8, with no dotted second string and no description, unlike the WML entries.
    ''' </summary>
    Public Function PHPCodeComplete_aggregate()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' Each name reads as the tail of a full function name: for example, aggregate followed by
        ' _methods_by_list gives aggregate_methods_by_list.
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_methods", 8)
        SyntaxBoxControl1.AutoListAdd("_methods_by_list", 8)
        SyntaxBoxControl1.AutoListAdd("_methods_by_regexp", 8)
        SyntaxBoxControl1.AutoListAdd("_properties", 8)
        SyntaxBoxControl1.AutoListAdd("_properties_by_list", 8)
        SyntaxBoxControl1.AutoListAdd("_properties_by_regexp", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' apache family list: 6 entries, each added with the image index 8 from ImageListAuto.
    ''' </summary>
    Public Function PHPCodeComplete_apache()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_child_terminate", 8)
        SyntaxBoxControl1.AutoListAdd("_lookup_uri", 8)
        SyntaxBoxControl1.AutoListAdd("_note", 8)
        SyntaxBoxControl1.AutoListAdd("_request_headers", 8)
        SyntaxBoxControl1.AutoListAdd("_response_headers", 8)
        SyntaxBoxControl1.AutoListAdd("_setenv", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' array family list: 32 entries, the longest PHP list, ordered alphabetically by suffix from
    ''' _change_key_case to _walk.
    ''' </summary>
    Public Function PHPCodeComplete_array()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' As in every PHP list, the entries hold only the part after the family name. Choosing
        ' _chunk here stands for array_chunk.
        SyntaxBoxControl1.AutoListAdd("_change_key_case", 8)
        SyntaxBoxControl1.AutoListAdd("_chunk", 8)
        SyntaxBoxControl1.AutoListAdd("_combine", 8)
        SyntaxBoxControl1.AutoListAdd("_count_values", 8)
        SyntaxBoxControl1.AutoListAdd("_diff", 8)
        SyntaxBoxControl1.AutoListAdd("_diff_assoc", 8)
        SyntaxBoxControl1.AutoListAdd("_fill", 8)
        SyntaxBoxControl1.AutoListAdd("_filter", 8)
        SyntaxBoxControl1.AutoListAdd("_flip", 8)
        SyntaxBoxControl1.AutoListAdd("_intersect", 8)
        SyntaxBoxControl1.AutoListAdd("_intersect_assoc", 8)
        SyntaxBoxControl1.AutoListAdd("_key_exists", 8)
        SyntaxBoxControl1.AutoListAdd("_keys", 8)
        SyntaxBoxControl1.AutoListAdd("_map", 8)
        SyntaxBoxControl1.AutoListAdd("_merge", 8)
        SyntaxBoxControl1.AutoListAdd("_merge_recursive", 8)
        SyntaxBoxControl1.AutoListAdd("_multisort", 8)
        SyntaxBoxControl1.AutoListAdd("_pad", 8)
        SyntaxBoxControl1.AutoListAdd("_pop", 8)
        SyntaxBoxControl1.AutoListAdd("_push", 8)
        SyntaxBoxControl1.AutoListAdd("_rand", 8)
        SyntaxBoxControl1.AutoListAdd("_reduce", 8)
        SyntaxBoxControl1.AutoListAdd("_reverse", 8)
        SyntaxBoxControl1.AutoListAdd("_search", 8)
        SyntaxBoxControl1.AutoListAdd("_shift", 8)
        SyntaxBoxControl1.AutoListAdd("_slice", 8)
        SyntaxBoxControl1.AutoListAdd("_splice", 8)
        SyntaxBoxControl1.AutoListAdd("_sum", 8)
        SyntaxBoxControl1.AutoListAdd("_unique", 8)
        SyntaxBoxControl1.AutoListAdd("_unshift", 8)
        SyntaxBoxControl1.AutoListAdd("_values", 8)
        SyntaxBoxControl1.AutoListAdd("_walk", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' aspell family list: 4 entries, built with the same sequence and image index 8.
    ''' </summary>
    Public Function PHPCodeComplete_aspell()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_check", 8)
        SyntaxBoxControl1.AutoListAdd("_check_raw", 8)
        SyntaxBoxControl1.AutoListAdd("_new", 8)
        SyntaxBoxControl1.AutoListAdd("_suggest", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' assert family list with a single entry. The list is still cleared, loaded, positioned and
    ''' shown exactly as for the larger families.
    ''' </summary>
    Public Function PHPCodeComplete_assert()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_options", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' base64 family list: two entries, the decode and encode suffixes.
    ''' </summary>
    Public Function PHPCodeComplete_base64()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_decode", 8)
        SyntaxBoxControl1.AutoListAdd("_encode", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' This list is separate from the base64 list, and the two share no entries. This one offers
    ''' only the _convert suffix.
    ''' </summary>
    Public Function PHPCodeComplete_base()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_convert", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' cal family list: 4 entries. _info also appears in the aggregate list, but each call clears
    ''' first, so the two never show together.
    ''' </summary>
    Public Function PHPCodeComplete_cal()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_days_in_month", 8)
        SyntaxBoxControl1.AutoListAdd("_from_jd", 8)
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_to_jd", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' call family list: 4 entries, plain and _array forms of the user-function and user-method
    ''' suffixes.
    ''' </summary>
    Public Function PHPCodeComplete_call()


        On Error Resume Next

        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto

        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()
        ' The _array variants sit directly after their plain forms, keeping the alphabetical order
        ' used in every list here.
        SyntaxBoxControl1.AutoListAdd("_user_func", 8)
        SyntaxBoxControl1.AutoListAdd("_user_func_array", 8)
        SyntaxBoxControl1.AutoListAdd("_user_method", 8)
        SyntaxBoxControl1.AutoListAdd("_user_method_array", 8)
        SyntaxBoxControl1.AutoListEndLoad()

        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' As in every method here, visibility is set last. A later completion call clears and
        ' replaces this list rather than adding to it.
        SyntaxBoxControl1.AutoListVisible = True

    End Function


#End Region



End Class
