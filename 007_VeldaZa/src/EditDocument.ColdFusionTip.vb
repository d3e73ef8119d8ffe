Option Compare Text

Partial Public Class EditDocument
Inherits System.Windows.Forms.Form
#Region " Variables "




#End Region

#Region " Syntax Tips "
    ''' <summary>
    ''' Looks for a ColdFusion tag name anywhere in the editor's current selection. On the first
    ''' match it fills the control's info tip with that tag's syntax and description, then shows the
    ''' tip at the caret. The branches are tested top to bottom and only the first matching one
    ''' runs, so a selection holding several tag names gets the earliest branch's tip. For example,
    ''' selecting "cfset x = 1" followed by "cfif x" shows the cfif tip, because the cfif branch
    ''' comes before cfset. When no pattern matches, no property of the control is touched.
    ''' </summary>
    Public Function ColdFusionTip()
        ' Like with a pattern of the form "*name*" tests for the name anywhere in the text, with
        ' any characters before or after it. The file sets Option Compare Text, so the comparison
        ' ignores case: "CFABORT showerror" matches just as "cfabort" does. The selection text is
        ' read again in every ElseIf condition, so a selection that matches nothing is checked
        ' against all 76 patterns in turn.
        If SyntaxBoxControl1.Selection.Text.ToString Like "*cfabort*" Then
            ' The tip string uses HTML-style bold and line-break tags for layout, and the lt and
            ' gt entities to show the tag's own angle brackets as text rather than as markup. Each
            ' doubled quote inside the VB literal yields one quote character, so the tip reads
            ' showerror="error_message".
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfabort showerror=""error_message""&gt;</b><br>stops processing of a page at the tag location.<br>coldfusion returns everything that was processed before the cfabort tag. <br>the cfabort tag is often used with conditional logic to stop processing a page when a condition occurs."
            ' Every matching branch switches the tip on, and nothing in this method switches it
            ' off. A later selection that matches no pattern therefore leaves an already visible
            ' tip showing with its old text.
            SyntaxBoxControl1.InfoTipVisible = True
            ' A count of one gives the tip a single entry, the text set above; every branch uses
            ' this same value.
            SyntaxBoxControl1.InfoTipCount = 1
            ' Every branch takes the same entry of ImageListAuto, so all tags share one icon.
            ' Indexing the ImageList this way throws ArgumentOutOfRangeException if it holds fewer
            ' than seven images.
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            ' The tip is anchored at the caret's column (X) and line (Y) as they stand when this
            ' runs, not at the start of the matched tag name. A fresh TextPoint is built from the
            ' two coordinates.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfapplet*" Then
            ' Reached when the selection contains "cfapplet" but not "cfabort", for example
            ' "CFApplet appletsource = "clock"". The syntax lists each attribute on its own line,
            ' ending with the placeholders param_1, param_2 and param_n for applet parameters. The
            ' description bolds the cfform and cfapplet names.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfapplet appletsource = ""applet_name""<br>name=""form_variable_name"" <br>height=""pixels"" <br>width=""pixels"" <br>vspace=""pixels"" <br>hspace=""pixels"" <br>align=""alignment"" <br>notsupported=""text"" <br>param_1=""value"" <br>param_2=""value"" <br>param_n=""value""&gt;</b><br>used in a <b>cfform</b> tag, <b>cfapplet</b> lets you reference custom java applets that you have registered using the coldfusion administrator."
            ' The visible flag, count, image and position assignments are copied into each branch
            ' rather than shared. Changing the icon or the anchoring therefore means editing every
            ' branch alike.
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfapplication*" Then
            ' "cfapplication" does not contain "cfapplet", so the order of these two branches
            ' makes no difference to either tag. Here each attribute line gets its own bold pair.
            ' The hash-delimited createtimespan calls are plain text inside the literal, not
            ' anything VB evaluates.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfapplication name=""name""</b> <br><b>clientmanagement =""yes/no""</b> <br><b>sessiontimeout =#createtimespan(days, hours, minutes, seconds)#</b> <br><b>applicationtimeout =#createtimespan(days, hours, minutes, seconds)#&gt;</b><br>defines scoping for a coldfusion application, enables or disables storing client variables, <br>and specifies a client variable storage mechanism. by default, client variables are disabled. <br>also, enables session variables and sets timeouts for session and application variables. session and application variables are stored in memory."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfassociate*" Then
            ' Matches any selection containing "cfassociate", for example "cfassociate basetag =
            ' "cf_menu"". The tip shows only the two attributes basetag and datacollection, plus a
            ' one-sentence note that limits the tag to custom tags.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfassociate basetag = ""base_tag_name"" <br>datacollection = ""collection_name""&gt;</b><br>allows subtag data to be saved with the base tag. applies only to custom tags."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfauthenticate*" Then
            ' Choice attributes are written as two quoted values joined by "or". Once the doubled
            ' quotes collapse, the tip shows setcookie = "yes" or "no", and authtype offers
            ' "basic" or "x509". The description ends by pointing to isauthenticated and
            ' authenticatedcontext.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfauthenticate securitycontext = ""security_context"" <br>username = ""user_id"" <br>password = ""password"" <br>setcookie = ""yes"" or ""no"" <br>throwonfailure = ""yes"" or ""no""<br>authtype = ""basic"" or ""x509""  &gt;</b><br>authenticates a user, setting a security context for the application. <br>for more information, see the descriptions of isauthenticated and authenticatedcontext."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfbreak*" Then
            ' The shortest entry. The tag takes no attributes, and no line break follows the
            ' closing bold tag, so the description sits on the same line as the syntax.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfbreak&gt;</b>  breaks out of a cfml looping construct"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfcache*" Then
            ' The action choices run onto a second line because a line-break tag sits inside the
            ' list of quoted values. The timeout example shows a dateadd call between hash signs,
            ' which stays literal text in this string. The two-line description follows the ten
            ' attributes.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfcache action = ""cache"" or ""flush"" or<br> ""clientcache"" or ""optimal"" <br>username = ""username"" <br>password = ""password"" <br>protocol = ""protocol_name"" <br>timeout = ""#dateadd(datepart, number, date)#"" <br>directory = ""directory_name_for_map_file"" <br>cachedirectory = ""directory_name_for_cached_pages""<br>expireurl = ""wildcarded_url_reference""<br>port = ""port_number""&gt;</b><br>speeds up page rendering when dynamic content does not have to be retrieved each time a user accesses the page. <br>to accomplish this, cfcache creates temporary files that contain the static html returned from a coldfusion page."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfcol*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfcollection*") Then
            ' Catches any selection containing the five letters "cfcol" but not "cfcollection", such as
            ' "cfcol header = "Name" width = "20"". The whole syntax, with its four attributes, is on one line,
            ' and the description notes that the tag is used only inside cftable.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfcol header = ""column_header_text"" width = ""number"" align = ""position"" text = ""text""&gt;</b> <br>defines table column header, width, alignment, and text. used only inside a cftable."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfcollection*" Then
            ' The action values are split over two lines. The language choice ends with "etc..."
            ' inside the bold syntax block, so the tip leaves the list of languages open-ended.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfcollection action = ""create"" or ""repair"" or <br>""delete"" or ""optimize"" or ""map"" <br>collection = ""collection_name"" <br> path = ""path_of_verity_directory"" <br>language = ""english"" or ""german"" or ""french"" etc...&gt;</b> <br>allows you to create and administer verity collections."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfcontent*" Then
            ' Any selection containing "cfcontent" lands here, e.g. "cfcontent type =
            ' "text/plain"". Four attributes are listed, among them file and deletefile. The
            ' description is split over two lines, the second covering the optional file returned
            ' with the page.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfcontent type = ""file_type"" <br>deletefile = ""yes/no"" <br>file = ""filename"" <br>reset = ""yes"" or ""no""&gt;</b> <br>defines the mime type returned by the current page. <br>optionally, lets you specify the name of a file to be returned with the page."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfcookie*" Then
            ' The doubled quotes around .domain collapse to one pair each, so the last attribute
            ' reads domain=".domain" with the leading dot kept. There are six attributes in all,
            ' each on its own line.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfcookie name = ""cookie_name"" <br>value = ""text"" <br>expires = ""period"" <br>secure = ""yes/no"" <br>path = ""urls"" <br>domain="".domain""&gt;</b> <br>defines cookie variables, including expiration and security options. "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfdirectory*" Then
            ' Seven attributes, one per line, from action down to newdirectory. The description
            ' follows after two spaces and a line break.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfdirectory action = ""directory action"" <br>directory = ""directory name"" <br>name = ""query name"" <br>filter = ""list filter"" <br>mode = ""permission"" <br>sort = ""sort specification"" <br>newdirectory=""new directory name""&gt;</b>  <br>performs typical directory-handling tasks from within your cold fusion application"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfdump*" Then
            ' The var value is shown as a hash-wrapped variable name without surrounding quotes,
            ' unlike most attribute placeholders in this chain. The description bolds both cfdump
            ' and cfwddx.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfdump var = #variable_name#&gt;</b> <br>outputs variables for debugging purposes. using <b>cfdump</b>, you can display the contents of simple variables, queries, arrays, structures, and wddx variables created with <b>cfwddx</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cferror*" Then
            ' Three attributes: type, template and mailto. A line break separates the two
            ' description sentences.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cferror type = ""err_type"" <br>template = ""path"" <br>mailto = ""email_address""&gt;</b> <br>enables the display of customized html pages when errors occur. <br>this lets you maintain a consistent look and feel within your application, even when errors occur."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfexecute*" Then
            ' Unlike the single-tag entries, this syntax shows both the opening tag with its four
            ' attributes and the closing tag. A " ... " line stands for the body, and all of it
            ' sits inside one bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfexecute name = ""applicationname"" <br>arguments = ""commandline arguments""<br>outputfile = ""output file name""<br>timeout = ""timeout interval in seconds""&gt;<br> ... <br>&lt;/cfexecute&gt;</b> <br>enables coldfusion developers to execute a process on a server computer."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfexit*" Then
            ' After "used to:" the description puts each of the three behaviours on its own line,
            ' so this tip runs three lines beyond its one-line syntax.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfexit method = ""method""&gt;</b> <br>used to: <br>aborts processing of currently executing cfml custom tag.<br>exit the template within the currently executing cfml custom tag.<br>reexecute a section of code within the currently executing cfml custom tag."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cffile*" Then
            ' The only entry with a horizontal-rule tag. The rule and a blank line from two
            ' consecutive line breaks separate the short description from a bold list of the nine
            ' action values, from upload through append.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cffile action = ""action""&gt;</b> <br>handles all interactions with files. <br>the attributes you use with cffile depend on the value of the action attribute.<br><br><hr>the following sections describe how to use the different actions available with the cffile tag: <br><b>cffile action = ""upload""<br>cffile action = ""move""<br>cffile action = ""rename""<br>cffile action = ""copy""<br>cffile action = ""delete""<br>cffile action = ""read""<br>cffile action = ""readbinary""<br>cffile action = ""write""<br>cffile action = ""append""</b> "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfflus*" Then
            ' The pattern is the six letters "cfflus", so any selection containing them, such as
            ' "cfflush interval = 1024", lands here. The interval placeholder is unquoted and
            ' described as a byte count.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfflush<br> interval = integer number of bytes&gt;</b> <br>flushes currently available data to the client."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfform*" Then
            ' The closing tag appears after the bold block ends, so it is shown in normal weight.
            ' The description includes a bold "note:" label followed by three lines about the
            ' applet download.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfform name = ""name"" <br>action = ""form_action"" <br>enablecab = ""yes/no"" <br>onsubmit = ""javascript"" <br>target = ""window_name""&gt;</b>...&lt;/cfform&gt; <br>builds a form with cfml custom control tags that provide more functionality than standard html form input elements.<br><b>note:</b>the cfform tag requires the client to download a java applet. <br>downloading an applet takes time, so using cfform may be slightly slower than using a simple html form. <br>for cfform to work properly, browsers must be java-enabled."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfftp*" Then
            ' Ten attributes, from action through stoponerror, with timeout given in seconds. The
            ' description is a single short phrase.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfftp action = ""action"" <br>username = ""name"" <br>password = ""password"" <br>server = ""server"" <br>timeout = ""timeout in seconds"" <br>port = ""port"" <br>connection = ""name"" <br>agentname = ""name"" <br>retrycount = ""number"" <br>stoponerror = ""yes/no""&gt;</b>  <br>permits ftp file operations"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfgraphdata*" Then
            ' Five attribute lines, including url and color. The description bolds the words
            ' "cfgraph tag" together.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfgraphdata item = ""data item"" <br>value = data value <br>item = ""label string"" <br>color = ""web color"" <br>url = ""url string""&gt;</b>  <br>specifies a data point to be displayed by a <b>cfgraph tag</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfgrid*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridcolumn*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridrow*" OrElse SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridupdate*") Then
            ' The longest syntax in the chain, with forty-six attributes mostly one per line, so
            ' this string carries the most line breaks of any tip. It also shows the closing
            ' cfgrid tag after a "..." body line.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfgrid name = ""name"" <br>height = ""integer"" <br>width = ""integer""  <br>vspace = ""integer"" <br>hspace = ""integer"" <br>align = ""value"" <br>query = ""query_name"" <br>insert = ""yes/no"" <br>delete = ""yes/no"" <br>sort = ""yes/no"" <br>font = ""column_font"" <br>fontsize = ""size"" <br>italic = ""yes/no"" <br>bold = ""yes/no"" <br>href = ""url"" <br>hrefkey = ""column_name"" <br>target = ""url_target"" <br>appendkey = ""yes/no"" <br>highlighthref = ""yes/no"" <br>onerror = ""text"" <br>griddataalign = ""position"" <br>gridlines = ""yes/no"" <br>rowheight = ""pixels"" <br>rowheaders = ""yes/no"" <br>rowheaderalign = ""position"" <br>rowheaderfont = ""font_name"" <br>rowheaderfontsize = ""size""  <br>rowheaderitalic = ""yes/no"" <br>rowheaderbold = ""yes/no"" <br>rowheaderwidth = ""col_width"" <br>colheaders = ""yes/no"" <br>colheaderalign = ""position"" <br>colheaderfont = ""font_name"" <br>colheaderfontsize = ""size"" <br>colheaderitalic = ""yes/no"" <br>colheaderbold =""yes/no"" bgcolor = ""color"" <br>selectcolor = ""color"" <br>selectmode = ""mode""   <br>maxrows = ""number"" <br>notsupported = ""text"" <br>picturebar = ""yes/no"" <br>insertbutton = ""text"" <br>deletebutton = ""text"" <br>sortascendingbutton = ""text"" <br>sortdescendingbutton = ""text""&gt;<br>...<br>&lt;/cfgrid&gt;</b>  <br>used in <b>cfform</b> to create a grid control for tabular data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridcolumn*" Then
            ' Twenty attributes, from name to numberformat, split between column settings and
            ' header settings such as headerfont and headeralign. The description bolds both
            ' cfform and cfgrid.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfgridcolumn name = ""column_name"" <br>header = ""header"" <br>width = ""column_width"" <br>font = ""column_font"" <br>fontsize = ""size"" <br>italic = ""yes/no"" <br>bold = ""yes/no"" <br>href = ""url"" <br>hrefkey = ""column_name"" <br>target = ""url_target"" <br>select = ""yes/no"" <br>display = ""yes/no"" <br>type = ""type"" <br>headerfont = ""font_name"" <br>headerfontsize = ""size"" <br>headeritalic = ""yes/no"" <br>headerbold = ""yes/no"" <br>dataalign = ""position"" <br>headeralign = ""position"" <br>numberformat = ""format""&gt;</b> <br>used in <b>cfform</b> to define the columns used in a <b>cfgrid</b>"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridrow*" Then
            ' A single attribute, data, whose placeholder is a comma-separated list of column
            ' values ending in "...".
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfgridrow data = ""col1, col2, ...""&gt;</b> <br>used with <b>cfgrid</b> to define a grid row"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfgridupdate*" Then
            ' Eight attributes name the grid, the data source and the target table, plus keyonly.
            ' The description follows the closing bold tag directly, with no space.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfgridupdate grid = ""gridname"" <br>datasource = ""data source name"" <br>tablename = ""table name"" <br>username = ""data source username"" <br>password = ""data source password"" <br>tableowner = ""table owner"" <br>tablequalifier = ""qualifier"" <br>keyonly = ""yes/no""&gt;</b><br>peforms updates directly to odbc data source from edited grid data"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfheader*" Then
            ' Any selection containing "cfheader", e.g. "cfheader name = "Expires"", lands here.
            ' Two attributes, name and value, describe one response header.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfheader name = ""header_name"" <br>value = ""header_value""&gt;</b> <br>generates custom http response headers to return to the client."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfhtmlhead*" Then
            ' The description itself contains a head element name, written with the lt and gt
            ' entities. The tip therefore shows the word in angle brackets instead of treating it
            ' as a tag.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfhtmlhead text = ""text""&gt;</b> <br>writes the text specified in the text attribute to the &lt;head&gt; section of a generated html page. <br>the cfhtmlhead tag can be useful for embedding javascript code, or placing other html tags such, as meta, link, title, or base in an html page header."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfhttp*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfhttpparam*") Then
            ' url and method share the first line, and the port placeholder ends in a literal hash
            ' sign. The closing cfhttp tag follows outside the bold block, before the two-line
            ' description.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfhttp url = ""hostname"" method = ""get_or_post"" <br>port = ""port#"" <br>username = ""username"" <br>password = ""password"" <br>name = ""queryname"" <br>columns = ""query_columns"" <br>path = ""path"" <br>file = ""filename"" <br>delimiter = ""character"" <br>textqualifier = ""character"" <br>resolveurl = ""yes/no"" <br>proxyserver = ""hostname""&gt;</b> &lt;/cfhttp&gt;  <br>used to perform get and post to upload files or post a <br>form, cookie, query, or cgi variable directly to a specified server"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfhttpparam*" Then
            ' Four attributes, name, type, value and file, and a description that bolds cfhttp as
            ' the enclosing tag.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfhttpparam name = ""name"" <br>type = ""type"" <br>value = ""transaction type"" <br>file = ""filename""&gt;</b> <br>used with <b>cfhttp</b> to specify parameters necessary for a cfhttp post operation."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfif*" Then
            ' "cfelseif" does not contain the letters "cfif" in a row, so an elseif selection is
            ' not caught by this branch. The expression placeholder is bare, with no attribute
            ' name or quotes.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfif expression&gt;</b> <br>used to create if-then-else constructs"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfelse*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfelseif*") Then
            ' Matches selections such as "cfelse". The syntax and one-line description follow the
            ' cfif entry, with extra spaces before the description's line break.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfelse expression&gt;</b>   <br>used to create if-then-else constructs"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfelseif*" Then
            ' This syntax adds " ... " and the closing cfif tag after the elseif, to show where
            ' the whole construct ends.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfelseif expression&gt  ... &lt;/cfif&gt;</b> <br>used to create if-then-else constructs"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfimpersonate*" Then
            ' The bold block spans the opening tag with its four attributes, a body placeholder
            ' line and the closing tag. The type attribute offers "cf" or "os".
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfimpersonate <br>securitycontext = ""securitycontext"" <br>username = ""name"" <br>password = ""password"" <br>type = ""cf"" or ""os""&gt; <br>...html or cfml code to execute...<br>&lt;/cfimpersonate&gt; </b> <br>lets you impersonate a user defined in a security context that is defined in advanced security. <br>coldfusion server enforces the privileges and restrictions configured for the user with the advanced security rules."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfinclude*" Then
            ' Any selection containing "cfinclude", such as "cfinclude template = "header.cfm"",
            ' ends here. One attribute, template, and a description noting that the tag can be
            ' embedded recursively.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfinclude template = ""template_name""&gt;</b>  <br>embeds references to cold fusion pages in cfml. you can embed cfinclude tags recursively."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfindex*" Then
            ' Fourteen attributes, with title and key sharing a line. They are followed by a
            ' description broken into eight lines that bolds cfindex, cfsearch and cfcollection.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfindex collection = ""collection_name"" <br>action = ""action"" <br>type = ""type"" <br>title = ""title"" key=""id"" <br>body = ""body"" <br>custom1 = ""custom_value"" <br>custom2 = ""custom_value"" <br>urlpath = ""url"" <br>extensions = ""file_extensions"" <br>query = ""query_name"" <br>recurse = ""yes/no"" <br>external = ""yes/no"" <br>language = ""language""&gt;</b>  <br>populates collections with indexed data. <br>the <b>cfindex</b> and <b>cfsearch</b> tags encapsulate the verity indexing and searching utilities. <br>verity collections can be populated from text files in a directory you specify, <br>or from a query generated by a coldfusion query. <br>before you can populate a verity collection, <br>you must create the collection using either the <br><b>cfcollection</b> tag or the coldfusion administrator. <br>use <b>cfsearch</b> to search collections you populate with <b>cfindex</b>. "
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfinput*" Then
            ' "cftextinput" has letters between "cf" and "input", so it does not match this
            ' pattern and is not caught here. Twelve attributes, with onerror and size sharing a
            ' line. The description shows cfform in bold with entity-escaped brackets.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfinput type = ""input_type"" <br>name = ""name"" <br>value = ""initial_value"" <br>required = ""yes/no"" <br>range = ""min_value, max_value"" <br>validate = ""data_type"" <br>onvalidate = ""javascript_function"" <br>message = ""validation_msg"" <br>onerror = ""text"" size=""integer"" <br>maxlength = ""integer"" <br>checked = ""yes/no""&gt;</b> <br>used in <b>&lt;cfform&gt;</b> to create input elements such as radio buttons, checkboxes, and text entry boxes"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfinsert*" Then
            ' Seven attributes, ending with formfields, whose placeholder is a comma-separated
            ' list of form field names.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfinsert datasource = ""ds_name"" <br>username = ""username"" <br>password = ""password"" <br>tablename = ""tbl_name"" <br>tableowner = ""owner"" <br>tablequalifier = ""tbl_qualifier"" <br>formfields = ""formfield1, formfield2, ...""&gt;</b> <br>inserts records in an odbc data source"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfldap*" Then
            ' Fifteen attributes, from server through startrow, for directory queries. The
            ' description is a single phrase after two spaces.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfldap server = ""server_name"" <br>port = ""port_number"" <br>username = ""name"" <br>password = ""password"" <br>action = ""action"" <br>name = ""name"" <br>timeout = ""seconds"" <br>maxrows = ""number"" <br>start = ""distinguished_name"" <br>scope = ""scope"" <br>attributes = ""attribute, attribute"" <br>filter = ""filter"" <br>sort = ""sort_order"" <br>dn = ""distinguised_name"" <br>startrow = ""row_number""&gt;</b>  <br>provides access to ldap directory servers"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cflocation*" Then
            ' "cflocation" and "cflock" share only "cfloc", and neither name contains the other,
            ' so these neighbouring branches cannot catch each other's selections. Two attributes,
            ' url and addtoken.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cflocation url = ""url"" <br>addtoken = ""yes/no""&gt;</b><br>opens a coldfusion page or html file"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cflock*" Then
            ' The example body is a CFML comment written with the lt and gt entities, so its
            ' triple dashes show as text. The description ends by listing the two lock kinds on
            ' separate lines.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cflock timeout = ""timeout in seconds"" <br>scope = ""application"" or ""server"" or ""session"" <br>name = ""lockname"" <br>throwontimeout = ""yes"" or ""no"" <br>type = ""readonly/exclusive""&gt; <br>&lt;!--- cfml to be synchronized ---&gt;<br>&lt;cflock&gt; </b>  <br>provides two types of locks to ensure the integrity of shared data: <br>exclusive lock <br>read-only lock"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cflog*" Then
            ' Eight attributes. Four of them, thread, date, time and application, take a yes-or-no
            ' value according to their placeholders.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cflog text = ""text"" <br>log = ""log type"" <br>file = ""filename"" <br>type = ""message type"" <br>thread = ""thread id yes or no"" <br>date = ""date yes or no"" <br>time = ""time yes or no"" <br>application = ""application name yes or no""&gt;</b><br>writes a message to a log file."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfloop*" Then
            ' Only the index form of the loop is shown, with from, to and step. It is followed by
            ' a body line and the closing cfloop tag, which sit outside the bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfloop index = ""parameter_name"" <br>from = ""beginning_value"" <br>to = ""ending_value"" <br>step = ""increment""&gt;</b><br>... html or cfml code ...<br>&lt;/cfloop&gt;<br>repeats a set of instructions based on a set of conditions"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfmail*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfmailparam*") Then
            ' Thirteen attributes, from to through timeout, covering recipients, query-driven
            ' sending and the mail server connection.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfmail to = ""recipient"" <br>from=""sender"" <br>cc=""copy_to"" <br>subject = ""msg_subject"" <br>type = ""msg_type"" <br>query = ""query_name"" <br>maxrows = ""max_msgs"" <br>mimeattach = ""path"" <br>group = ""query_column"" <br>startrow = ""query_row"" <br>server = ""servername"" <br>port = ""port_id"" <br>timeout = ""seconds""&gt;</b>  <br>assembles and posts an email message"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfmailparam*" Then
            ' Shows a single attribute, file, and explains that the tag is nested inside cfmail
            ' and may appear more than once there.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfmailparam <br> file = ""file-name""&gt; <br>can either attach a file or add a header to a message. <br>it is nested within a <b>cfmail</b> tag. you can use more than one <b>cfmailparam</b> tag within a cfmail tag."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfmodule*" Then
            ' The syntax lists template and name, then two generic attribute = value lines and
            ' "..." for any further custom attributes passed to the module.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfmodule template = ""template"" <br>name = ""tag_name"" <br>attribute = ""value"" <br>attribute = ""value"" ...&gt;</b>  <br>used to invoke a custom tag"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfobject*" Then
            ' Five attributes: action, class, name, context and server. Selections such as
            ' "cfobject action = "create"" land here.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfobject action = ""action"" <br>class = ""program_id"" <br>name = ""text"" <br>context = ""context"" <br>server = ""server_name""&gt;</b> <br>creates an object and lets you use its methods and properties"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfparam*" Then
            ' "cfprocparam" and the other names ending in "param" have letters between "cf" and
            ' "param", so they do not match this pattern. Two attributes, name and default.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfparam name = ""param_name"" <br>default = ""value""&gt;</b>  <br>defines a parameter and its initial default value"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfpop*" Then
            ' Eleven attributes, from server through startrow, including attachmentpath and
            ' messagenumber.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfpop server = ""servername"" <br>port = ""port_number"" <br>username = ""username"" <br>password = ""password"" <br>action = ""action"" <br>name = ""queryname"" <br>messagenumber = ""number"" <br>attachmentpath = ""path"" <br>timeout = ""seconds"" <br>maxrows = ""number"" <br>startrow = ""number""&gt;</b>  <br>retrieves messages from a pop mail server"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfprocessingdirective*" Then
            ' The longest pattern in the chain. Its syntax shows the single suppresswhitespace
            ' attribute, a body placeholder and the closing tag, all in bold.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfprocessingdirective <br>suppresswhitespace = ""yes"" or ""no""&gt; <br>... cfml tags here ...<br>&lt;/cfprocessingdirective&gt; </b> <br>suppresses extra white space and other output, produced by cfml within the tag's scope."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfprocparam*" Then
            ' Eight attributes. type offers in, out or inout inside one quoted value, and the
            ' description bolds cfprocparam and cfstoredproc.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfprocparam type = ""in or out or inout"" <br>variable = ""variable name"" <br>dbvarname = ""db variable name"" <br>value = ""parameter value"" <br>cfsqltype = ""parameter datatype"" <br>maxlength = ""length"" <br>scale = ""decimal places"" <br>null = ""yes"" or ""no""&gt; </b> <br>specifies parameter information, including type, name, value, and length. the <b>cfprocparam</b> tag is nested within a <b>cfstoredproc</b> tag."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfprocresult*" Then
            ' resultset is given as the range 1-n. The description bolds cfprocresult, cfoutput
            ' and cftable, and names cfstoredproc in normal weight.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfprocresult name = ""query_name"" <br>resultset = ""1-n""<br>maxrows = ""maxrows""&gt; </b> <br>specifies a result set name that other coldfusion tags, such as <b>cfoutput</b> and <b>cftable</b>, use to access the result set. <br>it also lets you optionally identify which of the stored procedure's result sets to return. the <b>cfprocresult</b> tag is nested within a cfstoredproc tag."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfquery*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfqueryparam*") Then
            ' Seven attributes, with the timeout placeholder reading milliseconds, then a body
            ' line for the SQL and the closing cfquery tag, all inside the bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfquery name = ""query_name"" <br>datasource = ""ds_name"" <br>username = ""username"" <br>password = ""password"" <br>maxrows = ""number"" <br>timeout = ""milliseconds"" <br>debug = ""yes/no""&gt; <br>...sql statements...<br>&lt;/cfquery&gt;</b> <br>passes sql to a database."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfqueryparam*" Then
            ' Eight attributes, ending in list and separator. The three-line description bolds the
            ' tag name twice.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfqueryparam value = ""parameter value"" <br>cfsqltype = ""parameter type"" <br>maxlength = ""maximum parameter length"" <br>scale = ""number of decimal places"" <br>dbname = ""database name"" <br>null = ""yes"" or ""no"" <br>list = ""yes"" or ""no""<br>separator = ""separator character""&gt;</b> <br>checks the data type of a query parameter. <br>the <b>cfqueryparam</b> tag is nested within a cfquery tag. it is embedded within the query sql statement. <br>if you specify its optional parameters, <b>cfqueryparam</b> also performs data validation."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfregistry*" Then
            ' No attributes are listed, only the bare tag in bold followed by a two-sentence
            ' description.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfregistry&gt;</b> <br>reads, writes, and deletes keys and values in the system registry. the <b>cfregistry</b> tag is supported on all platforms, including linux, solaris, and hp-ux."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfreport*" Then
            ' Four attributes, from report through password, with the closing cfreport tag after
            ' the bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfreport report = ""report_path"" <br>orderby = ""result_order"" <br>username = ""username"" <br>password = ""password""&gt;</b> &lt;/cfreport&gt;  <br>embeds a crystal reports report"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfrethrow*" Then
            ' Here the line break sits inside the bold block, right after the bare tag, and the
            ' description runs across two lines.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfrethrow&gt;<br></b> rethrows the currently active exception. <br>preserves the exception's cfcatch.type and cfcatch.tagcontext information."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfsavecontent*" Then
            ' Shows the variable attribute, a content placeholder and the closing tag in bold. The
            ' description follows on the same line as the closing tag.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfsavecontent variable = ""variable name""&gt;<br> ...content... <br>&lt;/cfsavecontent&gt;</b> saves the generated content inside the tag body in a variable."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfschedule*" Then
            ' Shows two complete usages one after the other in the bold block: an update form with
            ' seventeen attributes, and a short run form with only action and task.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfschedule action = ""update"" <br>task = ""taskname"" <br>operation = ""httprequest"" <br>file = ""filename"" <br>path = ""path_to_file"" <br>startdate = ""date"" <br>starttime = ""time"" <br>url = ""url"" <br>publish = ""yes/no"" <br>enddate = ""date"" <br>endtime = ""time"" <br>interval = ""seconds"" <br>requesttimeout = ""seconds"" <br>username = ""username"" <br>password = ""password"" <br>resolveurl = ""yes/no"" <br>proxyserver = ""hostname""&gt; <br>&lt;cfschedule action = ""run"" <br>task = ""taskname""&gt;</b>  <br>schedules page execution with option to produce static pages"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfscript*" Then
            ' No attributes. The bold block holds the opening tag, a code placeholder line and the
            ' closing tag, and the description follows on the last line.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfscript&gt;<br> ...cfscript code goes here... <br>&lt;/cfscript&gt;</b> encloses a code segment containing cfscript."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfsearch*" Then
            ' Eight attributes, from name through language. The description bolds cfindex as the
            ' tag that builds the searched data.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfsearch name = ""search_name"" <br>collection = ""collection_name"" <br>type = ""criteria"" <br>criteria = ""search_expression"" <br>maxrows = ""number"" <br>startrow = ""row_number"" <br>external = ""yes/no"" <br>language = ""language""&gt;</b>  <br>executes searches against data indexed in verity collections using <b>cfindex</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfselect*" Then
            ' Ten attributes, followed by the closing cfselect tag inside the same bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfselect name = ""name"" <br>required = ""yes/no"" <br>message=""text"" <br>onerror=""text"" <br>size=""integer"" <br>multiple=""yes/no"" <br>query = ""queryname"" <br>selected = ""column_value"" <br>value = ""text"" <br>display = ""text""&gt; &lt;/cfselect&gt;</b>  <br>used in cfform to create a drop-down list box form element"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfservlet*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfservletparam*") Then
            ' The example nests one cfservletparam line, with name and value, between the opening
            ' tag with its five attributes and the closing cfservlet tag.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfservlet code = ""sclass name of servlet"" <br>jrunproxy = ""proxy server""<br>timeout = ""timeout in seconds""<br>writeoutput = ""yes"" or ""no"" <br>debug = ""yes"" or ""no""&gt; <br>&lt;cfservletparam name = ""parameter name"" <br>value = ""value""&gt; <br>...<br>&lt;/cfservlet&gt;</b> <br>executes a java servlet on a jrun engine. <br>this tag is used in conjunction with the <b>cfserletparam</b> tag, which passes data to the servlet."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfservletparam*" Then
            ' Shows two forms of the child tag inside a cfservlet block. One passes a name and
            ' value; the other maps a servlet attribute to a variable with a type of int, double,
            ' bool, date or string.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfservlet<br>...&gt;<br>&lt;cfservletparam name = ""servlet parameter name"" <br>value = ""servlet parameter value""&gt;<br>...<br>&lt;cfservletparam name = ""servlet attribute name"" <br>variable = ""coldfusion variable name"" <br>type = ""int"" or ""double"" or ""bool"" or ""date"" or ""string""&gt;<br>...<br>&lt;/cfservlet&gt;</b> <br>a child of <b>cfservlet</b>. it passes data to the servlet. each <b>cfservletparam</b> tag within the cfservlet block passes a separate piece of data to the servlet."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfset*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cfsetting*") Then
            ' Any selection containing "cfset" but not "cfsetting", such as "cfset total = price * qty",
            ' ends here when no earlier pattern matched. The syntax is an unquoted assignment rather than
            ' named attributes.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfset variable_name = expression&gt;</b> <br>defines a variable"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfsetting*" Then
            ' Shows one attribute, enablecfoutputonly, taking a yes/no value.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfsetting enablecfoutputonly = ""yes/no""&gt;</b> <br>define and control a variety cold fusion settings"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfsilent*" Then
            ' A bare tag with no attributes. The two spaces before the line break are kept in the
            ' string.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfsilent&gt;</b>  <br>suppresses all output that is produced by the cfml within the tag's scope."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfslider*" Then
            ' Twenty-four attributes covering the slider's range, scale and value, plus its label,
            ' image, colours and font settings.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfslider name = ""name"" <br>label = ""text"" <br>refreshlabel = ""yes/no"" <br>img = ""filename"" <br>imgstyle = ""style"" <br>range = ""min_value, max_value"" <br>scale = ""uinteger"" <br>value = ""integer"" <br>onvalidate = ""script_name"" <br>message = ""text""  <br>onerror = ""text"" <br>height = ""integer"" <br>width = ""integer"" <br>vspace = ""integer"" <br>hspace = ""integer"" <br>align = ""alignment"" <br>groovecolor = ""color"" <br>bgcolor = ""color"" <br>textcolor = ""color"" <br>font = ""font_name"" <br>fontsize = ""integer"" <br>italic = ""yes/no"" <br>bold = ""yes/no"" <br>notsupported = ""text""&gt;</b>  <br>used in <b>cfform</b> to create a slider control element."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfstoredproc*" Then
            ' Thirteen attributes, from procedure through returncode, including the connection
            ' options connectstring, provider and providerdsn.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfstoredproc procedure = ""procedure name"" <br>datasource = ""ds_name"" <br>dbtype = ""type"" <br>username = ""username"" <br>password = ""password"" <br>dbserver = ""dbms"" <br>connectstring = ""connection string"" <br>dbname = ""database name"" <br>blockfactor = ""blocksize"" <br>provider = ""comprovider""  <br>providerdsn = ""datasource"" <br>debug = ""yes"" or ""no"" <br>returncode = ""yes"" or ""no""&gt;</b>  <br>executes stored procedures by an odbc or native connection to a server database. <br>it specifies database connection information and identifies the stored procedure."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cftable*" Then
            ' Six lines of attributes. colheaders and htmltable appear as bare words at the start
            ' of their lines, and the closing cftable tag ends the bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cftable query = ""query_name"" <br>maxrows = ""maxrows_table"" <br>colspacing = ""number_of_spaces"" <br>colheaders headerlines = ""number_of_lines"" <br>htmltable border = ""yes_no"" <br>startrow = ""row_number""&gt; &lt;/cftable&gt;</b>  <br>builds a table"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cftextinput*" Then
            ' Twenty-two attributes in the bold block, from name down to notsupported, and a
            ' one-line description.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cftextinput name = ""name"" <br>value = ""text"" <br>required = ""yes/no"" <br>range = ""min_value, max_value"" <br>validate = ""data_type"" <br>onvalidate = ""script_name"" <br>message = ""text"" <br>onerror = ""text"" <br>size = ""integer"" <br>font = ""font_name"" <br>fontsize = ""integer"" <br>italic = ""yes/no"" <br>bold = ""yes/no"" <br>height = ""integer"" <br>width = ""integer"" <br>vspace = ""integer"" <br>hspace = ""integer"" <br>align = ""alignment"" <br>bgcolor = ""color"" <br>textcolor = ""color"" <br>maxlength = ""integer"" <br>notsupported = ""text""&gt;</b>  <br>places a single-line text entry box in a cfform"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfthrow*" Then
            ' The description lists three cfcatch type values, each on its own bold line, that can
            ' catch the thrown exception.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfthrow<br>type = ""exception_type"" <br>message = ""message"" <br>detail = ""detail_description"" <br>errorcode = ""error_code"" <br>extendedinfo = ""additional_information""&gt;</b>  <br>the <b>cfthrow</b> tag raises a developer-specified exception that can be caught <br>with the <b>cfcatch</b> tag having any of the following type specifications: <br><b>cfcatch type = ""custom_type""</b> <br><b>cfcatch type = ""application""</b> <br><b>cfcatch type = ""any""</b>"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cftransaction*" Then
            ' One attribute, isolation. The description joins its two clauses with a semicolon on
            ' one line.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cftransaction isolation = ""odbc_lock""&gt;</b>  <br>groups cfquerys into a single transaction; performs rollback processing"
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cftree*" AndAlso Not (SyntaxBoxControl1.Selection.Text.ToString Like "*cftreeitem*") Then
            ' Twenty-two attributes, including the border and scroll settings, closed by the
            ' cftree end tag in the same bold block.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cftree name = ""name"" <br>required = ""yes/no"" <br>delimiter = ""delimiter"" <br>completepath = ""yes/no"" <br>appendkey = ""yes/no"" <br>highlighthref = ""yes/no"" <br>onvalidate = ""script_name"" <br>message = ""text"" <br>onerror = ""text"" <br>font = ""font"" <br>fontsize = ""size"" <br>italic = ""yes/no"" <br>bold = ""yes/no"" <br>height = ""integer"" <br>width  =""integer"" <br>vspace = ""integer"" <br>hspace = ""integer"" <br>align = ""alignment"" <br>border = ""yes/no"" <br>hscroll = ""yes/no"" <br>vscroll = ""yes/no"" <br>notsupported = ""text""&gt; &lt;/cftree&gt;</b>  <br>used in <b>cfform</b> to create a tree control element."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cftreeitem*" Then
            ' Ten attributes, from value through expand, including the img and imgopen icon files.
            ' The description bolds cfform.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cftreeitem value = ""text"" <br>display = ""text"" <br>parent = ""parent_name"" <br>img = ""filename"" <br>imgopen = ""filename"" <br>href = ""url"" <br>target = ""url_target"" <br>query = ""queryname"" <br>queryasroot = ""yes/no"" <br>expand = ""yes/no""&gt;</b> <br>used with cftree to populate a tree control element in a <b>cfform</b>."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfupdate*" Then
            ' Seven attributes, the same set as the cfinsert entry, ending with formfields.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfupdate datasource = ""ds_name"" <br>username = ""username"" <br>password = ""password"" <br>tablename = ""table_name"" <br>tableowner = ""name"" <br>tablequalifier = ""qualifier"" <br>formfields = ""field_names""&gt;</b>  <br>updates records in an odbc data source."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ElseIf SyntaxBoxControl1.Selection.Text.ToString Like "*cfwddx*" Then
            ' The last branch. No Else follows it, so a selection containing none of the 76
            ' patterns leaves the tip's text, image, position and visibility exactly as an earlier
            ' call left them. Six attributes, from action through validate.
            SyntaxBoxControl1.InfoTipText = "<b>&lt;cfwddx action = ""action"" <br>input = ""inputdata"" <br>output = ""resultvariablename"" <br>toplevelvariable = ""toplevelvariablenameforjavascript"" <br>usetimezoneinfo = ""yes"" or ""no"" <br>validate = ""yes"" or ""no""&gt;</b>  <br>serializes and deserializes cfml data structures to and from wddx packets."
            SyntaxBoxControl1.InfoTipVisible = True
            SyntaxBoxControl1.InfoTipCount = 1
            SyntaxBoxControl1.InfoTipImage = ImageListAuto.Images(6)
            ' The position is built anew on every call, so calling again after the caret moves
            ' re-anchors the tip even while the same tag stays selected.
            SyntaxBoxControl1.InfoTipPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        End If
    End Function
#End Region
End Class
