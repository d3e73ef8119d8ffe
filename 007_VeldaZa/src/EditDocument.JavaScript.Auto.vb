Option Compare Text

Imports Compona.SourceCode

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

#Region "JavaScript Auto"

    ''' <summary>
    ''' Lists the image object's properties, method and event handlers. No value is ever assigned to
    ''' the function name, so it returns Nothing and is useful only for its effect on the control.
    ''' </summary>
    Public Function JavaScriptImageTip()
        ' Any exception from a later statement is skipped and execution resumes at the next line,
        ' so a failing entry is simply missing while the list is still positioned and shown.
        On Error Resume Next
        ' Taken before the list is touched, so cp holds the caret position as it was when this
        ' list was requested.
        cp = SyntaxBoxControl1.Caret.Position
        ' Set again on every call so that the icon numbers passed to AutoListAdd below always
        ' index into ImageListVB.
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        ' Without this, entries loaded by an earlier call, for example navigator's appName, would
        ' stay mixed into the image list, because all six methods load the same control.
        SyntaxBoxControl1.AutoListClear()
        ' Entries are added as one batch between AutoListBeginLoad and AutoListEndLoad, and this
        ' pairing must stay balanced; because errors are ignored, a failure in between still
        ' reaches AutoListEndLoad.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Arguments are the text shown in the list, the text inserted on selection, the tooltip
        ' description and the icon index. Properties here all use icon 2, and entries that share a
        ' number share an image.
        SyntaxBoxControl1.AutoListAdd("border", ".border", "Is read-only, and is a string stating the width of the border of an image in pixels.", 2)
        SyntaxBoxControl1.AutoListAdd("complete", ".complete", "Is read-only and returns a Boolean value indicating whether or not the browser has completed loading the image.", 2)
        SyntaxBoxControl1.AutoListAdd("height", ".height", "Is read-only, and is a string stating the HEIGHT attribute of an IMG tag in pixels.", 2)
        SyntaxBoxControl1.AutoListAdd("hspace", ".hspace", "Is read-only and specifies the HSPACE value of the IMG tag, which is the number of pixels space between the left and right margins of an image and surrounding text.", 2)
        SyntaxBoxControl1.AutoListAdd("lowsrc", ".lowsrc", "Specifies the URL of a low-resolution version of an image relating to the LOWSRC attribute of an IMG tag.", 2)
        SyntaxBoxControl1.AutoListAdd("name", ".name", "Is read-only and reflects the NAME attribute of an IMG tag.", 2)
        SyntaxBoxControl1.AutoListAdd("src", ".src", "Is a string representing the URL of an image and reflects the SRC attribute of an IMG tag.", 2)
        SyntaxBoxControl1.AutoListAdd("vspace", ".vspace", "Is read-only and specifies the VSPACE value of the IMG tag.", 2)
        SyntaxBoxControl1.AutoListAdd("width", ".width", "Is read-only, and is a string stating the WIDTH attribute of an IMG tag in pixels.", 2)
        ' The inserted text stops at the opening parenthesis, which leaves the caret ready for an
        ' argument; the user types the closing parenthesis.
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(", "Is used to evoke the handler for a specified event.", 1)
        ' A doubled quote inside a VB string literal produces one quote character, so choosing
        ' onAbort inserts .onAbort=" " followed by a trailing space.
        SyntaxBoxControl1.AutoListAdd("onAbort", ".onAbort="" "" ", "Is used to execute certain JavaScript code whenever an abort event occurs.", 11)
        SyntaxBoxControl1.AutoListAdd("onError", ".onError="" "" ", "Executes certain Javascript code whenever a Javascript syntax or runtime error occurs during the loading of a document or image.", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyDown", ".onKeyDown="" "" ", "Is used to execute certain JavaScript code whenever the user depresses a key.", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyPress", ".onKeyPress="" "" ", "Executes JavaScript code whenever the user presses or holds down a key.", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyUp", ".onKeyUp="" "" ", "Executes JavaScript code whenever the user releases a depressed key.", 11)
        SyntaxBoxControl1.AutoListAdd("onload", ".onload="" "" ", "Is used to execute JavaScript code whenever the browser has finished loading a window or all of the frames within a FRAMESET tag.", 11)
        ' Closes the batch opened by AutoListBeginLoad; every entry has to be added before this
        ' call.
        SyntaxBoxControl1.AutoListEndLoad()
        ' A new TextPoint is built from the caret's current X and Y, which match cp unless the
        ' caret moved in between, so the list opens at the caret.
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ' The list is made visible only after it has been loaded and positioned, so it does not
        ' first appear empty or at an old location.
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Same steps for navigator members; properties use icon 2 and the method entries use icon 1.
    ''' </summary>
    Public Function JavaScriptNavigationTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("appCodeName", ".appCodeName", "Contains a string which specifies the code name of the browser.", 2)
        SyntaxBoxControl1.AutoListAdd("appName", ".appName", "Is a string that specifies the name of the browser.", 2)
        SyntaxBoxControl1.AutoListAdd("appVersion", ".appVersion", "Contains information about the browser version being used.", 2)
        SyntaxBoxControl1.AutoListAdd("language", ".language", "Contains information, usually in the form of two letters, on the language translation of the browser.", 2)
        SyntaxBoxControl1.AutoListAdd("mimeTypes", ".mimeTypes", "Is an array of all the MIME (Multipart Internet Mail Extension) types supported by the client.", 2)
        SyntaxBoxControl1.AutoListAdd("platform", ".platform", "Contains a string indicating the machine type for which the browser was compiled.", 2)
        SyntaxBoxControl1.AutoListAdd("plugins", ".plugins", "Is an array of all the plugins installed on the client.", 2)
        SyntaxBoxControl1.AutoListAdd("userAgent", ".userAgent", "Contains a string representing the value of the user-agent header sent by the client to the server in the http protocol.", 2)
        ' javaEnabled takes no arguments, so the whole call with both parentheses is inserted,
        ' unlike entries whose inserted text ends at the opening parenthesis.
        SyntaxBoxControl1.AutoListAdd("javaEnabled", ".javaEnabled()", "Tests whether or not Java is enabled returning true if it is and false if not.", 1)
        ' The display text itself contains a dot, so selecting this entry inserts a two-level
        ' path: plugins, then refresh followed by an opening parenthesis.
        SyntaxBoxControl1.AutoListAdd("plugins.refresh", ".plugins.refresh(", "Makes newly-installed plugins available and updates relevent arrays such as the plugins array.", 1)
        SyntaxBoxControl1.AutoListAdd("preference", ".preference(", "allows a signed script to get and set certain Navigator preferences.", 1)
        SyntaxBoxControl1.AutoListAdd("taintEnabled", ".taintEnabled()", "Determines whether or not data tainting is enabled returning true if it is, and false if not.", 1)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Lists only the Number constants, all with icon 2; the numeric limits appear only as tooltip
    ''' text and nothing here computes them.
    ''' </summary>
    Public Function JavaScriptNumberTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("MAX_VALUE", ".MAX_VALUE", "Represents the largest value possible in JavaScript(approximately 1.79769e+308).", 2)
        SyntaxBoxControl1.AutoListAdd("MIN_VALUE", ".MIN_VALUE", "Represents the smallest positive number possible in JavaScript(5e-324).", 2)
        SyntaxBoxControl1.AutoListAdd("NaN", ".NaN", "Read-only property represents the special value Not-a-Number, and is always unequal to any other number (including 0) and to NaN itself.", 2)
        SyntaxBoxControl1.AutoListAdd("NEGATIVE_INFINITY", ".NEGATIVE_INFINITY", "Read-only property is a special value representing negative infinity, which is returned on overflow.", 2)
        SyntaxBoxControl1.AutoListAdd("POSITIVE_INFINITY", ".POSITIVE_INFINITY", "Read-only property is a special value representing infinity, which is returned on overflow.", 2)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' RegExp members, all added as properties with icon 2 and inserted as a dot followed by the
    ''' member name.
    ''' </summary>
    Public Function JavaScriptRegExpTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("constructor", ".constructor", "Specifies the function that creates an object's prototype.", 2)
        SyntaxBoxControl1.AutoListAdd("input", ".input", "Is a string against which a regular expression is matched.", 2)
        SyntaxBoxControl1.AutoListAdd("lastMatch", ".lastMatch", "Is the last matched characters.", 2)
        SyntaxBoxControl1.AutoListAdd("lastParen", ".lastParen", "Contains the last matched parenthesized substring (if any).", 2)
        SyntaxBoxControl1.AutoListAdd("leftContext", ".leftContext", "Is the substring upto the character most recently matched.", 2)
        SyntaxBoxControl1.AutoListAdd("multiline", ".multiline", "Reflects whether a search is to be carried out over multiple lines, returning true if it is, and false if not.", 2)
        SyntaxBoxControl1.AutoListAdd("prototype", ".prototype", "Represents the prototype for this class, and allows you to add your own properties and methods to all instances of it.", 2)
        SyntaxBoxControl1.AutoListAdd("rightContext", ".rightContext", "Is the substring after the character most recently matched.", 2)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Screen members. The display names height and width also appear in the image and event lists,
    ''' and they do not collide because each call clears the list before loading.
    ''' </summary>
    Public Function JavaScriptScreenTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("availHeight", ".availHeight", "Returns the height of the screen in pixels, minus any permanent or semi-permanent components of the operating system's interface.", 2)
        SyntaxBoxControl1.AutoListAdd("availWidth", ".availWidth", "Returns the width of the screen in pixels, minus any permanent or semi-permanent components of the operating system's interface.", 2)
        SyntaxBoxControl1.AutoListAdd("colorDepth", ".colorDepth", "Returns its bit depth. If not, the value reflects the screen.pixelDepth property.", 2)
        SyntaxBoxControl1.AutoListAdd("height", ".height", "Returns the height of the display screen.", 2)
        SyntaxBoxControl1.AutoListAdd("pixelDepth", ".pixelDepth", "Returns the color resolution, in bits per pixel, of the display screen.", 2)
        SyntaxBoxControl1.AutoListAdd("width", ".width", "Returns the width of the display screen.", 2)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Event members, the longest list, all added as properties with icon 2.
    ''' </summary>
    Public Function JavaScriptEventTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("data", ".data", "Relates to the DragDrop event and its use returns an array that contains the URLs of any dropped objects, as strings.", 2)
        SyntaxBoxControl1.AutoListAdd("height", ".height", "Relates to the height of the window or frame that contains the object that initiated the event.", 2)
        ' layerX and layerY have the same tooltip, as do pageX and pageY and screenX and screenY,
        ' so in each pair only the display and inserted text tell the two apart.
        SyntaxBoxControl1.AutoListAdd("layerX", ".layerX", "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event, or, when passed with a resize event, it represents the object width/height.", 2)
        SyntaxBoxControl1.AutoListAdd("layerY", ".layerY", "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event, or, when passed with a resize event, it represents the object width/height.", 2)
        SyntaxBoxControl1.AutoListAdd("modifiers", ".modifiers", "Returns a string containing details of any modifier keys that were held down during a key or mouse event.", 2)
        SyntaxBoxControl1.AutoListAdd("pageX", ".pageX", "Returns the horizontal/vertical position of the cursor relative to the page, in pixels, at the time the event occured.", 2)
        SyntaxBoxControl1.AutoListAdd("pageY", ".pageY", "Returns the horizontal/vertical position of the cursor relative to the page, in pixels, at the time the event occured.", 2)
        SyntaxBoxControl1.AutoListAdd("screenX", ".screenX", "Returns the horizontal/vertical position of the cursor relative to the screen, in pixels, at the time the event occured.", 2)
        SyntaxBoxControl1.AutoListAdd("screenY", ".screenY", "Returns the horizontal/vertical position of the cursor relative to the screen, in pixels, at the time the event occured.", 2)
        SyntaxBoxControl1.AutoListAdd("target", ".target", "Returns a reference to the object that the event was originally sent to.", 2)
        SyntaxBoxControl1.AutoListAdd("type", ".type", "Returns a string that represents the type of the event (click, key down, etc.).", 2)
        SyntaxBoxControl1.AutoListAdd("which", ".which", "Returns a number that represents either which mouse button (1 being the left button, 2 the middle and 3 the right) was pressed.", 2)
        SyntaxBoxControl1.AutoListAdd("width", ".width", "Relates to the height of the window or frame that contains the object that initiated the event.", 2)
        ' x and y are one-character member names; the text they insert is .x and .y.
        SyntaxBoxControl1.AutoListAdd("x", ".x", "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event.", 2)
        SyntaxBoxControl1.AutoListAdd("y", ".y", "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event.", 2)
        ' Ends the batch for the event list; as in the other methods, no entry may be added after
        ' this call.
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = _
            New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)

        ' The list is shown last, as in the other methods; because errors are ignored, the list is
        ' still shown even if an earlier step failed.
        SyntaxBoxControl1.AutoListVisible = True
    End Function

#End Region

End Class
