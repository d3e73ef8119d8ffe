Option Compare Text
Option Strict Off
Option Explicit On 

Imports VeldaZa.SourceCode
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.Resources
Imports Genesis.MshtmlUtility
Imports Genesis.MshtmlUtility.DocumentProcessing
Imports Genesis.MshtmlUtility.ResourceHandling
Imports Genesis.MshtmlUtility.Log
Partial Public Class EditDocument
	Inherits System.Windows.Forms.Form
	
#Region "JAVASCRIPTAUTOLIST"
    ''' <summary>
    ''' It has no As clause, so under Option Strict Off it returns Object. No return value is ever
    ''' assigned, so callers always get Nothing and should call it only for its effect on the list.
    ''' It builds the largest list: 23 properties, 30 methods and 8 handlers, 61 entries in all.
    ''' </summary>
    Function JavaScriptWindowTip()
        ' A statement that throws is skipped and the next one runs, and Err is never checked. A
        ' failing AutoListAdd therefore drops only its own entry, and the list still appears. A
        ' failing AutoListClear would leave the previous object's entries mixed in, with no sign
        ' of the failure.
        On Error Resume Next
        ' The caret is read before any list work, so cp holds the position the user was typing at
        ' when the list was asked for.
        cp = SyntaxBoxControl1.Caret.Position
        ' This is set again on every call, so indexes 1, 2 and 11 always resolve against
        ' ImageListVB, whatever image list was assigned before.
        SyntaxBoxControl1.AutoListIcons = ImageListVB


        ' Clearing must come first because the six routines share one list. Without it, asking for
        ' window members after document members would show both sets together, 35 document entries
        ' plus these 61.
        SyntaxBoxControl1.AutoListClear()

        ' Every AutoListAdd must fall between this call and AutoListEndLoad. New entries belong
        ' inside that pair, not after it.
        SyntaxBoxControl1.AutoListBeginLoad()


        ' Each entry takes the bare member name, a dot-prefixed template, a description and an
        ' icon index. The first two differ only when the template adds a call, index or assignment
        ' tail. This block is the window properties, all with index 2.
        SyntaxBoxControl1.AutoListAdd("closed", ".closed", "Is used to return a Boolean value that determines if a window has been closed. If it has, the value returned is true.", 2)
        ' VB writes a quote inside a literal as two quotes, so ".defaultStatus(=""message"")"
        ' becomes the text .defaultStatus(="message") with real quote marks.
        SyntaxBoxControl1.AutoListAdd("defaultStatus", ".defaultStatus(=""message"")", "Is used to define the default message displayed in a window's status bar.", 2)
        SyntaxBoxControl1.AutoListAdd("document", ".document", "Value is the document object contained within the window.", 2)
        SyntaxBoxControl1.AutoListAdd("frames", ".frames ( = ""frameID"")", "Is an array containing references to all the named child frames in the current window.", 2)
        SyntaxBoxControl1.AutoListAdd("history", ".history", "Value is the window's History object, containing details of the URL's visited from within that window.", 2)
        SyntaxBoxControl1.AutoListAdd("innerHeight", ".innerHeight", "Determine the inner dimensions of a window's content area.", 2)
        SyntaxBoxControl1.AutoListAdd("innerWidth", ".innerWidth", "Determine the inner dimensions of a window's content area.", 2)
        SyntaxBoxControl1.AutoListAdd("length", ".length", "Returns the number of child frames contained within a window, and gives identical results as using the length property of the frames array.", 2)
        SyntaxBoxControl1.AutoListAdd("location", ".location", "Contains details of the current URL of the window and its value is always the Location object for that window.", 2)
        ' Templates such as ".locationbar.visible =" end in an assignment, so only the value is
        ' left to type. menubar, personalbar, scrollbars, statusbar and toolbar follow the same
        ' shape.
        SyntaxBoxControl1.AutoListAdd("locationbar", ".locationbar.visible =", "Relates to the area of a browser's window that contains the details of the URL or bookmark.", 2)
        SyntaxBoxControl1.AutoListAdd("menubar", ".menubar.visible =", "Relates to the area of a browser's window that contains the various pull-down menus (File, Edit, View, etc.).", 2)
        SyntaxBoxControl1.AutoListAdd("name", ".name", "Is used to return or set a window's name.", 2)
        SyntaxBoxControl1.AutoListAdd("opener", ".opener", "Used from the destination window to return details of the source window.", 2)
        SyntaxBoxControl1.AutoListAdd("outerheight", ".outerheight", "Determines the dimensions, in pixels, of the outside boundary, including all interface elements, of a window.", 2)
        SyntaxBoxControl1.AutoListAdd("outerwidth", ".outerwidth", "Determines the dimensions, in pixels, of the outside boundary, including all interface elements, of a window.", 2)
        SyntaxBoxControl1.AutoListAdd("pageXOffset", ".pageXOffset", "Returns the X and Y position of the current page in relation to the upper left corner of a window's display area.", 2)
        SyntaxBoxControl1.AutoListAdd("pageYOffset", ".pageYOffset", "Returns the X and Y position of the current page in relation to the upper left corner of a window's display area.", 2)
        SyntaxBoxControl1.AutoListAdd("parent", ".parent", "Is used to reference the window or frame that contains the calling child frame.", 2)
        SyntaxBoxControl1.AutoListAdd("personalbar", ".personalbar.visible =", "Relates to the browser's personal bar (or directories bar).", 2)
        SyntaxBoxControl1.AutoListAdd("scrollbars", ".scrollbars.visible =", "Relates to the browser's scrollbars (vertical and horizontal).", 2)
        SyntaxBoxControl1.AutoListAdd("status", ".status(= ""message"") ", "Used to define the transient message displayed in a window's status bar.", 2)
        SyntaxBoxControl1.AutoListAdd("statusbar", ".statusbar.visible =", "Relates to the browser's status bar.", 2)
        SyntaxBoxControl1.AutoListAdd("toolbar", ".toolbar.visible =", "Sets or returns a Boolean value that defines whether the browser's tool bar is visible or not.", 2)


        ' Window methods use icon index 1. A template ending in "()" is a complete call with no
        ' arguments, as in .back(). One ending in "(" leaves the argument list open, as in
        ' .moveBy( .
        SyntaxBoxControl1.AutoListAdd("alert", ".alert(""message"")", "Displays an alert box containing a message and an o.k. button.", 1)
        SyntaxBoxControl1.AutoListAdd("back", ".back()", "Is the same as clicking the browser's Back button.", 1)
        SyntaxBoxControl1.AutoListAdd("blur", ".blur()", "Is used to remove focus from the current window.", 1)
        SyntaxBoxControl1.AutoListAdd("captureEvent", ".captureEvent(", "Instructs the window to capture all events of a particular type.", 1)
        SyntaxBoxControl1.AutoListAdd("clearInterval", ".clearInterval(", "Is used to cancel a timeout previously set with the setInterval method.", 1)
        SyntaxBoxControl1.AutoListAdd("clearTimeout", ".clearTimeout(", "Is used to cancel a timeout previously set with the setTimeout method.", 1)
        SyntaxBoxControl1.AutoListAdd("close", ".close()", "Is used to close a specified window.", 1)
        SyntaxBoxControl1.AutoListAdd("confirm", ".confirm(""message"")", "Brings up a dialog box that prompts the user to select either 'o.k.' or 'cancel'.", 1)
        SyntaxBoxControl1.AutoListAdd("disableExternalCapture", ".disableExternalCapture()", "Disables the capturing of events previously enabled using the 'enableExternalCapture' method.", 1)
        SyntaxBoxControl1.AutoListAdd("enableExternalCapture", ".enableExternalCapture()", "Allows a window that contains frames to capture events in documents loaded from different servers.", 1)
        SyntaxBoxControl1.AutoListAdd("find", ".find(", "Allows the searching of the contents of a window for a specified string.", 1)
        SyntaxBoxControl1.AutoListAdd("focus", ".focus()", "Is used to give focus to the specified window.", 1)
        SyntaxBoxControl1.AutoListAdd("forward", ".forward()", "Is the same as clicking the browser's Forward button", 1)
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(""eventID"")", "Is used to call the handler for the specified event.", 1)
        SyntaxBoxControl1.AutoListAdd("home", ".home()", "Has the same effect as pressing the Home button in the browser", 1)
        SyntaxBoxControl1.AutoListAdd("moveBy", ".moveBy(", "Is used to move the window a specified number of pixels in relation to its current co-ordinates.", 1)
        SyntaxBoxControl1.AutoListAdd("moveTo", ".moveTo(", "Moves the window's left edge and top edge to the specified x and y co-ordinates, respectively.", 1)
        SyntaxBoxControl1.AutoListAdd("open", ".open(", "Is used to open a new browser window.", 1)
        SyntaxBoxControl1.AutoListAdd("print", ".print()", "Is used to print the contents of the specified window.", 1)
        SyntaxBoxControl1.AutoListAdd("prompt", ".prompt(", "Displays a dialog box prompting the user for some input.", 1)
        SyntaxBoxControl1.AutoListAdd("releaseEvents", ".releaseEvents(""eventType"")", "Is used to release any captured events of the specified type and to send them on to objects further down the event hierarchy.", 1)
        SyntaxBoxControl1.AutoListAdd("resizeBy", ".resizeBy(", "Is used to resize the window.", 1)
        SyntaxBoxControl1.AutoListAdd("resizeTo", ".resizeTo(", "Is used to resize a window to the dimensions supplied with the outerWidth and outerHeight(both integers, in pixels)parameters.", 1)
        SyntaxBoxControl1.AutoListAdd("routeEvent", ".routeEvent(", "Is used to send a captured event further down the normal event hierarchy.", 1)
        SyntaxBoxControl1.AutoListAdd("scroll", ".scroll(", "Is used to scroll the window's content area by the specified number of pixels.", 1)
        SyntaxBoxControl1.AutoListAdd("scrollBy", ".scrollBy(", "Is used to scroll the window's content area by the specified number of pixels.", 1)
        SyntaxBoxControl1.AutoListAdd("scrollTo", ".scrollTo(", "Scrolls the contents of a window, the specified co-ordinate becoming the top left corner of the viewable area.", 1)
        SyntaxBoxControl1.AutoListAdd("setInterval", ".setInterval(", "Is used to call a function or evaluate an expression at specified intervals, in milliseconds.", 1)
        SyntaxBoxControl1.AutoListAdd("setTimeout", ".setTimeout(", "Is used to call a function or evaluate an expression after a specified number of milliseconds.", 1)
        SyntaxBoxControl1.AutoListAdd("stop", ".stop()", "Is used to cancel the current download.", 1)


        ' Window event handlers use icon index 11. By the doubled-quote rule, ".onBlur="" """
        ' becomes .onBlur=" ", an assignment with a quoted blank waiting for script code.
        SyntaxBoxControl1.AutoListAdd("onBlur", ".onBlur="" """, "Executes a specified JavaScript code on the occurrence of a Blur event (when an window loses focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onDragDrop", ".onDragDrop="" """, "Executes a specified JavaScript code on the occurrence of a DragDrop event.", 11)
        SyntaxBoxControl1.AutoListAdd("onError", ".onError="" """, "Executes a specified JavaScript code on the occurrence of an Error event.", 11)
        SyntaxBoxControl1.AutoListAdd("onFocus", ".onFocus="" """, "Executes a specified JavaScript code on the occurrence of a Focus event.", 11)
        SyntaxBoxControl1.AutoListAdd("onload", ".onload="" """, "Executes a specified JavaScript code on the occurrence of a Load event.", 11)
        SyntaxBoxControl1.AutoListAdd("onMove", ".onMove="" """, "Executes a specified JavaScript code on the occurrence of an Move event.", 11)
        SyntaxBoxControl1.AutoListAdd("onResize", ".onResize="" """, "Executes a specified JavaScript code on the occurrence of a Resize event.", 11)
        SyntaxBoxControl1.AutoListAdd("onUnload", ".onUnload="" """, "Executes a specified JavaScript code on the occurrence of a Unload event.", 11)

        ' This closes the batch opened by AutoListBeginLoad. Positioning and showing follow it, so
        ' the list is complete before it appears.
        SyntaxBoxControl1.AutoListEndLoad()

        ' A new TextPoint is built from the caret's current X and Y, not taken from cp, so the
        ' list opens where the user is typing.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Visibility is switched on only after the contents and the position are set. This is the
        ' step that actually shows the list.
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function

    ''' <summary>
    ''' It follows the same steps as the window routine and also returns Nothing. It loads 4
    ''' properties, 4 methods and 5 handlers, 13 entries in all.
    ''' </summary>
    Function JavaScriptButtonTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB

        ' This removes whatever the previous routine loaded, for example the 61 window entries, so
        ' only button members remain.
        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()

        ' Button properties, icon index 2. These plain templates just repeat the member name with
        ' a leading dot.
        SyntaxBoxControl1.AutoListAdd("form", ".form", "returns a reference to the button's parent form.", 2)
        SyntaxBoxControl1.AutoListAdd("name", ".name", "Sets or returns the value of the button's name attribute.", 2)
        SyntaxBoxControl1.AutoListAdd("type", ".type", "Every element on a form has an associated type property. In the case of a Button object, the value of this property is always 'button'.", 2)
        SyntaxBoxControl1.AutoListAdd("value", ".value", "Sets or returns the button's value attribute. The text that is actually displayed on the button face.", 2)

        ' Of the four button methods, only handleEvent leaves its parentheses open for an
        ' argument. The other three are complete calls.
        SyntaxBoxControl1.AutoListAdd("blur", ".blur()", "Is used to remove focus from the specified Button object.", 1)
        SyntaxBoxControl1.AutoListAdd("click", ".click()", "Simulates a mouse-click on the button.", 1)
        SyntaxBoxControl1.AutoListAdd("focus", ".focus()", "Gives focus to the specified Button object.", 1)
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(", "Calls the handler for the specified event.", 1)

        ' Button handlers, icon index 11. This list adds onMouseDown and onMouseUp, which the
        ' checkbox list does not offer.
        SyntaxBoxControl1.AutoListAdd("onBlur", ".onBlur="" """, "Executes a specified JavaScript code on the occurrence of a blur event (when the button object loses focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onClick", ".onClick="" """, "Executes a specified JavaScript code on the occurrence of a click event (when the button object is clicked).", 11)
        SyntaxBoxControl1.AutoListAdd("onFocus", ".onFocus="" """, "Executes a specified JavaScript code on the occurrence of a focus event (when the button object receives focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseDown", ".onMouseDown="" """, "Executes a specified JavaScript code on the occurrence of an onMouseDown event (when a mouse button is depressed).", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseUp", ".onMouseUp="" """, "Executes a specified JavaScript code on the occurrence of an onMouseUp event (when a mouse button is released).", 11)

        ' This closes the button batch. All 13 entries are in the list before it is moved and
        ' shown.
        SyntaxBoxControl1.AutoListEndLoad()

        ' The list is placed at the caret as it is now, read again rather than taken from cp.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function
    ''' <summary>
    ''' It follows the same steps and also returns Nothing. It loads 6 properties, 4 methods and 3
    ''' handlers, 13 entries, the same count as the button list but with different members.
    ''' </summary>
    Function JavaScriptCheckBoxTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB

        ' Clear and BeginLoad run back to back. Clear must stay first so that BeginLoad starts
        ' from an empty list.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()

        ' Entries are passed to the control in the order they are written here, beginning with
        ' checked and defaultChecked.
        SyntaxBoxControl1.AutoListAdd("checked", ".checked", "Is a boolean value that sets or returns the current state of the Checkbox.", 2)
        SyntaxBoxControl1.AutoListAdd("defaultChecked", ".defaultChecked", "Sets or returns the default value of the checked property.", 2)
        SyntaxBoxControl1.AutoListAdd("form", ".form", "Returns a reference to the Checkbox object's parent Form.", 2)
        SyntaxBoxControl1.AutoListAdd("name", ".name", "Sets or returns the Checkbox object's Name attribute.", 2)
        SyntaxBoxControl1.AutoListAdd("type", ".type", "Every element on a form has an associated Type property. In the case of a Checkbox object, the value of this property is always 'checkbox'", 2)
        SyntaxBoxControl1.AutoListAdd("value", ".value", "Sets the Value that is returned when the Checkbox is checked.", 2)

        ' These are the same four method names and templates as the button list, with checkbox
        ' wording in the descriptions.
        SyntaxBoxControl1.AutoListAdd("blur", ".blur()", "Is used to remove focus from the specified Checkbox object.", 1)
        SyntaxBoxControl1.AutoListAdd("click", ".click()", "Simulates a mouse-click on the Checkbox object.", 1)
        SyntaxBoxControl1.AutoListAdd("focus", ".focus()", "Gives focus to the specified Checkbox object.", 1)
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(", "Calls the handler for the specified event.", 1)

        ' This list has only three handler entries, all with icon index 11 and the blank quoted
        ' assignment template.
        SyntaxBoxControl1.AutoListAdd("onBlur", ".onBlur="" """, "Executes a specified JavaScript code on the occurrence of a blur event (when the Checkbox object loses focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onClick", ".onClick="" """, "Executes a specified JavaScript code on the occurrence of a click event (when the Checkbox object loses focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onFocus", ".onFocus="" """, "Executes a specified JavaScript code on the occurrence of a focus event (when the Checkbox object loses focus).", 11)

        SyntaxBoxControl1.AutoListEndLoad()

        ' This shows the finished checkbox list at the caret, in the same way as every other
        ' routine.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function

    ''' <summary>
    ''' It follows the same steps and also returns Nothing. It loads 19 properties, 9 method entries
    ''' and 7 handlers, 35 entries in all.
    ''' </summary>
    Function JavaScriptDocumentTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB

        ' This empties the shared list so the document entries are not added on top of another
        ' object's members.
        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()


        ' ".alinkColor= "" """ becomes .alinkColor= " ", leaving a quoted blank for a colour
        ' value. bgColor, fgColor and vlinkColor use the same shape, and linkColor fills the
        ' quotes with colorinfo.
        SyntaxBoxControl1.AutoListAdd("alinkColor", ".alinkColor= "" """, "Defines the color of an active link as either the hexadecimal definition or literal description of the color.", 2)
        SyntaxBoxControl1.AutoListAdd("anchors", ".anchors", "Is an array containing references to all the named Anchor objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("applets", ".applets", "Is an array containing references to all the Applet objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("bgColor", ".bgColor = "" """, "Defines a document's background color.", 2)
        SyntaxBoxControl1.AutoListAdd("cookie", ".cookie[", "Is a string that returns a report detailing all visible and un-expired cookies that are associated with the specified document.", 2)
        SyntaxBoxControl1.AutoListAdd("domain", ".domain", "Sets or returns the domain name of the server from which the document originated.", 2)
        SyntaxBoxControl1.AutoListAdd("embeds", ".embeds[", "Is an array containing references to all the embedded objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("fgColor", ".fgColor= "" "" ", "Defines a document's foreground (text) color as either the hexadecimal definition or literal description of the color.", 2)
        ' Array-style properties end their template with "[", as in .forms[, so only the index and
        ' the closing bracket are left to type.
        SyntaxBoxControl1.AutoListAdd("forms", ".forms[", "Is an array containing references to all the Form objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("images", ".images[", "Is an array containing references to all the Image objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("lastModified", ".lastModified", "Returns the date that the document was last modified.", 2)
        SyntaxBoxControl1.AutoListAdd("layers", ".layers[", "Is an array containing references to all the Layer objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("linkColor", ".linkColor= ""colorinfo"" ", "Defines the color of any hyperlinks in the document as either the hexadecimal definition or literal description of the color.", 2)
        SyntaxBoxControl1.AutoListAdd("links", ".links[", "Is an array containing references to all the Area and Link objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("plugins", ".plugins[", "Is an array containing references to all the Plugin objects in the current document.", 2)
        SyntaxBoxControl1.AutoListAdd("referrer", ".referrer", "Returns the referring document's URL.", 2)
        SyntaxBoxControl1.AutoListAdd("title", ".title", "Returns the document's name as defined between the <TITLE></TITLE> tags.", 2)
        SyntaxBoxControl1.AutoListAdd("URL", ".URL", "Is used to retrieve the document's full URL.", 2)
        SyntaxBoxControl1.AutoListAdd("vlinkColor", ".vlinkColor= "" "" ", "Defines the color of any visited links in the document as either the hexadecimal definition or literal description of the color.", 2)

        ' Document methods, icon index 1. Every template here leaves the parentheses open except
        ' close() and getSelection().
        SyntaxBoxControl1.AutoListAdd("captureEvents", ".captureEvents(", "Instructs the document to capture and handle all events of a particular type. See the event object for a list of event types.", 1)
        SyntaxBoxControl1.AutoListAdd("close", ".close()", "Closes an output stream previously opened with the document.open method", 1)
        SyntaxBoxControl1.AutoListAdd("getSelection", ".getSelection()", "Can be used to return the contents of selected text in the current document.", 1)
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(", "Calls the handler for the specified event.", 1)
        SyntaxBoxControl1.AutoListAdd("open", ".open(", "Is used to open a stream to collect the output from any write or writeln methods.", 1)
        SyntaxBoxControl1.AutoListAdd("releaseEvents", ".releaseEvents(", "Is used to set the document to release any events of the type eventType and passes them along to objects further down the event heirarchy.", 1)
        SyntaxBoxControl1.AutoListAdd("routeEvent", ".routeEvent(", "Is used to send the event specified along the normal event hierarchy.", 1)
        SyntaxBoxControl1.AutoListAdd("write", ".write(", "Is used to write HTML expressions to the specified document.", 1)
        SyntaxBoxControl1.AutoListAdd("writeln", ".writeln(", "Is used to write HTML expressions to the specified document, with the addition of writing a new line character after any specified expressions.", 1)

        ' Document handlers, icon index 11. This is the only list that offers keyboard events and
        ' onDblClick.
        SyntaxBoxControl1.AutoListAdd("onClick", ".onClick="" """, "Executes a specified JavaScript code on the occurrence of a Click event (when an element is clicked).", 11)
        SyntaxBoxControl1.AutoListAdd("onDblClick", ".onDblClick="" """, "Executes a specified JavaScript code on the occurrence of a DblClick event (when an element is double-clicked).", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyDown", ".onKeyDown="" """, "Executes a specified JavaScript code on the occurrence of a KeyDown event (when a key is depressed).", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyPress", ".onKeyPress="" """, "Executes a specified JavaScript code on the occurrence of a KeyPress event (when a key is depressed and held down).", 11)
        SyntaxBoxControl1.AutoListAdd("onKeyUp", ".onKeyUp="" """, "Executes a specified JavaScript code on the occurrence of a KeyUp event (when a key is released).", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseDown", ".onMouseDown="" """, "Executes a specified JavaScript code on the occurrence of a MouseDown event (when a mouse button is depressed).", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseUp", ".onMouseUp="" """, "Executes a specified JavaScript code on the occurrence of a MouseUp event (when a mouse button is released).", 11)

        ' This closes the document batch before the list is positioned.
        SyntaxBoxControl1.AutoListEndLoad()

        ' The list is placed at the caret and shown, in the same way as in the other routines.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function

    ''' <summary>
    ''' It follows the same steps and also returns Nothing. It loads 22 properties, 12 methods and 5
    ''' handlers, 39 entries in all.
    ''' </summary>
    Function JavaScriptLayerTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        '- Demonstration of clearing the auto-list and adding items (note 2 = property image index)
        SyntaxBoxControl1.AutoListClear()

        SyntaxBoxControl1.AutoListBeginLoad()

        ' Layer properties use icon index 2. The background template reaches one level further, to
        ' .background.src=" ".
        SyntaxBoxControl1.AutoListAdd("above", ".above", "Is a reference to the layer object above the calling layer.", 2)
        SyntaxBoxControl1.AutoListAdd("background", ".background.src="" """, "Is used to set the image used for the backdrop of a layer.", 2)
        SyntaxBoxControl1.AutoListAdd("bgColor", ".bgColor = "" """, "Defines a document's background color.", 2)
        SyntaxBoxControl1.AutoListAdd("below", ".below", "Represents the layer below the calling layer.", 2)
        ' Here the entry name itself contains a dot, so "clip.bottom" appears as one item in the
        ' list. The six clip entries sit side by side, one for each edge or size.
        SyntaxBoxControl1.AutoListAdd("clip.bottom", ".clip.bottom", "Sets the bottom edge of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("clip.height", ".clip.height", "Sets the height, in pixels, of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("clip.left", ".clip.left", "Sets the left edge of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("clip.right", ".clip.right", "Sets the right edge of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("clip.top", ".clip.top", "Sets the top edge of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("clip.width", ".clip.width", "Sets the width, in pixels, of the layer's viewable area (known as the clipping rectangle).", 2)
        SyntaxBoxControl1.AutoListAdd("document", ".document", "Is used to access the document contained within a layer.", 2)
        SyntaxBoxControl1.AutoListAdd("left", ".left", "Returns the horizontal position, in pixels, of the left edge of a layer in relation to its parent layer.", 2)
        SyntaxBoxControl1.AutoListAdd("name", ".name", "Returns a string that contains the name of a layer as defined by the ID atttribute of the <LAYER> tag.", 2)
        SyntaxBoxControl1.AutoListAdd("pageX", ".pageX", "Returns the X (horixontal) and Y (vertical) position of the specified layer in relation to the page containing it.", 2)
        SyntaxBoxControl1.AutoListAdd("pageY", ".pageY", "Returns the X (horixontal) and Y (vertical) position of the specified layer in relation to the page containing it.", 2)
        SyntaxBoxControl1.AutoListAdd("parentLayer", ".parentLayer", "Is a reference to the parent Layer object.", 2)
        SyntaxBoxControl1.AutoListAdd("siblingAbove", ".siblingAbove", "Is a reference to the Layer object above the specified layer in z-order, amongst layers that share the same parent layer.", 2)
        SyntaxBoxControl1.AutoListAdd("siblingBelow", ".siblingBelow ", "Is a reference to the Layer object below the specified layer in z-order, amongst layers that share the same parent layer.", 2)
        SyntaxBoxControl1.AutoListAdd("src", ".src", "Returns a string containing the URL of the source of the layer's content. This is the same as the SRC attribute of the <LAYER> tag.", 2)
        SyntaxBoxControl1.AutoListAdd("top", ".top", "Is a reference to the top-most browser window that contains the specified layer.", 2)
        SyntaxBoxControl1.AutoListAdd("visibility ", ".visibility= ", "Determines whether or not a layer is visible.", 2)
        SyntaxBoxControl1.AutoListAdd("zIndex", ".zIndex", "Returns the relative z-order of the specified layer in relation to any sibling layers.", 2)


        ' Layer methods, icon index 1. Every template here leaves its parentheses open for
        ' arguments.
        SyntaxBoxControl1.AutoListAdd("captureEvent", ".captureEvent(", "Instructs the window or document to capture all events of a particular type. See the event object for a list of event types.", 1)
        SyntaxBoxControl1.AutoListAdd("handleEvent", ".handleEvent(", "Is used to call the handler for the specified event.", 1)
        SyntaxBoxControl1.AutoListAdd("load", ".load(", "Is used to change the contents of a layer by loading a file containing HTML code into the layer.", 1)
        SyntaxBoxControl1.AutoListAdd("moveAbove", ".moveAbove(", "Is used to move the layer above the one specified with the layerName argument.", 1)
        SyntaxBoxControl1.AutoListAdd("moveBelow", ".moveBelow(", "Is used to move the layer below the one specified with the layerName argument.", 1)
        SyntaxBoxControl1.AutoListAdd("moveBy", ".moveBy(", "Is used to move the layer a specified number of pixels in relation to its current co-ordinates.", 1)
        SyntaxBoxControl1.AutoListAdd("moveTo", ".moveTo(", "Moves the layer's left edge and top edge to the specified x and y co-ordinates, respectively.", 1)
        SyntaxBoxControl1.AutoListAdd("moveToAbsolute", ".moveToAbsolute(", "Moves the specified layer to the pixel co-ordinates supplied in the x and y parameters, relative to the page, as opposed to the parent layer.", 1)
        SyntaxBoxControl1.AutoListAdd("releaseEvents", ".releaseEvents(", "Is used to release any captured events of the specified type and to send them on to objects further down the event hierarchy.", 1)
        SyntaxBoxControl1.AutoListAdd("resizeBy", ".resizeBy(", "Is used to resize the layer by the specified horizontal and vertical number of pixels.", 1)
        SyntaxBoxControl1.AutoListAdd("resizeTo", ".resizeTo(", "Is used to resize a layer to the dimensions supplied with the width and height (both integers, in pixels) parameters.", 1)
        SyntaxBoxControl1.AutoListAdd("routeEvent", ".routeEvent(", "Is used to send a captured event further down the normal event hierarchy.", 1)


        ' Layer handlers, icon index 11. They use the same blank quoted assignment template as the
        ' other lists.
        SyntaxBoxControl1.AutoListAdd("onBlur", ".onBlur="" """, "Executes a specified JavaScript code on the occurrence of a Blur event (when an window loses focus).", 11)
        SyntaxBoxControl1.AutoListAdd("onFocus", ".onFocus="" """, "Executes a specified JavaScript code on the occurrence of a KeyPress event.", 11)
        SyntaxBoxControl1.AutoListAdd("onload", ".onload="" """, "Executes a specified JavaScript code on the occurrence of a Load event.", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseOut", ".onMouseOut="" """, "Executes a specified JavaScript code on the occurrence of a MouseOut event.", 11)
        SyntaxBoxControl1.AutoListAdd("onMouseOver", ".onMouseOver="" """, "Executes a specified JavaScript code on the occurrence of a MouseOver event.", 11)


        ' This closes the layer batch, so all 39 entries are loaded before the list is shown.
        SyntaxBoxControl1.AutoListEndLoad()

        ' The layer list is moved to the caret and made visible as the last two steps.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function

    ''' <summary>
    ''' It follows the same steps and also returns Nothing. It builds the smallest list: 8
    ''' properties, 2 methods and 1 handler, 11 entries in all.
    ''' </summary>
    Function JavaScriptLocationTip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListVB


        ' Clearing still matters for this short list. Without it, the 11 entries would land below
        ' whatever the previous routine loaded.
        SyntaxBoxControl1.AutoListClear()


        SyntaxBoxControl1.AutoListBeginLoad()

        ' Location properties use icon index 2. The descriptions cover the parts of a URL, from
        ' protocol to hash.
        SyntaxBoxControl1.AutoListAdd("hash", ".hash", "Is a string beginning with a hash (#), that specifies an anchor name in an HTTP URL.", 2)
        SyntaxBoxControl1.AutoListAdd("host", ".host", "Is a string comprising of the hostname and port strings.", 2)
        SyntaxBoxControl1.AutoListAdd("hostname", ".hostname", "Specifies the server name, subdomain and domain name (or IP address) of a URL.", 2)
        SyntaxBoxControl1.AutoListAdd("href", ".href", "Is a string specifying the entire URL, and of which all other Link properties are substrings.", 2)
        SyntaxBoxControl1.AutoListAdd("pathname", ".pathname", "Is a string portion of a URL specifying how a particular resource can be accessed.", 2)
        SyntaxBoxControl1.AutoListAdd("port", ".port", "Is a string specifying the communications port that the server uses.", 2)
        SyntaxBoxControl1.AutoListAdd("protocol", ".protocol", "Is the string at the beginning of a URL, up to and including the first colon (:), which specifies the method of access to the URL.", 2)
        SyntaxBoxControl1.AutoListAdd("search", ".search", "Is a string beginning with a question mark that specifies any query information in an HTTP URL.", 2)

        ' Both location methods leave their parentheses open for an argument.
        SyntaxBoxControl1.AutoListAdd("reload", ".reload(", "Forces a reload of the window's current document, i.e. the one contained in the Location.href property.", 1)
        SyntaxBoxControl1.AutoListAdd("replace", ".replace(", "Replaces the current History entry with the specified URL.", 1)

        ' This single handler entry still uses icon index 11, so it gets the same icon as the
        ' handlers in the other lists.
        SyntaxBoxControl1.AutoListAdd("onMouseOver", ".onMouseOver="" """, "Executes a specified JavaScript code on the occurrence of a MouseOver event.", 11)

        ' This closes the location batch before the list is positioned.
        SyntaxBoxControl1.AutoListEndLoad()

        ' The list is placed at the caret and shown, in the same two steps as in the other five
        ' routines.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True ' begin showing auto list

    End Function
#End Region
End Class
