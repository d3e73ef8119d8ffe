Option Compare Text
Imports System.IO
Imports System.Resources
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Compona.SourceCode
Imports Infragistics.Win.UltraWinGrid

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " popup "


    ''' <summary>
    ''' Builds the JavaScript completion popup from a fixed catalogue and shows it. It first
    ''' records the caret position, binds the list to the ImageListVB icons and empties any
    ''' earlier entries. It then adds one row per member, block by block: Math, History, window,
    ''' Button, Checkbox, document, layer, location, image, navigator, Number, RegExp, screen
    ''' and the event object. All adds happen between AutoListBeginLoad and AutoListEndLoad, and
    ''' only then is the list moved to the caret and made visible, so these steps must keep this
    ''' order. The function takes no input and returns no value; its whole effect is on
    ''' SyntaxBoxControl1's auto-list.
    ''' </summary>
    Function JavaScriptAll()
        ' With this in force, a runtime error in any statement below is discarded and
        ' execution moves on to the next statement. One failing AutoListAdd therefore does not
        ' stop the later rows from being added or the popup from being shown. The error also
        ' never reaches the caller, and nothing in this function reads Err afterwards.
        On Error Resume Next

        ' Stores the caret position as it was before the list was rebuilt. The popup is
        ' positioned further down from the caret read again at that point, not from cp.
        cp = SyntaxBoxControl1.Caret.Position
        ' Binds the popup to ImageListVB, so the last argument of every AutoListAdd below is
        ' an index into that image list. It is set before any row is added, so each row's
        ' index already refers to the bound list.
        SyntaxBoxControl1.AutoListIcons = Me.ImageListVB

        ' Removes rows left from an earlier call, so each run starts from an empty list.
        ' Without it, every call would append another full copy of the catalogue below.
        SyntaxBoxControl1.AutoListClear()
        ' Opens the load that is closed by AutoListEndLoad near the end of the function. Every
        ' AutoListAdd between the two calls belongs to this one load.
        SyntaxBoxControl1.AutoListBeginLoad()

        ' Each AutoListAdd passes four values in order: the name shown in the popup, the text
        ' put into the editor when the row is chosen, the description shown for it, and the
        ' image index. For abs the inserted text is ".abs(": the member-access dot, the name
        ' and an open parenthesis, leaving the argument for the user to type.
        SyntaxBoxControl1.AutoListAdd("abs" _
        , ".abs(" _
     , "Returns the absolute value of a number" _
      , 1 _
        )

        SyntaxBoxControl1.AutoListAdd("acos" _
    , ".acos(" _
     , "Returns the arccosine of a number " _
     , 1 _
        )

        SyntaxBoxControl1.AutoListAdd("asin" _
     , ".asin(" _
     , "Returns the arcsine of a number " _
    , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("atan" _
    , ".atan(" _
      , " Returns the arctangent of a number" _
       , 1 _
       )

        ' The display name and the insert text differ only by the leading dot and the trailing
        ' parenthesis, so "atan2" becomes ".atan2(". The "(y,x)" order appears only in the
        ' description; nothing here supplies arguments.
        SyntaxBoxControl1.AutoListAdd("atan2" _
    , ".atan2(" _
      , "Returns the angle (in radians) from the X axis to a point (y,x)" _
       , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("ceil" _
    , ".ceil(" _
      , "Returns the smallest integer greater than or equal to its numeric argument" _
       , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("cos" _
    , ".cos(" _
     , "Returns the cosine of a number" _
      , 1 _
       )

        ' Constants use image index 2 and insert text with no parenthesis, because they are
        ' read, not called; ".E" is inserted as it stands. LN10, LN2, LOG10E, LOG2E, PI,
        ' SQRT1_2 and SQRT2 below follow the same pattern and sit among the methods by name.
        SyntaxBoxControl1.AutoListAdd("E" _
    , ".E" _
     , "Returns Euler's constant, the base of natural logarithms. The E property is approximately equal to 2.718" _
     , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("exp" _
    , ".exp(" _
     , "Returns e (the base of natural logarithms) raised to a power " _
      , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("floor" _
    , ".floor(" _
     , "Returns the greatest integer less than or equal to its numeric argument " _
      , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("log" _
    , ".log(" _
     , "Returns the natural logarithm of a number" _
      , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("LN10" _
    , ".LN10" _
    , "Returns the natural logarithm of 10" _
     , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("LN2" _
    , ".LN2" _
    , "Returns the natural logarithm of 2" _
    , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("LOG10E" _
    , ".LOG10E" _
    , "Returns the base-10 logarithm of e, Euler's constant" _
    , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("LOG2E" _
    , ".LOG2E" _
     , "Returns the base-2 logarithm of e, Euler's constant" _
     , 2 _
       )

        ' max and min insert the same open-parenthesis shape as the one-argument functions.
        ' The inserted text gives no hint of how many values follow, so ".max(" serves for
        ' zero, two or ten arguments alike.
        SyntaxBoxControl1.AutoListAdd("max" _
    , ".max(" _
     , "Returns the greater of zero or more supplied numeric expressions" _
    , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("min" _
    , ".min(" _
     , "Returns the lesser of zero or more supplied numeric expressions" _
    , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("PI" _
    , ".PI" _
    , "Returns the ratio of the circumference of a circle to its diameter, approximately 3.141592653589793." _
    , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pow" _
    , ".pow(" _
    , "Returns the value of a base expression taken to a specified power" _
    , 1 _
       )

        ' random takes no arguments, so the complete call ".random()" is inserted and nothing
        ' is left to fill in. Compare ".round(" on the next row, which stops at the open
        ' parenthesis because an argument is needed.
        SyntaxBoxControl1.AutoListAdd("random" _
    , ".random()" _
    , "Returns a pseudorandom number between 0 and 1" _
    , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("round" _
    , ".round(" _
    , "Returns a supplied numeric expression rounded to the nearest integer" _
    , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("sin" _
    , ".sin(" _
   , "Returns the sine of a number " _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("sqrt" _
    , ".sqrt(" _
     , "Returns the square root of a number " _
     , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("SQRT1_2" _
    , ".SQRT1_2" _
   , "Returns he square root of 0.5, or one divided by the square root of 2" _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("SQRT2" _
    , ".SQRT2" _
    , "Returns the square root of 2" _
    , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("tan" _
   , ".tan(" _
  , "Returns the tangent of a number " _
  , 1 _
       )

        ' The rows switch here from Math members to the History object: four properties with
        ' index 2, then back, forward and two go forms with index 1. Names carry no object
        ' prefix, so this "length" ends up in the same flat list as the window's "length"
        ' added later.
        SyntaxBoxControl1.AutoListAdd("current" _
    , ".current" _
    , "Contains the complete URL of the current History entry." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("length" _
    , ".length" _
    , "Contains the number of elements in the History list. " _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("next" _
    , ".next" _
    , "Contains the complete URL of the next element in the History list, and is the equivalent of the URL the user would go to if they selected Forward in the Go menu. " _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("previous" _
    , ".previous" _
    , " Contains the complete URL of the previous element in the History list, and is the equivalent of the URL the user would go to if they selected Back in the Go menu." _
  , 2 _
       )

        ' back and forward insert full calls with "()", since neither takes an argument. Their
        ' descriptions give the go equivalents: back matches go(-1) and forward matches go(1).
        SyntaxBoxControl1.AutoListAdd("back" _
    , ".back()" _
    , "Loads the previous URL in the History list, and is equivalent to the browser's Back button and to history.go(-1)" _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("forward" _
    , ".forward()" _
    , "Loads the next URL in the History list, and is equivalent to the browser's Forward button and to history.go(1)." _
  , 1 _
       )

        ' go is added twice, once per argument form. Here the display name itself includes the
        ' parameter, so the user can tell "go(delta)" from "go(location)" in the list. The
        ' inserted text keeps the placeholder word, as in ".go(delta)", for the user to
        ' overtype with a value such as -2 to step back two entries.
        SyntaxBoxControl1.AutoListAdd("go(delta)" _
    , ".go(delta)" _
   , "Loads a specified URL from the History list." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("go(location)" _
    , ".go(location)" _
    , "Loads a specified URL from the History list." _
   , 1 _
       )

        ' Window properties begin here. This "closed" row is the property: index 2 and
        ' ".closed" with no parentheses. The "close" row for the method, with ".close()" and
        ' index 1, follows in the window methods.
        SyntaxBoxControl1.AutoListAdd("closed" _
    , ".closed" _
    , "Is used to return a Boolean value that determines if a window has been closed. If it has, the value returned is true." _
   , 2 _
       )

        ' In a VB string literal a doubled quote stands for one quote character. This row
        ' therefore inserts .defaultStatus(="message"), with the word message between real
        ' quotes ready to be replaced.
        SyntaxBoxControl1.AutoListAdd("defaultStatus" _
    , ".defaultStatus(=""message"")" _
    , "Is used to define the default message displayed in a window's status bar." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("document" _
    , ".document" _
    , "Value is the document object contained within the window." _
   , 2 _
       )

        ' The insert text keeps a space before the parenthesis and a quoted placeholder,
        ' giving .frames ( = "frameID") in the editor exactly as written here.
        SyntaxBoxControl1.AutoListAdd("frames" _
    , ".frames ( = ""frameID"")" _
    , "Is an array containing references to all the named child frames in the current window." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("history" _
    , ".history" _
    , "Value is the window's History object, containing details of the URL's visited from within that window." _
   , 2 _
       )

        ' innerHeight and innerWidth share one description word for word. Each still gets its
        ' own row so either name can be picked on its own; the same holds for
        ' outerheight/outerwidth and pageXOffset/pageYOffset below.
        SyntaxBoxControl1.AutoListAdd("innerHeight" _
    , ".innerHeight" _
    , "Determine the inner dimensions of a window's content area." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("innerWidth" _
    , ".innerWidth" _
    , "Determine the inner dimensions of a window's content area." _
   , 2 _
       )

        ' This is the second "length" row. Its display and insert text match the History row
        ' above and only the description differs, so the two rows look alike until the
        ' description is shown.
        SyntaxBoxControl1.AutoListAdd("length" _
    , ".length" _
    , "Returns the number of child frames contained within a window, and gives identical results as using the length property of the frames array." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("location" _
    , ".location" _
    , "Contains details of the current URL of the window and its value is always the Location object for that window." _
   , 2 _
       )

        ' Bar properties insert the whole assignment target, ".locationbar.visible =", not
        ' just the member name, so after choosing the row the user types only the true or
        ' false value. menubar, personalbar, scrollbars, statusbar and toolbar below use the
        ' same shape.
        SyntaxBoxControl1.AutoListAdd("locationbar" _
    , ".locationbar.visible =" _
    , "Relates to the area of a browser's window that contains the details of the URL or bookmark." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("menubar" _
    , ".menubar.visible =" _
    , "Relates to the area of a browser's window that contains the various pull-down menus (File, Edit, View, etc.)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("name" _
    , ".name" _
    , "Is used to return or set a window's name." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("opener" _
    , ".opener" _
    , "Used from the destination window to return details of the source window." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("outerheight" _
    , ".outerheight" _
    , "Determines the dimensions, in pixels, of the outside boundary, including all interface elements, of a window." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("outerwidth" _
    , ".outerwidth" _
    , "Determines the dimensions, in pixels, of the outside boundary, including all interface elements, of a window." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pageXOffset" _
    , ".pageXOffset" _
    , "Returns the X and Y position of the current page in relation to the upper left corner of a window's display area." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pageYOffset" _
    , ".pageYOffset" _
    , "Returns the X and Y position of the current page in relation to the upper left corner of a window's display area." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("parent" _
    , ".parent" _
    , "Is used to reference the window or frame that contains the calling child frame." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("personalbar" _
    , ".personalbar.visible =" _
    , "Relates to the browser's personal bar (or directories bar)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("scrollbars" _
    , ".scrollbars.visible =" _
    , "Relates to the browser's scrollbars (vertical and horizontal)." _
   , 2 _
       )

        ' Like defaultStatus, this inserts an opening parenthesis, an equals sign and
        ' "message" between quotes. The literal also ends in a space, so the text placed in
        ' the editor is .status(= "message") followed by one space.
        SyntaxBoxControl1.AutoListAdd("status" _
    , ".status(= ""message"") " _
    , "Used to define the transient message displayed in a window's status bar." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("statusbar" _
    , ".statusbar.visible =" _
    , "Relates to the browser's status bar." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("toolbar" _
    , ".toolbar.visible =" _
    , "Sets or returns a Boolean value that defines whether the browser's tool bar is visible or not." _
   , 2 _
       )

        ' Window methods start here, all with image index 1. Methods that take no arguments
        ' insert the complete call, such as ".focus()", ".print()" and ".stop()". Others stop
        ' at "(", or, for alert and confirm, insert a quoted placeholder argument such as
        ' .alert("message").
        SyntaxBoxControl1.AutoListAdd("alert" _
    , ".alert(""message"")" _
    , "Displays an alert box containing a message and an o.k. button." _
   , 1 _
       )

        ' back and forward appear again in the window block, with the same insert text
        ' ".back()" and ".forward()" as the History rows. The list holds both pairs under the
        ' same names, told apart only by their descriptions.
        SyntaxBoxControl1.AutoListAdd("back" _
    , ".back()" _
    , "Is the same as clicking the browser's Back button." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("blur" _
   , ".blur()" _
   , "Is used to remove focus from the current window." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("captureEvent" _
   , ".captureEvent(" _
   , "Instructs the window to capture all events of a particular type." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("clearInterval" _
    , ".clearInterval(" _
    , "Is used to cancel a timeout previously set with the setInterval method." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("clearTimeout" _
    , ".clearTimeout(" _
    , "Is used to cancel a timeout previously set with the setTimeout method." _
   , 1 _
       )

        ' This is the method form of close, inserting the full call ".close()" with index 1.
        ' The document block adds a second "close" row later with the same insert text.
        SyntaxBoxControl1.AutoListAdd("close" _
    , ".close()" _
    , "Is used to close a specified window." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("confirm" _
    , ".confirm(""message"")" _
    , "Brings up a dialog box that prompts the user to select either 'o.k.' or 'cancel'." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("disableExternalCapture" _
    , ".disableExternalCapture()" _
    , "Disables the capturing of events previously enabled using the 'enableExternalCapture' method." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("enableExternalCapture" _
    , ".enableExternalCapture()" _
   , "Allows a window that contains frames to capture events in documents loaded from different servers." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("find" _
    , ".find(" _
    , "Allows the searching of the contents of a window for a specified string." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("focus" _
    , ".focus()" _
    , "Is used to give focus to the specified window." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("forward" _
    , ".forward()" _
    , "Is the same as clicking the browser's Forward button" _
   , 1 _
       )

        ' In the window block handleEvent inserts a quoted placeholder,
        ' .handleEvent("eventID"). The later Button, Checkbox, document, layer and image rows
        ' of the same name insert only ".handleEvent(" and leave the argument to the user.
        SyntaxBoxControl1.AutoListAdd("handleEvent" _
    , ".handleEvent(""eventID"")" _
    , "Is used to call the handler for the specified event." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("home" _
    , ".home()" _
    , "Has the same effect as pressing the Home button in the browser" _
   , 1 _
       )

        ' moveBy and moveTo come back in the layer block with the same insert text. Only the
        ' descriptions differ, speaking of the window here and of the layer there.
        SyntaxBoxControl1.AutoListAdd("moveBy" _
    , ".moveBy(" _
    , "Is used to move the window a specified number of pixels in relation to its current co-ordinates." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveTo" _
    , ".moveTo(" _
    , "Moves the window's left edge and top edge to the specified x and y co-ordinates, respectively." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("open" _
    , ".open(" _
    , "Is used to open a new browser window." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("print" _
    , ".print()" _
    , "Is used to print the contents of the specified window." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("prompt" _
    , ".prompt(" _
    , "Displays a dialog box prompting the user for some input." _
   , 1 _
       )

        ' releaseEvents inserts a quoted placeholder argument, .releaseEvents("eventType").
        ' The document and layer rows of the same name stop at the open parenthesis instead.
        SyntaxBoxControl1.AutoListAdd("releaseEvents" _
    , ".releaseEvents(""eventType"")" _
    , "Is used to release any captured events of the specified type and to send them on to objects further down the event hierarchy." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("resizeBy" _
    , ".resizeBy(" _
    , "Is used to resize the window." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("resizeTo" _
    , ".resizeTo(" _
    , "Is used to resize a window to the dimensions supplied with the outerWidth and outerHeight(both integers, in pixels)parameters." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("routeEvent" _
    , ".routeEvent(" _
    , "Is used to send a captured event further down the normal event hierarchy." _
   , 1 _
       )

        ' scroll and scrollBy share one description and both stop at "(", so the only visible
        ' difference between the two rows is the name.
        SyntaxBoxControl1.AutoListAdd("scroll" _
    , ".scroll(" _
    , "Is used to scroll the window's content area by the specified number of pixels." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("scrollBy" _
    , ".scrollBy(" _
   , "Is used to scroll the window's content area by the specified number of pixels." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("scrollTo" _
    , ".scrollTo(" _
    , "Scrolls the contents of a window, the specified co-ordinate becoming the top left corner of the viewable area." _
   , 1 _
       )

        ' setInterval and setTimeout stop at "(" so the user supplies both the function or
        ' expression and the millisecond count. For example, setTimeout(f, 1000) runs f once
        ' after one second, while setInterval(f, 1000) repeats it every second.
        SyntaxBoxControl1.AutoListAdd("setInterval" _
    , ".setInterval(" _
    , "Is used to call a function or evaluate an expression at specified intervals, in milliseconds." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("setTimeout" _
   , ".setTimeout(" _
   , "Is used to call a function or evaluate an expression after a specified number of milliseconds." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("stop" _
    , ".stop()" _
    , "Is used to cancel the current download." _
   , 1 _
       )

        ' Event handlers start here and use image index 11. Their literals hold doubled
        ' quotes, so ".onBlur="" "" " places .onBlur=" " followed by a space in the editor: an
        ' assignment whose quotes already stand ready for the handler code.
        SyntaxBoxControl1.AutoListAdd("onBlur" _
    , ".onBlur="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Blur event (when an window loses focus)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onDragDrop" _
    , ".onDragDrop="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a DragDrop event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onError" _
    , ".onError="" "" " _
   , "Executes a specified JavaScript code on the occurrence of an Error event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onFocus" _
    , ".onFocus="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Focus event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onload" _
    , ".onload="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Load event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMove" _
    , ".onMove="" "" " _
   , "Executes a specified JavaScript code on the occurrence of an Move event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onResize" _
    , ".onResize="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Resize event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onUnload" _
    , ".onUnload="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Unload event." _
   , 11 _
       )

        ' Button members start here: four properties, four methods and five handlers. form,
        ' name, type and value are added again in the Checkbox block below, each time with its
        ' own description, so one name can appear several times in the finished list.
        SyntaxBoxControl1.AutoListAdd("form" _
    , ".form" _
    , "returns a reference to the button's parent form." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("name" _
    , ".name" _
    , "Sets or returns the value of the button's name attribute." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("type" _
    , ".type" _
   , "Every element on a form has an associated type property. In the case of a Button object, the value of this property is always 'button'." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("value" _
    , ".value" _
    , "Sets or returns the button's value attribute. The text that is actually displayed on the button face." _
   , 2 _
       )

        ' These Button methods take no arguments and insert the full call with "()".
        ' handleEvent in this block stops at "(" for its event argument.
        SyntaxBoxControl1.AutoListAdd("blur" _
    , ".blur()" _
    , "Is used to remove focus from the specified Button object." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("click" _
    , ".click()" _
    , "Simulates a mouse-click on the button." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("focus" _
    , ".focus()" _
    , "Gives focus to the specified Button object." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("handleEvent" _
   , ".handleEvent(" _
   , "Calls the handler for the specified event." _
  , 1 _
       )

        ' The Button handlers reuse the '=" " ' insert shape and index 11. onClick,
        ' onMouseDown and onMouseUp appear here for the first time; onMouseDown and onMouseUp
        ' are added again in the document block.
        SyntaxBoxControl1.AutoListAdd("onBlur" _
   , ".onBlur="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a blur event (when the button object loses focus)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onClick" _
   , ".onClick="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a click event (when the button object is clicked)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onFocus" _
   , ".onFocus="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a focus event (when the button object receives focus)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseDown" _
   , ".onMouseDown="" "" " _
   , "Executes a specified JavaScript code on the occurrence of an onMouseDown event (when a mouse button is depressed)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseUp" _
   , ".onMouseUp="" "" " _
   , "Executes a specified JavaScript code on the occurrence of an onMouseUp event (when a mouse button is released)." _
  , 11 _
       )

        ' Checkbox block. checked and defaultChecked are the only members not already added
        ' for Button; the rest repeat the Button names with Checkbox-specific descriptions.
        SyntaxBoxControl1.AutoListAdd("checked" _
    , ".checked" _
    , "Is a boolean value that sets or returns the current state of the Checkbox." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("defaultChecked" _
    , ".defaultChecked" _
    , "Sets or returns the default value of the checked property." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("form" _
    , ".form" _
    , "Returns a reference to the Checkbox object's parent Form." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("name" _
    , ".name" _
    , "Sets or returns the Checkbox object's Name attribute." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("type" _
    , ".type" _
    , "Every element on a form has an associated Type property. In the case of a Checkbox object, the value of this property is always 'checkbox'" _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("value" _
    , ".value" _
    , "Sets the Value that is returned when the Checkbox is checked." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("blur" _
   , ".blur()" _
   , "Is used to remove focus from the specified Checkbox object." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("click" _
   , ".click()" _
   , "Simulates a mouse-click on the Checkbox object." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("focus" _
   , ".focus()" _
   , "Gives focus to the specified Checkbox object." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("handleEvent" _
   , ".handleEvent(" _
   , "Calls the handler for the specified event." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("onBlur" _
   , ".onBlur="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a blur event (when the Checkbox object loses focus)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onClick" _
   , ".onClick="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a click event (when the Checkbox object loses focus)." _
  , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onFocus" _
   , ".onFocus="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a focus event (when the Checkbox object loses focus)." _
  , 11 _
       )

        ' Document properties begin here. Colour properties insert an assignment with a
        ' one-space string: the literal ".alinkColor= "" """ becomes .alinkColor= " " in the
        ' editor, leaving the colour value to type between the quotes.
        SyntaxBoxControl1.AutoListAdd("alinkColor" _
    , ".alinkColor= "" """ _
    , "Defines the color of an active link as either the hexadecimal definition or literal description of the color." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("anchors" _
    , ".anchors" _
    , "Is an array containing references to all the named Anchor objects in the current document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("applets" _
    , ".applets" _
    , "Is an array containing references to all the Applet objects in the current document." _
   , 2 _
       )

        ' bgColor is added again in the layer block with the same insert text and the same
        ' description, so the list shows two identical bgColor rows.
        SyntaxBoxControl1.AutoListAdd("bgColor" _
    , ".bgColor = "" """ _
    , "Defines a document's background color." _
   , 2 _
       )

        ' cookie, embeds, forms, images, layers, links and plugins insert the name followed by
        ' "[", opening an index for the user to complete, as in forms[0] for the first form.
        ' anchors and applets above insert the bare name instead.
        SyntaxBoxControl1.AutoListAdd("cookie" _
    , ".cookie[" _
    , "Is a string that returns a report detailing all visible and un-expired cookies that are associated with the specified document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("domain" _
    , ".domain" _
    , "Sets or returns the domain name of the server from which the document originated." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("embeds" _
   , ".embeds[" _
   , "Is an array containing references to all the embedded objects in the current document." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("fgColor" _
    , ".fgColor= "" "" " _
    , "Defines a document's foreground (text) color as either the hexadecimal definition or literal description of the color." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("forms" _
    , ".forms[" _
    , "Is an array containing references to all the Form objects in the current document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("images" _
    , ".images[" _
    , "Is an array containing references to all the Image objects in the current document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("lastModified" _
    , ".lastModified" _
    , "Returns the date that the document was last modified." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("layers" _
    , ".layers[" _
    , "Is an array containing references to all the Layer objects in the current document." _
   , 2 _
       )

        ' Unlike the other colour rows, this one puts the word colorinfo between the quotes,
        ' giving .linkColor= "colorinfo" followed by a space.
        SyntaxBoxControl1.AutoListAdd("linkColor" _
    , ".linkColor= ""colorinfo"" " _
    , "Defines the color of any hyperlinks in the document as either the hexadecimal definition or literal description of the color." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("links" _
    , ".links[" _
    , "Is an array containing references to all the Area and Link objects in the current document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("plugins" _
    , ".plugins[" _
    , "Is an array containing references to all the Plugin objects in the current document." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("referrer" _
    , ".referrer" _
    , "Returns the referring document's URL." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("title" _
    , ".title" _
   , "Returns the document's name as defined between the <TITLE></TITLE> tags." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("URL" _
    , ".URL" _
    , "Is used to retrieve the document's full URL." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("vlinkColor" _
    , ".vlinkColor= "" "" " _
    , "Defines the color of any visited links in the document as either the hexadecimal definition or literal description of the color." _
   , 2 _
       )

        ' Document methods begin here. close and getSelection insert complete calls with "()",
        ' while the event and stream methods stop at "(" for their arguments.
        SyntaxBoxControl1.AutoListAdd("captureEvents" _
    , ".captureEvents(" _
   , "Instructs the document to capture and handle all events of a particular type. See the event object for a list of event types." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("close" _
    , ".close()" _
    , "Closes an output stream previously opened with the document.open method" _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("getSelection" _
    , ".getSelection()" _
    , "Can be used to return the contents of selected text in the current document." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("handleEvent" _
    , ".handleEvent(" _
  , "Calls the handler for the specified event." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("open" _
    , ".open(" _
    , "Is used to open a stream to collect the output from any write or writeln methods." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("releaseEvents" _
    , ".releaseEvents(" _
   , "Is used to set the document to release any events of the type eventType and passes them along to objects further down the event heirarchy." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("routeEvent" _
    , ".routeEvent(" _
    , "Is used to send the event specified along the normal event hierarchy." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("write" _
    , ".write(" _
    , "Is used to write HTML expressions to the specified document." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("writeln" _
    , ".writeln(" _
  , "Is used to write HTML expressions to the specified document, with the addition of writing a new line character after any specified expressions." _
  , 1 _
       )

        ' Document handlers cover mouse and keyboard events with index 11 and the same
        ' quoted-assignment insert. onDblClick and onKeyDown, onKeyPress and onKeyUp appear
        ' here first; the key handlers are added again in the image block.
        SyntaxBoxControl1.AutoListAdd("onClick" _
    , ".onClick="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Click event (when an element is clicked)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onDblClick" _
    , ".onDblClick="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a DblClick event (when an element is double-clicked)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyDown" _
    , ".onKeyDown="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a KeyDown event (when a key is depressed)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyPress" _
    , ".onKeyPress="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a KeyPress event (when a key is depressed and held down)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyUp" _
    , ".onKeyUp="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a KeyUp event (when a key is released)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseDown" _
    , ".onMouseDown="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a MouseDown event (when a mouse button is depressed)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseUp" _
    , ".onMouseUp="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a MouseUp event (when a mouse button is released)." _
   , 11 _
       )

        ' Layer properties start here. above, below, parentLayer, siblingAbove and
        ' siblingBelow point to other layers. bgColor, document, name and src repeat names
        ' added in earlier blocks, and src and name appear again in the image block.
        SyntaxBoxControl1.AutoListAdd("above" _
    , ".above" _
    , "Is a reference to the layer object above the calling layer." _
   , 2 _
       )

        ' This row inserts an assignment straight to the background image source. The doubled
        ' quotes give .background.src=" ", so the user types only the image location between
        ' the quotes.
        SyntaxBoxControl1.AutoListAdd("background" _
    , ".background.src="" """ _
    , "Is used to set the image used for the backdrop of a layer." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("bgColor" _
    , ".bgColor = "" """ _
    , "Defines a document's background color." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("below" _
    , ".below" _
    , "Represents the layer below the calling layer." _
   , 2 _
       )

        ' The clip rows put a dotted path in both the display name and the insert text. The
        ' list therefore shows "clip.bottom" as one row, and choosing it writes
        ' ".clip.bottom", reaching the sub-property in one step. The six rows cover the four
        ' edges plus height and width.
        SyntaxBoxControl1.AutoListAdd("clip.bottom" _
    , ".clip.bottom" _
    , "Sets the bottom edge of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("clip.height" _
    , ".clip.height" _
    , "Sets the height, in pixels, of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("clip.left" _
    , ".clip.left" _
    , "Sets the left edge of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("clip.right" _
    , ".clip.right" _
    , "Sets the right edge of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("clip.top" _
    , ".clip.top" _
    , "Sets the top edge of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("clip.width" _
    , ".clip.width" _
    , "Sets the width, in pixels, of the layer's viewable area (known as the clipping rectangle)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("document" _
    , ".document" _
    , "Is used to access the document contained within a layer." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("left" _
      , ".left" _
      , "Returns the horizontal position, in pixels, of the left edge of a layer in relation to its parent layer." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("name" _
    , ".name" _
    , "Returns a string that contains the name of a layer as defined by the ID atttribute of the <LAYER> tag." _
   , 2 _
       )

        ' Layer pageX and pageY share one description. The event block at the end adds pageX
        ' and pageY again with the same insert text, so these names appear twice in the list.
        SyntaxBoxControl1.AutoListAdd("pageX" _
    , ".pageX" _
    , "Returns the X (horixontal) and Y (vertical) position of the specified layer in relation to the page containing it." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pageY" _
    , ".pageY" _
    , "Returns the X (horixontal) and Y (vertical) position of the specified layer in relation to the page containing it." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("parentLayer" _
    , ".parentLayer" _
    , "Is a reference to the parent Layer object." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("siblingAbove" _
    , ".siblingAbove" _
    , "Is a reference to the Layer object above the specified layer in z-order, amongst layers that share the same parent layer." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("siblingBelow" _
    , ".siblingBelow " _
    , "Is a reference to the Layer object below the specified layer in z-order, amongst layers that share the same parent layer." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("src" _
    , ".src" _
    , "Returns a string containing the URL of the source of the layer's content. This is the same as the SRC attribute of the <LAYER> tag." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("top" _
    , ".top" _
    , "Is a reference to the top-most browser window that contains the specified layer." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("visibility" _
    , ".visibility= " _
    , "Determines whether or not a layer is visible." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("zIndex" _
    , ".zIndex" _
    , "Returns the relative z-order of the specified layer in relation to any sibling layers." _
   , 2 _
       )

        ' Layer methods begin here. load, moveAbove, moveBelow and moveToAbsolute appear only
        ' in this block. captureEvent, handleEvent, moveBy, moveTo, releaseEvents, resizeBy,
        ' resizeTo and routeEvent repeat window-block names, with layer-specific descriptions.
        SyntaxBoxControl1.AutoListAdd("captureEvent" _
    , ".captureEvent(" _
    , "Instructs the window or document to capture all events of a particular type. See the event object for a list of event types." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("handleEvent" _
    , ".handleEvent(" _
    , "Is used to call the handler for the specified event." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("load" _
    , ".load(" _
    , "Is used to change the contents of a layer by loading a file containing HTML code into the layer." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveAbove" _
    , ".moveAbove(" _
    , "Is used to move the layer above the one specified with the layerName argument." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveBelow" _
    , ".moveBelow(" _
    , "Is used to move the layer below the one specified with the layerName argument." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveBy" _
    , ".moveBy(" _
    , "Is used to move the layer a specified number of pixels in relation to its current co-ordinates." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveTo" _
    , ".moveTo(" _
    , "Moves the layer's left edge and top edge to the specified x and y co-ordinates, respectively." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("moveToAbsolute" _
    , ".moveToAbsolute(" _
    , "Moves the specified layer to the pixel co-ordinates supplied in the x and y parameters, relative to the page, as opposed to the parent layer." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("releaseEvents" _
    , ".releaseEvents(" _
    , "Is used to release any captured events of the specified type and to send them on to objects further down the event hierarchy." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("resizeBy" _
    , ".resizeBy(" _
    , "Is used to resize the layer by the specified horizontal and vertical number of pixels." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("resizeTo" _
     , ".resizeTo(" _
     , "Is used to resize a layer to the dimensions supplied with the width and height (both integers, in pixels) parameters." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("routeEvent" _
    , ".routeEvent(" _
    , "Is used to send a captured event further down the normal event hierarchy." _
   , 1 _
       )

        ' Layer handlers begin here. onMouseOut appears only in this block; onBlur, onFocus
        ' and onload repeat window-block names with the same insert text.
        SyntaxBoxControl1.AutoListAdd("onBlur" _
    , ".onBlur="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Blur event (when an window loses focus)." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onFocus" _
    , ".onFocus="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a KeyPress event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onload" _
    , ".onload="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a Load event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseOut" _
    , ".onMouseOut="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a MouseOut event." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onMouseOver" _
    , ".onMouseOver="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a MouseOver event." _
   , 11 _
       )

        ' Location properties each hold one part of a URL. If a URL's host name is h and its
        ' port is 8080, host holds "h:8080", hostname "h" and port "8080". hash and search
        ' include their leading "#" and "?", and href holds the whole string of which the
        ' others are parts.
        SyntaxBoxControl1.AutoListAdd("hash" _
    , ".hash" _
    , "Is a string beginning with a hash (#), that specifies an anchor name in an HTTP URL." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("host" _
    , ".host" _
    , "Is a string comprising of the hostname and port strings." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("hostname" _
    , ".hostname" _
    , "Specifies the server name, subdomain and domain name (or IP address) of a URL." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("href" _
    , ".href" _
    , "Is a string specifying the entire URL, and of which all other Link properties are substrings." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pathname" _
    , ".pathname" _
    , "Is a string portion of a URL specifying how a particular resource can be accessed." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("port" _
    , ".port" _
    , "Is a string specifying the communications port that the server uses." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("protocol" _
    , ".protocol" _
    , "Is the string at the beginning of a URL, up to and including the first colon (:), which specifies the method of access to the URL." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("search" _
    , ".search" _
    , "Is a string beginning with a question mark that specifies any query information in an HTTP URL." _
   , 2 _
       )

        ' reload and replace stop at "(". replace takes the new address as its argument, and
        ' reload can take an optional flag.
        SyntaxBoxControl1.AutoListAdd("reload" _
    , ".reload(" _
    , "Forces a reload of the window's current document, i.e. the one contained in the Location.href property." _
   , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("replace" _
    , ".replace(" _
    , "Replaces the current History entry with the specified URL." _
   , 1 _
       )

        ' A single handler row sits between the location methods and the image block. Its
        ' name, insert text, description and index all match the layer block's onMouseOver row
        ' exactly.
        SyntaxBoxControl1.AutoListAdd("onMouseOver" _
    , ".onMouseOver="" "" " _
   , "Executes a specified JavaScript code on the occurrence of a MouseOver event." _
   , 11 _
       )

        ' Image properties begin here, mostly read-only reflections of IMG tag attributes.
        ' height, width, name and src repeat names from other blocks, and height and width
        ' come back twice more, for the screen and the event object.
        SyntaxBoxControl1.AutoListAdd("border" _
    , ".border" _
    , "Is read-only, and is a string stating the width of the border of an image in pixels." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("complete" _
    , ".complete" _
    , "Is read-only and returns a Boolean value indicating whether or not the browser has completed loading the image." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("height" _
    , ".height" _
    , "Is read-only, and is a string stating the HEIGHT attribute of an IMG tag in pixels." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("hspace" _
    , ".hspace" _
    , "Is read-only and specifies the HSPACE value of the IMG tag, which is the number of pixels space between the left and right margins of an image and surrounding text." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("lowsrc" _
        , ".lowsrc" _
        , "Specifies the URL of a low-resolution version of an image relating to the LOWSRC attribute of an IMG tag." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("name" _
    , ".name" _
    , "Is read-only and reflects the NAME attribute of an IMG tag." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("src" _
    , ".src" _
    , "Is a string representing the URL of an image and reflects the SRC attribute of an IMG tag." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("vspace" _
    , ".vspace" _
    , "Is read-only and specifies the VSPACE value of the IMG tag." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("width" _
    , ".width" _
    , "Is read-only, and is a string stating the WIDTH attribute of an IMG tag in pixels." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("handleEvent" _
    , ".handleEvent(" _
    , "Is used to evoke the handler for a specified event." _
   , 1 _
       )

        ' Image handlers begin here. onAbort is added only in this block; onError, onKeyDown,
        ' onKeyPress, onKeyUp and onload repeat names from the window and document blocks with
        ' longer descriptions.
        SyntaxBoxControl1.AutoListAdd("onAbort" _
    , ".onAbort="" "" " _
   , "Is used to execute certain JavaScript code whenever an abort event occurs." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onError" _
    , ".onError="" "" " _
   , "Executes certain Javascript code whenever a Javascript syntax or runtime error occurs during the loading of a document or image." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyDown" _
    , ".onKeyDown="" "" " _
   , "Is used to execute certain JavaScript code whenever the user depresses a key." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyPress" _
    , ".onKeyPress="" "" " _
   , "Executes JavaScript code whenever the user presses or holds down a key." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onKeyUp" _
    , ".onKeyUp="" "" " _
   , "Executes JavaScript code whenever the user releases a depressed key." _
   , 11 _
       )

        SyntaxBoxControl1.AutoListAdd("onload" _
    , ".onload="" "" " _
   , "Is used to execute JavaScript code whenever the browser has finished loading a window or all of the frames within a FRAMESET tag." _
   , 11 _
       )

        ' Navigator properties describe the browser and the client. plugins here is inserted
        ' bare, whereas the document block's plugins row inserts ".plugins[".
        SyntaxBoxControl1.AutoListAdd("appCodeName" _
    , ".appCodeName" _
    , "Contains a string which specifies the code name of the browser." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("appName" _
    , ".appName" _
    , "Is a string that specifies the name of the browser." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("appVersion" _
    , ".appVersion" _
    , "Contains information about the browser version being used." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("language" _
    , ".language" _
    , "Contains information, usually in the form of two letters, on the language translation of the browser." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("mimeTypes" _
   , ".mimeTypes" _
   , "Is an array of all the MIME (Multipart Internet Mail Extension) types supported by the client." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("platform" _
    , ".platform" _
    , "Contains a string indicating the machine type for which the browser was compiled." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("plugins" _
   , ".plugins" _
   , "Is an array of all the plugins installed on the client." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("userAgent" _
   , ".userAgent" _
   , "Contains a string representing the value of the user-agent header sent by the client to the server in the http protocol." _
  , 2 _
       )

        ' javaEnabled takes no arguments, so the full call ".javaEnabled()" is inserted with
        ' index 1.
        SyntaxBoxControl1.AutoListAdd("javaEnabled" _
   , ".javaEnabled()" _
   , "Tests whether or not Java is enabled returning true if it is and false if not." _
  , 1 _
       )

        ' Like the clip rows, the display name here is a dotted path, so "plugins.refresh"
        ' shows as one row and inserts ".plugins.refresh(" ready for its argument.
        SyntaxBoxControl1.AutoListAdd("plugins.refresh" _
   , ".plugins.refresh(" _
   , "Makes newly-installed plugins available and updates relevent arrays such as the plugins array." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("preference" _
   , ".preference(" _
   , "allows a signed script to get and set certain Navigator preferences." _
  , 1 _
       )

        SyntaxBoxControl1.AutoListAdd("taintEnabled" _
    , ".taintEnabled()" _
    , "Determines whether or not data tainting is enabled returning true if it is, and false if not." _
   , 1 _
       )

        ' Number constants begin here, all with index 2 and bare insert text. Their
        ' descriptions give the limits in ordinary notation, with MAX_VALUE near 1.79769e+308
        ' and MIN_VALUE the smallest positive value.
        SyntaxBoxControl1.AutoListAdd("MAX_VALUE" _
    , ".MAX_VALUE" _
    , "Represents the largest value possible in JavaScript(approximately 1.79769e+308)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("MIN_VALUE" _
    , ".MIN_VALUE" _
    , "Represents the smallest positive number possible in JavaScript(5e-324)." _
   , 2 _
       )

        ' NaN compares unequal even to itself, so NaN == NaN is false in JavaScript, and a
        ' script has to use isNaN to test for it.
        SyntaxBoxControl1.AutoListAdd("NaN" _
    , ".NaN" _
    , "Read-only property represents the special value Not-a-Number, and is always unequal to any other number (including 0) and to NaN itself." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("NEGATIVE_INFINITY" _
    , ".NEGATIVE_INFINITY" _
    , "Read-only property is a special value representing negative infinity, which is returned on overflow." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("POSITIVE_INFINITY" _
    , ".POSITIVE_INFINITY" _
    , "Read-only property is a special value representing infinity, which is returned on overflow." _
   , 2 _
       )

        ' constructor and prototype are general object members placed between the Number
        ' constants and the regular-expression properties. Both insert bare names with index
        ' 2.
        SyntaxBoxControl1.AutoListAdd("constructor" _
    , ".constructor" _
    , "Specifies the function that creates an object's prototype." _
   , 2 _
       )

        ' These rows cover regular-expression match state. For example, after matching /b/
        ' against "abc", input is "abc", lastMatch is "b", leftContext is "a" and rightContext
        ' is "c".
        SyntaxBoxControl1.AutoListAdd("input" _
    , ".input" _
    , "Is a string against which a regular expression is matched." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("lastMatch" _
    , ".lastMatch" _
    , "Is the last matched characters." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("lastParen" _
    , ".lastParen" _
    , "Contains the last matched parenthesized substring (if any)." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("leftContext" _
    , ".leftContext" _
    , "Is the substring upto the character most recently matched." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("multiline" _
    , ".multiline" _
    , "Reflects whether a search is to be carried out over multiple lines, returning true if it is, and false if not." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("prototype" _
    , ".prototype" _
    , "Represents the prototype for this class, and allows you to add your own properties and methods to all instances of it." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("rightContext" _
    , ".rightContext" _
    , "Is the substring after the character most recently matched." _
   , 2 _
       )

        ' Screen properties begin here. availHeight and availWidth leave out space taken by
        ' the system interface: on a 1080-pixel-high screen with a 40-pixel taskbar,
        ' availHeight would be 1040 while height stays 1080.
        SyntaxBoxControl1.AutoListAdd("availHeight" _
    , ".availHeight" _
    , "Returns the height of the screen in pixels, minus any permanent or semi-permanent components of the operating system's interface." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("availWidth" _
    , ".availWidth" _
    , "Returns the width of the screen in pixels, minus any permanent or semi-permanent components of the operating system's interface." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("colorDepth" _
    , ".colorDepth" _
    , "Returns its bit depth. If not, the value reflects the screen.pixelDepth property." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("height" _
    , ".height" _
    , "Returns the height of the display screen." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pixelDepth" _
    , ".pixelDepth" _
    , "Returns the color resolution, in bits per pixel, of the display screen." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("width" _
    , ".width" _
    , "Returns the width of the display screen." _
   , 2 _
       )

        ' Event-object properties form the last block. height, width, pageX, pageY and type
        ' repeat earlier names, and layerX/layerY, screenX/screenY and x/y are pairs that
        ' share one description each.
        SyntaxBoxControl1.AutoListAdd("data" _
    , ".data" _
    , "Relates to the DragDrop event and its use returns an array that contains the URLs of any dropped objects, as strings." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("height" _
    , ".height" _
    , "Relates to the height of the window or frame that contains the object that initiated the event." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("layerX" _
    , ".layerX" _
    , "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event, or, when passed with a resize event, it represents the object width/height." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("layerY" _
    , ".layerY" _
    , "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event, or, when passed with a resize event, it represents the object width/height." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("modifiers" _
    , ".modifiers" _
    , "Returns a string containing details of any modifier keys that were held down during a key or mouse event." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pageX" _
    , ".pageX" _
    , "Returns the horizontal/vertical position of the cursor relative to the page, in pixels, at the time the event occured." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("pageY" _
    , ".pageY" _
    , "Returns the horizontal/vertical position of the cursor relative to the page, in pixels, at the time the event occured." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("screenX" _
    , ".screenX" _
    , "Returns the horizontal/vertical position of the cursor relative to the screen, in pixels, at the time the event occured." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("screenY" _
    , ".screenY" _
    , "Returns the horizontal/vertical position of the cursor relative to the screen, in pixels, at the time the event occured." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("target" _
    , ".target" _
    , "Returns a reference to the object that the event was originally sent to." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("type" _
    , ".type" _
    , "Returns a string that represents the type of the event (click, key down, etc.)." _
   , 2 _
       )

        ' The description numbers the mouse buttons 1 for left, 2 for middle and 3 for right,
        ' so a handler can compare which against those values, for example which == 3 for a
        ' right click.
        SyntaxBoxControl1.AutoListAdd("which" _
    , ".which" _
    , "Returns a number that represents either which mouse button (1 being the left button, 2 the middle and 3 the right) was pressed." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("width" _
    , ".width" _
    , "Relates to the height of the window or frame that contains the object that initiated the event." _
   , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("x" _
    , ".x" _
   , "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event." _
  , 2 _
       )

        SyntaxBoxControl1.AutoListAdd("y" _
    , ".y" _
   , "Returns a number that represents the horizontal/vertical position, in pixels, of the cursor relative to the layer that initiated the event." _
  , 2 _
       )

        ' Closes the load opened by AutoListBeginLoad. Every row must be added before this
        ' call, and the list is positioned and shown only after it.
        SyntaxBoxControl1.AutoListEndLoad()
        ' The popup is anchored at the caret as it stands now: a new TextPoint is built from
        ' the caret's X and Y. It is read again here rather than taken from cp.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' The list is made visible last, after loading and positioning are done. Moving this
        ' line above AutoListEndLoad or above the position line would show the popup before
        ' those steps have run.
        SyntaxBoxControl1.AutoListVisible = True

    End Function
#End Region

End Class
