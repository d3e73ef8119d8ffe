Option Strict Off
Option Explicit On 
Imports DesignerLib
Imports ScriptEdit
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports Keyoti.RapidSpell
Imports Microsoft.Win32
Imports Compona.SourceCode
Imports Compona.Windows.Forms

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Loads one flat list of VBScript members, mixing Dictionary, Err, regular-expression and
    ''' script-debugger entries, so the same list appears whatever object was typed before the dot.
    ''' Declared without a return type and never assigning its result, it returns Nothing, and the
    ''' caller sees only the popup appearing.
    ''' </summary>
    Function VBScriptCodeComplete()
        ' Any failing step is skipped and the next one runs; if one AutoListAdd call raised an
        ' error, the remaining entries would still load and the popup would still open, with no
        ' error reaching the caller.
        On Error Resume Next
        ' Read before the list is rebuilt; nothing below moves the caret, so this matches the
        ' point the popup is anchored to.
        cp = SyntaxBoxControl1.Caret.Position

        ' Set on every call because XSDTip and HTMLTip switch the popup to ImageListAuto; the
        ' trailing number of each AutoListAdd below is an index into whichever list is assigned
        ' here.
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        ' Removes whatever the previously opened popup loaded; without it, HTML tags from HTMLTip,
        ' for example, would stay mixed in with these Dictionary and Err members.
        SyntaxBoxControl1.AutoListClear()
        ' Every AutoListAdd call in this function sits between this call and AutoListEndLoad, so
        ' the whole set is added as one batch.
        SyntaxBoxControl1.AutoListBeginLoad()

        ' Arguments are the label shown in the list, the text the entry stands for with its
        ' leading dot, the description, and the image index; methods here use 1, so picking Keys
        ' gives ".Keys()" with its parentheses already written, while Add gives ".Add" for the
        ' user to complete.
        SyntaxBoxControl1.AutoListAdd("Add", ".Add", "Adds a key and item pair to a Dictionary object.", 1)
        SyntaxBoxControl1.AutoListAdd("Clear", ".Clear", "Clears all property settings of the Err object.", 1)
        SyntaxBoxControl1.AutoListAdd("Execute", ".Execute", "Executes a regular expression search against a specified string.", 1)
        SyntaxBoxControl1.AutoListAdd("Exists", ".Exists", "Returns true if a specified key exists in the Dictionary object, false if it does not.", 1)
        SyntaxBoxControl1.AutoListAdd("Items", ".Items()", "Returns an array containing all the items in a Dictionary object.", 1)
        SyntaxBoxControl1.AutoListAdd("Keys", ".Keys()", "Returns an array containing all existing keys in a Dictionary object.", 1)
        SyntaxBoxControl1.AutoListAdd("Raise", ".Raise", "Generates a run-time error.", 1)
        SyntaxBoxControl1.AutoListAdd("Replace", ".Replace", "Replaces text found in a regular expression search.", 1)
        SyntaxBoxControl1.AutoListAdd("Remove", ".Remove", "Removes a key, item pair from a Dictionary object.", 1)
        SyntaxBoxControl1.AutoListAdd("RemoveAll", ".RemoveAll()", "The RemoveAll method removes all key, item pairs from a Dictionary object.", 1)
        SyntaxBoxControl1.AutoListAdd("Test", ".Test", "Executes a regular expression search against a specified string and returns a Boolean value that indicates if a pattern match was found.", 1)
        SyntaxBoxControl1.AutoListAdd("Write", ".Write", "Sends strings to the script debugger.", 1)
        SyntaxBoxControl1.AutoListAdd("WriteLine", ".WriteLine", "Sends strings to the script debugger, followed by a newline character.", 1)
        ' From here on the image index is 2, which these calls give to properties such as Count
        ' and Pattern, marking them apart from the methods above in the popup.
        SyntaxBoxControl1.AutoListAdd("Key", ".Key", "Sets a key in a Dictionary object.", 2)
        SyntaxBoxControl1.AutoListAdd("CompareMode", ".CompareMode", "Sets and returns the comparison mode for comparing string keys in a Dictionary object.", 2)
        SyntaxBoxControl1.AutoListAdd("Count", ".Count", "Returns the number of items in a collection or Dictionary object. Read-only.", 2)
        SyntaxBoxControl1.AutoListAdd("Item", ".Item", "Sets or returns an item for a specified key in a Dictionary object.", 2)
        SyntaxBoxControl1.AutoListAdd("Description", ".Description", "Returns or sets a descriptive string associated with an error.", 2)
        SyntaxBoxControl1.AutoListAdd("FirstIndex", ".FirstIndex", "Returns the position in a search string where a match occurs.", 2)
        SyntaxBoxControl1.AutoListAdd("Global", ".Global", "Sets or returns a Boolean value that indicates if a pattern should match all occurrences in an entire search string or just the first one.", 2)
        SyntaxBoxControl1.AutoListAdd("HelpContext", ".HelpContext", "Sets or returns a context ID for a topic in a Help File.", 2)
        SyntaxBoxControl1.AutoListAdd("HelpFile", ".HelpFile", "Sets or returns a fully qualified path to a Help File.", 2)
        SyntaxBoxControl1.AutoListAdd("IgnoreCase", ".IgnoreCase", "Sets or returns a Boolean value that indicates if a pattern search is case-sensitive or not.", 2)
        SyntaxBoxControl1.AutoListAdd("Length", ".Length", "Returns the length of a match found in a search string.", 2)
        SyntaxBoxControl1.AutoListAdd("Number", ".Number", "Returns or sets a numeric value specifying an error. Number is the Err object's default property.", 2)
        SyntaxBoxControl1.AutoListAdd("Pattern", ".Pattern", "Sets or returns the regular expression pattern being searched for.", 2)
        SyntaxBoxControl1.AutoListAdd("Source", ".Source", "Returns or sets the name of the object or application that originally generated the error.", 2)
        SyntaxBoxControl1.AutoListAdd("Value", ".Value", "Returns the value or text of a match found in a search string.", 2)

        ' Closes the batch opened by AutoListBeginLoad; positioning and showing come only after
        ' all entries are in.
        SyntaxBoxControl1.AutoListEndLoad()
        ' A new TextPoint built from the caret's current X and Y anchors the popup where the user
        ' is typing, rather than reusing the caret's own position object.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shown last, so the popup opens already filled and already placed at the caret.
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Offers XML Schema element names, each as a single string that starts with a colon, so only
    ''' the part after an element's prefix is listed; it uses the same clear, load, place and show
    ''' sequence as VBScriptCodeComplete and likewise returns Nothing.
    ''' </summary>
    Function XSDTip()
        ' As in the other popup functions, an error in any step is skipped and the remaining steps
        ' still run.
        On Error Resume Next

        ' Captures the caret into the shared cp field before the list is rebuilt.
        cp = SyntaxBoxControl1.Caret.Position

        ' Switches the popup to ImageListAuto, which HTMLTip shares; the VBScript and script
        ' functions switch it back to ImageListVB when they run.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Drops the entries left by whichever popup ran last, so the schema list is not appended
        ' to an earlier one.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()


        ' Two-argument form: the string is both what the list shows and what it stands for, with
        ' no separate description; every schema entry uses image index 2 of ImageListAuto.
        SyntaxBoxControl1.AutoListAdd(":schema>", 2)
        SyntaxBoxControl1.AutoListAdd(":all maxOccurs="""" minOccurs="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":annotation>", 2)
        SyntaxBoxControl1.AutoListAdd(":any maxOccurs="""" minOccurs="""" namespace="""" processContents="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":anyAttribute namespace="""" processContents="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":appinfo source="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":attribute default="""" fixed="""" form="""" name="""" ref="""" type="""" use="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":attributeGroup name="""" ref="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":choice maxOccurs="""" minOccurs="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":complexContent mixed="""">", 2)
        ' The list carries complexType twice, once bare and once with its attribute names, so the
        ' user can pick either form.
        SyntaxBoxControl1.AutoListAdd(":complexType>", 2)
        SyntaxBoxControl1.AutoListAdd(":complexType abstract="""" block="""" final="""" mixed="""" name="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":documentation source="""" xml:lang="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":duration value="""">", 2)
        ' Like schema and complexType, element appears without attributes, giving only the element
        ' name after the colon.
        SyntaxBoxControl1.AutoListAdd(":element>", 2)
        SyntaxBoxControl1.AutoListAdd(":encoding value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":enumeration value="""" fixed="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":extension base="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":field xpath="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":fractionDigits fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":group maxOccurs="""" minOccurs="""" name="""" ref="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":import namespace="""" schemaLocation="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":include schemaLocation="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":length value="""" fixed="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":list itemType="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":key name="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":keyref name="""" refer="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":maxExclusive fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":maxInclusive fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":maxLength fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":minExclusive fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":minInclusive fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":minLength fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":notation name="""" public="""" system="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":pattern fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":period fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":precision fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":redefine schemaLocation="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":restriction base="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":scale fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":selector xpath="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":sequence maxOccurs="""" minOccurs="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":simpleContent>", 2)
        SyntaxBoxControl1.AutoListAdd(":simpleType final="""" name="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":totalDigits fixed="""" value="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":union memberTypes="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":unique name="""">", 2)
        SyntaxBoxControl1.AutoListAdd(":whiteSpace fixed="""" value="""">", 2)

        ' Ends the batch of schema entries begun by AutoListBeginLoad.
        SyntaxBoxControl1.AutoListEndLoad()
        ' Places the popup at the caret's current line and column, as the other functions do.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Makes the filled schema list visible.
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Offers HTML tags, mostly as an opening and closing pair with a short description, following
    ''' the same clear, load, place and show order as the other functions; every entry uses image
    ''' index 3 of ImageListAuto.
    ''' </summary>
    Function HTMLTip()
        ' Errors raised while building the tag list are skipped, so one bad entry cannot stop the
        ' popup from opening.
        On Error Resume Next
        ' Stores the caret position in cp before the tag list is loaded.
        cp = SyntaxBoxControl1.Caret.Position

        ' Same image list as XSDTip; index 3 holds the image used for tags.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Clears the list left by the previous popup, whether it came from this function or from
        ' another.
        SyntaxBoxControl1.AutoListClear()
        ' Opens the batch; each tag entry below must come before AutoListEndLoad.
        SyntaxBoxControl1.AutoListBeginLoad()


        ' Label "<a>" is what the user sees; "<a></a>" is the full pair it stands for, and
        ' "Defines an anchor" is its description.
        SyntaxBoxControl1.AutoListAdd("<a>", "<a></a>", "Defines an anchor", 3)
        ' Two-argument form with no description; the label and the text it stands for are the same
        ' string.
        SyntaxBoxControl1.AutoListAdd("<a href="""">", 3)
        SyntaxBoxControl1.AutoListAdd("<img src="""" alt=""""/>", 3)
        SyntaxBoxControl1.AutoListAdd("<abbr>", "<abbr></abbr>", "Defines an abbreviation", 3)
        ' Inside a Visual Basic string literal two quote characters stand for one, so """"""""
        ' here yields title="" with an empty attribute value in the resulting snippet.
        SyntaxBoxControl1.AutoListAdd("<acronym>", "<acronym title=""""></acronym>", "Defines an acronym", 3)
        SyntaxBoxControl1.AutoListAdd("<address>", "<address></address>", "Defines an address element", 3)
        SyntaxBoxControl1.AutoListAdd("<applet>", "<applet></applet>", "Defines an applet", 3)
        SyntaxBoxControl1.AutoListAdd("<area>", "<area shape="""" alt=""""/>", "Defines an area inside an image map", 3)
        SyntaxBoxControl1.AutoListAdd("<b>", "<b></b>", "Defines bold text", 3)
        SyntaxBoxControl1.AutoListAdd("<base>", "<base href=""""/>", "Defines a base URL for all the links in a page", 3)
        SyntaxBoxControl1.AutoListAdd("<bdo>", "<bdo dir=""""></bdo>", "Defines the direction of text display", 3)
        SyntaxBoxControl1.AutoListAdd("<big>", "<big></big>", "Defines big text", 3)
        SyntaxBoxControl1.AutoListAdd("<blockquote>", "<blockquote></blockquote>", "Defines a long quotation", 3)
        SyntaxBoxControl1.AutoListAdd("<body>", "<body></body>", "Defines the body element", 3)
        ' Unlike hr, input and param further down, br is given an opening and closing pair rather
        ' than a self-closing tag.
        SyntaxBoxControl1.AutoListAdd("<br>", "<br></br>", "Inserts a single line break", 3)
        SyntaxBoxControl1.AutoListAdd("<button>", "<button></button>", "Defines a push button", 3)
        SyntaxBoxControl1.AutoListAdd("<caption>", "<caption></caption>", "Defines a table caption", 3)
        SyntaxBoxControl1.AutoListAdd("<center>", "<center></center>", "Defines a table caption", 3)
        SyntaxBoxControl1.AutoListAdd("<cite>", "<cite></cite>", "Defines a citation", 3)
        SyntaxBoxControl1.AutoListAdd("<code>", "<code></code>", "Defines a citation", 3)
        SyntaxBoxControl1.AutoListAdd("<col>", "<col width=""""></col>", "Defines attributes for table columns", 3)
        ' The doubled quotes around color:#000000; produce a real quoted style value in the
        ' snippet, giving the column group a preset style attribute.
        SyntaxBoxControl1.AutoListAdd("<colgroup>", "<colgroup span="""" style=""color:#000000;""></colgroup>", "Defines groups of table columns", 3)
        SyntaxBoxControl1.AutoListAdd("<dd>", "<dd></dd>", "Defines a definition description", 3)
        SyntaxBoxControl1.AutoListAdd("<del>", "<del></del>", "Defines deleted text", 3)
        SyntaxBoxControl1.AutoListAdd("<dfn>", "<dfn></dfn>", "Defines a definition term", 3)
        SyntaxBoxControl1.AutoListAdd("<dir>", "<dir></dir>", "Defines a directory list", 3)
        SyntaxBoxControl1.AutoListAdd("<div>", "<div></div>", "Defines a section in a document", 3)
        SyntaxBoxControl1.AutoListAdd("<dl>", "<dl></dl>", "Defines a definition list", 3)
        SyntaxBoxControl1.AutoListAdd("<dt>", "<dt></dt>", "Defines a definition term", 3)
        SyntaxBoxControl1.AutoListAdd("<em>", "<em></em>", "Defines emphasized text ", 3)
        SyntaxBoxControl1.AutoListAdd("<fieldset>", "<fieldset></fieldset>", "Defines a fieldset", 3)
        ' Snippets may carry attributes the label lacks; font's entry brings empty size and color
        ' attributes, and form's brings empty action and method attributes.
        SyntaxBoxControl1.AutoListAdd("<font>", "<font size="""" color=""""></font>", "Defines the font face, size, and color of text", 3)
        SyntaxBoxControl1.AutoListAdd("<form>", "<form action="""" method=""""></form>", "Defines a form", 3)
        SyntaxBoxControl1.AutoListAdd("<frame>", "<frame></frame>", "Defines a sub window (a frame)", 3)
        SyntaxBoxControl1.AutoListAdd("<frameset>", "<frameset cols = """"></frameset>", "Defines a set of frames", 3)

        ' The six heading levels differ only in the digit of their label, snippet and description.
        SyntaxBoxControl1.AutoListAdd("<h1>", "<h1></h1>", "Defines header 1", 3)
        SyntaxBoxControl1.AutoListAdd("<h2>", "<h2></h2>", "Defines header 2", 3)
        SyntaxBoxControl1.AutoListAdd("<h3>", "<h3></h3>", "Defines header 3", 3)
        SyntaxBoxControl1.AutoListAdd("<h4>", "<h4></h4>", "Defines header 4", 3)
        SyntaxBoxControl1.AutoListAdd("<h5>", "<h5></h5>", "Defines header 5", 3)
        SyntaxBoxControl1.AutoListAdd("<h6>", "<h6></h6>", "Defines header 6", 3)

        SyntaxBoxControl1.AutoListAdd("<head>", "<head></head>", "Defines information about the document", 3)
        ' hr, input and param get a single self-closing snippet instead of an opening and closing
        ' pair.
        SyntaxBoxControl1.AutoListAdd("<hr/>", "<hr/>", "Defines a horizontal rule(tag has no end tag)", 3)
        SyntaxBoxControl1.AutoListAdd("<html>", "<html></html>", "Defines an html document", 3)
        SyntaxBoxControl1.AutoListAdd("<i>", "<i></i>", "Defines italic text", 3)
        SyntaxBoxControl1.AutoListAdd("<iframe>", "<iframe></iframe>", "Defines an inline sub window (frame)", 3)
        SyntaxBoxControl1.AutoListAdd("<img>", "<img src="""" alt=""""/>", "Defines an image", 3)
        SyntaxBoxControl1.AutoListAdd("<input>", "<input type=""""/>", "Defines an input field", 3)
        SyntaxBoxControl1.AutoListAdd("<ins>", "<ins></ins>", "Defines inserted text", 3)
        SyntaxBoxControl1.AutoListAdd("<isindex>", "<isindex></isindex>", "", 3)
        SyntaxBoxControl1.AutoListAdd("<kbd>", "<kbd></kbd>", "Defines keyboard text", 3)
        SyntaxBoxControl1.AutoListAdd("<label>", "<label></label>", "Defines a label ", 3)
        SyntaxBoxControl1.AutoListAdd("<legend>", "<legend></legend>", "Defines a title in a fieldset", 3)
        SyntaxBoxControl1.AutoListAdd("<li>", "<li></li>", "Defines a list item", 3)
        SyntaxBoxControl1.AutoListAdd("<link>", "<link></link>", "Defines a resource reference ", 3)
        SyntaxBoxControl1.AutoListAdd("<map>", "<map></map>", "Defines an image map ", 3)
        SyntaxBoxControl1.AutoListAdd("<noframes>", "<noframes></noframes>", "Defines a noframe section", 3)
        SyntaxBoxControl1.AutoListAdd("<noscript>", "<noscript></noscript>", "Defines a noscript section", 3)
        SyntaxBoxControl1.AutoListAdd("<object>", "<object></object>", "Defines an embedded object", 3)
        SyntaxBoxControl1.AutoListAdd("<ol>", "<ol></ol>", "Defines an ordered list", 3)
        SyntaxBoxControl1.AutoListAdd("<optgroup>", "<optgroup></optgroup>", "Defines an option group", 3)
        SyntaxBoxControl1.AutoListAdd("<option>", "<option></option>", "Defines an option in a drop-down list", 3)
        SyntaxBoxControl1.AutoListAdd("<p>", "<p></p>", "Defines a paragraph", 3)
        SyntaxBoxControl1.AutoListAdd("<param>", "<param name="""" />", "Defines a parameter for an object", 3)
        SyntaxBoxControl1.AutoListAdd("<pre>", "<pre></pre>", "Defines preformatted text", 3)
        SyntaxBoxControl1.AutoListAdd("<q>", "<q></q>", "Defines a short quotation", 3)
        SyntaxBoxControl1.AutoListAdd("<s>", "<s></s>", "Defines strikethrough text", 3)
        SyntaxBoxControl1.AutoListAdd("<samp>", "<samp></samp>", "Defines sample computer code", 3)
        SyntaxBoxControl1.AutoListAdd("<script>", "<script></script>", "Defines a script", 3)
        SyntaxBoxControl1.AutoListAdd("<select>", "<select></select>", "Defines a selectable list", 3)
        SyntaxBoxControl1.AutoListAdd("<small>", "<small></small>", "Defines small text", 3)
        SyntaxBoxControl1.AutoListAdd("<span>", "<span></span>", "Defines a section in a document", 3)
        SyntaxBoxControl1.AutoListAdd("<strike>", "<strike></strike>", "Defines strikethrough text", 3)
        SyntaxBoxControl1.AutoListAdd("<strong>", "<strong></strong>", "Defines strong text", 3)
        SyntaxBoxControl1.AutoListAdd("<style>", "<style></style>", "Defines a style definition", 3)
        SyntaxBoxControl1.AutoListAdd("<sub>", "<sub></sub>", "Defines subscripted text", 3)
        SyntaxBoxControl1.AutoListAdd("<sup>", "<sup></sup>", "Defines superscripted text", 3)
        SyntaxBoxControl1.AutoListAdd("<table>", "<table></table>", "Defines a table", 3)
        SyntaxBoxControl1.AutoListAdd("<tbody>", "<tbody></tbody>", "Defines a table body", 3)
        SyntaxBoxControl1.AutoListAdd("<td>", "<td></td>", "Defines a table body", 3)
        ' This label has a trailing space, so it is not the same string as the "<td>" label just
        ' above; this entry's snippet carries rowspan and colspan attributes.
        SyntaxBoxControl1.AutoListAdd("<td >", "<td rowspan="""" colspan="""">", "Defines a table cell", 3)
        SyntaxBoxControl1.AutoListAdd("<textarea>", "<textarea></textarea>", "Defines a text area", 3)
        SyntaxBoxControl1.AutoListAdd("<tfoot>", "<tfoot></tfoot>", "Defines a table footer", 3)
        SyntaxBoxControl1.AutoListAdd("<th>", "<th></th>", "Defines a table header", 3)
        SyntaxBoxControl1.AutoListAdd("<th>", "<th rowspan="""" colspan="""">", "Defines a table header", 3)
        SyntaxBoxControl1.AutoListAdd("<thead>", "<thead></thead>", "Defines a table header", 3)
        SyntaxBoxControl1.AutoListAdd("<title>", "<title></title>", "Defines the document title", 3)
        SyntaxBoxControl1.AutoListAdd("<tr>", "<tr></tr>", "Defines a table row", 3)
        SyntaxBoxControl1.AutoListAdd("<tt>", "<tt></tt>", "Defines teletype text", 3)
        SyntaxBoxControl1.AutoListAdd("<u>", "<u></u>", "Defines underlined text", 3)
        SyntaxBoxControl1.AutoListAdd("<ul>", "<ul></ul>", "Defines an unordered list", 3)
        SyntaxBoxControl1.AutoListAdd("<var>", "<var></var>", "Defines a variable", 3)

        ' Ends the tag batch so the list can be placed and shown.
        SyntaxBoxControl1.AutoListEndLoad()
        ' The popup is anchored at the caret, as in every other function here.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the tag list last, once it is filled and positioned.
        SyntaxBoxControl1.AutoListVisible = True

    End Function
    ''' <summary>
    ''' Offers the Math object's functions and constants; its entries are identical, one for one, to
    ''' those of JavaScriptMathTip, so a change made to one list does not carry over to the other.
    ''' It returns Nothing like the other popup functions.
    ''' </summary>
    Function JScriptMathTip()
        ' Failing steps are skipped and the popup is still shown with whatever entries loaded.
        On Error Resume Next
        ' Stores the caret position in cp before rebuilding the list.
        cp = SyntaxBoxControl1.Caret.Position

        ' Uses ImageListVB so functions and constants get the same images as VBScript methods and
        ' properties.
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        ' Empties the list before the Math entries are added.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()

        ' Function snippets end with an open parenthesis, so picking abs leaves ".abs(" with the
        ' argument and closing parenthesis still to type.
        SyntaxBoxControl1.AutoListAdd("abs", ".abs(", "Returns the absolute value of a number", 1)
        SyntaxBoxControl1.AutoListAdd("acos", ".acos(", "Returns the arccosine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("asin", ".asin(", "Returns the arcsine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("atan", ".atan(", " Returns the arctangent of a number", 1)
        SyntaxBoxControl1.AutoListAdd("atan2", ".atan2(", "Returns the angle (in radians) from the X axis to a point (y,x)", 1)
        SyntaxBoxControl1.AutoListAdd("ceil", ".ceil(", "Returns the smallest integer greater than or equal to its numeric argument", 1)
        SyntaxBoxControl1.AutoListAdd("cos", ".cos(", "Returns the cosine of a number", 1)
        ' Constants such as E, PI and SQRT2 use image index 2 and insert no parenthesis, since
        ' they are properties rather than calls.
        SyntaxBoxControl1.AutoListAdd("E", ".E", "Returns Euler's constant, the base of natural logarithms. The E property is approximately equal to 2.718", 2)
        SyntaxBoxControl1.AutoListAdd("exp", ".exp(", "Returns e (the base of natural logarithms) raised to a power ", 1)
        SyntaxBoxControl1.AutoListAdd("floor", ".floor(", "Returns the greatest integer less than or equal to its numeric argument ", 1)
        SyntaxBoxControl1.AutoListAdd("log", ".log(", "Returns the natural logarithm of a number", 1)
        SyntaxBoxControl1.AutoListAdd("LN10", ".LN10", "Returns the natural logarithm of 10", 2)
        SyntaxBoxControl1.AutoListAdd("LN2", ".LN2", "Returns the natural logarithm of 2", 2)
        SyntaxBoxControl1.AutoListAdd("LOG10E", ".LOG10E", "Returns the base-10 logarithm of e, Euler's constant", 2)
        SyntaxBoxControl1.AutoListAdd("LOG2E", ".LOG2E", "Returns the base-2 logarithm of e, Euler's constant", 2)
        SyntaxBoxControl1.AutoListAdd("max", ".max(", "Returns the greater of zero or more supplied numeric expressions", 1)
        SyntaxBoxControl1.AutoListAdd("min", ".min(", "Returns the lesser of zero or more supplied numeric expressions", 1)
        SyntaxBoxControl1.AutoListAdd("PI", ".PI", "Returns the ratio of the circumference of a circle to its diameter, approximately 3.141592653589793.", 2)
        SyntaxBoxControl1.AutoListAdd("pow", ".pow(", "Returns the value of a base expression taken to a specified power", 1)
        ' random takes no arguments, so its snippet is complete with both parentheses.
        SyntaxBoxControl1.AutoListAdd("random", ".random()", "Returns a pseudorandom number between 0 and 1", 1)
        SyntaxBoxControl1.AutoListAdd("round", ".round(", "Returns a supplied numeric expression rounded to the nearest integer", 1)
        SyntaxBoxControl1.AutoListAdd("sin", ".sin(", "Returns the sine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt(", "Returns the square root of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("SQRT1_2", ".SQRT1_2", "Returns he square root of 0.5, or one divided by the square root of 2", 2)
        SyntaxBoxControl1.AutoListAdd("SQRT2", ".SQRT2", "Returns the square root of 2", 2)
        SyntaxBoxControl1.AutoListAdd("tan", ".tan(", "Returns the tangent of a number ", 1)

        ' Closes the batch; positioning and showing follow.
        SyntaxBoxControl1.AutoListEndLoad()
        ' Anchors the Math popup at the caret's line and column.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the filled list.
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the same Math function and constant entries as JScriptMathTip, with the same image
    ''' indexes and the same clear, load, place and show order.
    ''' </summary>
    Function JavaScriptMathTip()
        ' Errors in any step are skipped, so the popup still opens.
        On Error Resume Next
        ' Saves the caret position into cp.
        cp = SyntaxBoxControl1.Caret.Position

        ' ImageListVB again; index 1 marks the functions and index 2 the constants below.
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        ' Removes the entries of the previous popup.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()

        ' As in JScriptMathTip, function snippets end with an open parenthesis for the arguments
        ' to follow.
        SyntaxBoxControl1.AutoListAdd("abs", ".abs(", "Returns the absolute value of a number", 1)
        SyntaxBoxControl1.AutoListAdd("acos", ".acos(", "Returns the arccosine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("asin", ".asin(", "Returns the arcsine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("atan", ".atan(", " Returns the arctangent of a number", 1)
        SyntaxBoxControl1.AutoListAdd("atan2", ".atan2(", "Returns the angle (in radians) from the X axis to a point (y,x)", 1)
        SyntaxBoxControl1.AutoListAdd("ceil", ".ceil(", "Returns the smallest integer greater than or equal to its numeric argument", 1)
        SyntaxBoxControl1.AutoListAdd("cos", ".cos(", "Returns the cosine of a number", 1)
        SyntaxBoxControl1.AutoListAdd("E", ".E", "Returns Euler's constant, the base of natural logarithms. The E property is approximately equal to 2.718", 2)
        SyntaxBoxControl1.AutoListAdd("exp", ".exp(", "Returns e (the base of natural logarithms) raised to a power ", 1)
        SyntaxBoxControl1.AutoListAdd("floor", ".floor(", "Returns the greatest integer less than or equal to its numeric argument ", 1)
        SyntaxBoxControl1.AutoListAdd("log", ".log(", "Returns the natural logarithm of a number", 1)
        SyntaxBoxControl1.AutoListAdd("LN10", ".LN10", "Returns the natural logarithm of 10", 2)
        SyntaxBoxControl1.AutoListAdd("LN2", ".LN2", "Returns the natural logarithm of 2", 2)
        SyntaxBoxControl1.AutoListAdd("LOG10E", ".LOG10E", "Returns the base-10 logarithm of e, Euler's constant", 2)
        SyntaxBoxControl1.AutoListAdd("LOG2E", ".LOG2E", "Returns the base-2 logarithm of e, Euler's constant", 2)
        SyntaxBoxControl1.AutoListAdd("max", ".max(", "Returns the greater of zero or more supplied numeric expressions", 1)
        SyntaxBoxControl1.AutoListAdd("min", ".min(", "Returns the lesser of zero or more supplied numeric expressions", 1)
        SyntaxBoxControl1.AutoListAdd("PI", ".PI", "Returns the ratio of the circumference of a circle to its diameter, approximately 3.141592653589793.", 2)
        SyntaxBoxControl1.AutoListAdd("pow", ".pow(", "Returns the value of a base expression taken to a specified power", 1)
        SyntaxBoxControl1.AutoListAdd("random", ".random()", "Returns a pseudorandom number between 0 and 1", 1)
        SyntaxBoxControl1.AutoListAdd("round", ".round(", "Returns a supplied numeric expression rounded to the nearest integer", 1)
        SyntaxBoxControl1.AutoListAdd("sin", ".sin(", "Returns the sine of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("sqrt", ".sqrt(", "Returns the square root of a number ", 1)
        SyntaxBoxControl1.AutoListAdd("SQRT1_2", ".SQRT1_2", "Returns he square root of 0.5, or one divided by the square root of 2", 2)
        SyntaxBoxControl1.AutoListAdd("SQRT2", ".SQRT2", "Returns the square root of 2", 2)
        SyntaxBoxControl1.AutoListAdd("tan", ".tan(", "Returns the tangent of a number ", 1)

        ' Ends the batch started by AutoListBeginLoad.
        SyntaxBoxControl1.AutoListEndLoad()
        ' Places the popup at the caret.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Makes the Math list visible.
        SyntaxBoxControl1.AutoListVisible = True


    End Function

    ''' <summary>
    ''' Offers the History object's properties and methods using ImageListVB, clearing, loading,
    ''' placing and showing the list in the same order as the other functions, and returning
    ''' Nothing.
    ''' </summary>
    Function JavaScriptHistoryTip()
        ' Errors are skipped step by step, as in the other popup functions.
        On Error Resume Next
        ' Records the caret position in cp.
        cp = SyntaxBoxControl1.Caret.Position

        ' ImageListVB: properties below use index 2, methods index 1.
        SyntaxBoxControl1.AutoListIcons = ImageListVB
        ' Clears the previous popup's entries before the History list is added.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()

        ' The four properties come first, each inserted without parentheses.
        SyntaxBoxControl1.AutoListAdd("current", ".current", "Contains the complete URL of the current History entry.", 2)
        SyntaxBoxControl1.AutoListAdd("length", ".length", "Contains the number of elements in the History list. ", 2)
        SyntaxBoxControl1.AutoListAdd("next", ".next", "Contains the complete URL of the next element in the History list, and is the equivalent of the URL the user would go to if they selected Forward in the Go menu. ", 2)
        SyntaxBoxControl1.AutoListAdd("previous", ".previous", " Contains the complete URL of the previous element in the History list, and is the equivalent of the URL the user would go to if they selected Back in the Go menu.", 2)
        ' back and forward take no arguments, so their snippets carry complete empty parentheses.
        SyntaxBoxControl1.AutoListAdd("back", ".back()", "Loads the previous URL in the History list, and is equivalent to the browser's Back button and to history.go(-1)", 1)
        SyntaxBoxControl1.AutoListAdd("forward", ".forward()", "Loads the next URL in the History list, and is equivalent to the browser's Forward button and to history.go(1).", 1)
        ' go appears twice, once with a delta placeholder and once with a location placeholder,
        ' and the two labels keep the entries apart in the list.
        SyntaxBoxControl1.AutoListAdd("go(delta)", ".go(delta)", "Loads a specified URL from the History list.", 1)
        SyntaxBoxControl1.AutoListAdd("go(location)", ".go(location)", "Loads a specified URL from the History list.", 1)

        ' Closes the History batch.
        SyntaxBoxControl1.AutoListEndLoad()
        ' Anchors the History popup at the caret.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the list once it is loaded and placed.
        SyntaxBoxControl1.AutoListVisible = True

    End Function

End Class
