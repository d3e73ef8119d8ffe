Partial Public Class EditDocument
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Offers the 22 suffixes that can follow the typed prefix "stream"; picking "_select", for
	''' example, completes the name stream_select. Every method here runs the same steps in the same
	''' order: store the caret, set the icons, clear, load the entries between begin and end, place
	''' the list at the caret, then show it. No return value is ever assigned, so callers get
	''' Nothing.
	''' </summary>
	Public Function PHPCodeComplete_stream() As Object
		' With Resume Next, a statement that throws is skipped and the next one runs. A failure
		' part way through can therefore still show a partly loaded list, and no error ever
		' reaches the caller.
		On Error Resume Next
		
		' Stored before the list is touched, so cp reflects the caret as it was when completion
		' was requested.
		cp = SyntaxBoxControl1.Caret.Position
		
		' Set on every call rather than once, so the list has its icons no matter which method
		' runs first.
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		' Clearing is needed because all methods share one auto list. Without it, entries from the
		' previous request, such as the sybase suffixes, would stay mixed in with these.
		SyntaxBoxControl1.AutoListClear()
		' Entries are added between AutoListBeginLoad and AutoListEndLoad, and any new entry must
		' go between those two calls.
		SyntaxBoxControl1.AutoListBeginLoad()

		' Every entry in every method passes the same second argument, 8. New entries should pass
		' the same value so they match the rest.
		SyntaxBoxControl1.AutoListAdd("_context_create", 8)
		SyntaxBoxControl1.AutoListAdd("_context_get_options", 8)
		SyntaxBoxControl1.AutoListAdd("_context_set_option", 8)
		SyntaxBoxControl1.AutoListAdd("_context_set_params", 8)
		SyntaxBoxControl1.AutoListAdd("_copy_to_stream", 8)
		SyntaxBoxControl1.AutoListAdd("_filter_append", 8)
		SyntaxBoxControl1.AutoListAdd("_filter_prepend", 8)
		SyntaxBoxControl1.AutoListAdd("_filter_register", 8)
		SyntaxBoxControl1.AutoListAdd("_get_filters", 8)
		SyntaxBoxControl1.AutoListAdd("_get_line", 8)
		SyntaxBoxControl1.AutoListAdd("_get_meta_data", 8)
		SyntaxBoxControl1.AutoListAdd("_get_transports", 8)
		SyntaxBoxControl1.AutoListAdd("_get_wrappers", 8)
		SyntaxBoxControl1.AutoListAdd("_select", 8)
		SyntaxBoxControl1.AutoListAdd("_set_blocking", 8)
		SyntaxBoxControl1.AutoListAdd("_set_timeout", 8)
		SyntaxBoxControl1.AutoListAdd("_set_write_buffer", 8)
		SyntaxBoxControl1.AutoListAdd("_socket_accept", 8)
		SyntaxBoxControl1.AutoListAdd("_socket_client", 8)
		SyntaxBoxControl1.AutoListAdd("_socket_get_name", 8)
		SyntaxBoxControl1.AutoListAdd("_socket_server", 8)
		SyntaxBoxControl1.AutoListAdd("_wrapper_register", 8)
		' This call must come after the last add; an entry placed after it would fall outside the
		' load bracket.
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		' Shown last, after the list is loaded and placed, so it appears at the caret with its
		' full content.
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Offers one suffix: after "strip", choosing "_tags" gives strip_tags. Even a one-entry list
	''' goes through the full clear, load, place and show sequence.
	''' </summary>
	Public Function PHPCodeComplete_strip() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		' Drops whatever an earlier request loaded, so this single entry is not appended to a
		' longer list.
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_tags", 8)
		' The begin and end calls bracket even a single add, so the load sequence stays the same
		' in every method.
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Two suffixes for "substr": "_count" and "_replace", which give substr_count and
	''' substr_replace.
	''' </summary>
	Public Function PHPCodeComplete_substr() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		' The entries are in alphabetical order, as in the other lists here. New ones should keep
		' to that order so related names stay together.
		SyntaxBoxControl1.AutoListAdd("_count", 8)
		SyntaxBoxControl1.AutoListAdd("_replace", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' The largest list here, with 67 suffixes after "swf" in alphabetical order; "_ortho2", for
	''' example, sits right after "_ortho". Unlike the methods with dot in their names, these
	''' entries begin with an underscore, so they extend the typed function name rather than name a
	''' method.
	''' </summary>
	Public Function PHPCodeComplete_swf() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_actiongeturl", 8)
		SyntaxBoxControl1.AutoListAdd("_actiongotoframe", 8)
		SyntaxBoxControl1.AutoListAdd("_actiongotolabel", 8)
		SyntaxBoxControl1.AutoListAdd("_actionnextframe", 8)
		SyntaxBoxControl1.AutoListAdd("_actionplay", 8)
		SyntaxBoxControl1.AutoListAdd("_actionprevframe", 8)
		SyntaxBoxControl1.AutoListAdd("_actionsettarget", 8)
		SyntaxBoxControl1.AutoListAdd("_actionstop", 8)
		SyntaxBoxControl1.AutoListAdd("_actiontogglequality", 8)
		SyntaxBoxControl1.AutoListAdd("_actionwaitforframe", 8)
		SyntaxBoxControl1.AutoListAdd("_addbuttonrecord", 8)
		SyntaxBoxControl1.AutoListAdd("_addcolor", 8)
		SyntaxBoxControl1.AutoListAdd("_closefile", 8)
		SyntaxBoxControl1.AutoListAdd("_definebitmap", 8)
		SyntaxBoxControl1.AutoListAdd("_definefont", 8)
		SyntaxBoxControl1.AutoListAdd("_defineline", 8)
		SyntaxBoxControl1.AutoListAdd("_definepoly", 8)
		SyntaxBoxControl1.AutoListAdd("_definerect", 8)
		SyntaxBoxControl1.AutoListAdd("_definetext", 8)
		SyntaxBoxControl1.AutoListAdd("_endbutton", 8)
		SyntaxBoxControl1.AutoListAdd("_enddoaction", 8)
		SyntaxBoxControl1.AutoListAdd("_endshape", 8)
		SyntaxBoxControl1.AutoListAdd("_endsymbol", 8)
		SyntaxBoxControl1.AutoListAdd("_fontsize", 8)
		SyntaxBoxControl1.AutoListAdd("_fontslant", 8)
		SyntaxBoxControl1.AutoListAdd("_fonttracking", 8)
		SyntaxBoxControl1.AutoListAdd("_getbitmapinfo", 8)
		SyntaxBoxControl1.AutoListAdd("_getfontinfo", 8)
		SyntaxBoxControl1.AutoListAdd("_getframe", 8)
		SyntaxBoxControl1.AutoListAdd("_labelframe", 8)
		SyntaxBoxControl1.AutoListAdd("_lookat", 8)
		SyntaxBoxControl1.AutoListAdd("_modifyobject", 8)
		SyntaxBoxControl1.AutoListAdd("_mulcolor", 8)
		SyntaxBoxControl1.AutoListAdd("_nextid", 8)
		SyntaxBoxControl1.AutoListAdd("_oncondition", 8)
		SyntaxBoxControl1.AutoListAdd("_openfile", 8)
		SyntaxBoxControl1.AutoListAdd("_ortho", 8)
		SyntaxBoxControl1.AutoListAdd("_ortho2", 8)
		SyntaxBoxControl1.AutoListAdd("_perspective", 8)
		SyntaxBoxControl1.AutoListAdd("_placeobject", 8)
		SyntaxBoxControl1.AutoListAdd("_polarview", 8)
		SyntaxBoxControl1.AutoListAdd("_popmatrix", 8)
		SyntaxBoxControl1.AutoListAdd("_posround", 8)
		SyntaxBoxControl1.AutoListAdd("_pushmatrix", 8)
		SyntaxBoxControl1.AutoListAdd("_removeobject", 8)
		SyntaxBoxControl1.AutoListAdd("_rotate", 8)
		SyntaxBoxControl1.AutoListAdd("_scale", 8)
		SyntaxBoxControl1.AutoListAdd("_setfont", 8)
		SyntaxBoxControl1.AutoListAdd("_setframe", 8)
		SyntaxBoxControl1.AutoListAdd("_shapearc", 8)
		SyntaxBoxControl1.AutoListAdd("_shapecurveto", 8)
		SyntaxBoxControl1.AutoListAdd("_shapecurveto3", 8)
		SyntaxBoxControl1.AutoListAdd("_shapefillbitmapclip", 8)
		SyntaxBoxControl1.AutoListAdd("_shapefillbitmaptile", 8)
		SyntaxBoxControl1.AutoListAdd("_shapefilloff", 8)
		SyntaxBoxControl1.AutoListAdd("_shapefillsolid", 8)
		SyntaxBoxControl1.AutoListAdd("_shapelinesolid", 8)
		SyntaxBoxControl1.AutoListAdd("_shapelineto", 8)
		SyntaxBoxControl1.AutoListAdd("_shapemoveto", 8)
		SyntaxBoxControl1.AutoListAdd("_showframe", 8)
		SyntaxBoxControl1.AutoListAdd("_startbutton", 8)
		SyntaxBoxControl1.AutoListAdd("_startdoaction", 8)
		SyntaxBoxControl1.AutoListAdd("_startshape", 8)
		SyntaxBoxControl1.AutoListAdd("_startsymbol", 8)
		SyntaxBoxControl1.AutoListAdd("_textwidth", 8)
		SyntaxBoxControl1.AutoListAdd("_translate", 8)
		SyntaxBoxControl1.AutoListAdd("_viewport", 8)
		' Closes the 67-entry load. Entries added in this method must go above this line.
		SyntaxBoxControl1.AutoListEndLoad()

		' Placement uses the caret's current coordinates, as in every method, so the list opens
		' where the user is typing.
		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Dot variant: its entries begin with "." and name methods of an object, here the two getters
	''' ".getheight" and ".getwidth".
	''' </summary>
	Public Function PHPCodeComplete_dot_swfbitmap() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".getheight", 8)
		SyntaxBoxControl1.AutoListAdd(".getwidth", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Seven methods after a dot on a button object, from ".addaction" to ".setup". Compare
	''' PHPCodeComplete_swfbutton, which serves the same word followed by an underscore.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfbutton() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".addaction", 8)
		SyntaxBoxControl1.AutoListAdd(".addshape", 8)
		SyntaxBoxControl1.AutoListAdd(".setaction", 8)
		SyntaxBoxControl1.AutoListAdd(".setdown", 8)
		SyntaxBoxControl1.AutoListAdd(".sethit", 8)
		SyntaxBoxControl1.AutoListAdd(".setover", 8)
		SyntaxBoxControl1.AutoListAdd(".setup", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Same word as PHPCodeComplete_dot_swfbutton, but in underscore form: its one entry turns
	''' "swfbutton" into swfbutton_keypress. The two lists share no entries.
	''' </summary>
	Public Function PHPCodeComplete_swfbutton() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_keypress", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Sixteen methods, most of them in pairs such as ".move" and ".moveto" or ".skewx" and
	''' ".skewxto". Because the list is alphabetical, each pair sits together.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfdisplayitem() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".addcolor", 8)
		SyntaxBoxControl1.AutoListAdd(".move", 8)
		SyntaxBoxControl1.AutoListAdd(".moveto", 8)
		SyntaxBoxControl1.AutoListAdd(".multcolor", 8)
		SyntaxBoxControl1.AutoListAdd(".remove", 8)
		SyntaxBoxControl1.AutoListAdd(".rotate", 8)
		SyntaxBoxControl1.AutoListAdd(".rotateto", 8)
		SyntaxBoxControl1.AutoListAdd(".scale", 8)
		SyntaxBoxControl1.AutoListAdd(".scaleto", 8)
		SyntaxBoxControl1.AutoListAdd(".setdepth", 8)
		SyntaxBoxControl1.AutoListAdd(".setname", 8)
		SyntaxBoxControl1.AutoListAdd(".setratio", 8)
		SyntaxBoxControl1.AutoListAdd(".skewx", 8)
		SyntaxBoxControl1.AutoListAdd(".skewxto", 8)
		SyntaxBoxControl1.AutoListAdd(".skewy", 8)
		SyntaxBoxControl1.AutoListAdd(".skewyto", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		' Made visible only after the position is set, so the list never appears at a stale spot.
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Five entries, each an "...to" form that also appears in the display item list. The lists are
	''' separate literals, so editing one never changes the other.
	''' </summary>
	Public Function PHPCodeComplete_dot_swffill() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".moveto", 8)
		SyntaxBoxControl1.AutoListAdd(".rotateto", 8)
		SyntaxBoxControl1.AutoListAdd(".scaleto", 8)
		SyntaxBoxControl1.AutoListAdd(".skewxto", 8)
		SyntaxBoxControl1.AutoListAdd(".skewyto", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' A single entry, ".getwidth". The same text also appears in the bitmap and text lists, and
	''' each copy must be edited separately.
	''' </summary>
	Public Function PHPCodeComplete_dot_swffont() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".getwidth", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' A single entry, ".addentry". The full clear and load sequence still replaces whatever list
	''' was shown before.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfgradient() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".addentry", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Two entries that differ only in the final digit: ".getshape1" and ".getshape2".
	''' </summary>
	Public Function PHPCodeComplete_dot_swfmorph() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".getshape1", 8)
		SyntaxBoxControl1.AutoListAdd(".getshape2", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Ten methods. ".add", ".nextframe", ".remove" and ".setframes" also appear in the sprite
	''' list, which contains nothing that is not in this one.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfmovie() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".add", 8)
		SyntaxBoxControl1.AutoListAdd(".nextframe", 8)
		SyntaxBoxControl1.AutoListAdd(".output", 8)
		SyntaxBoxControl1.AutoListAdd(".remove", 8)
		SyntaxBoxControl1.AutoListAdd(".save", 8)
		SyntaxBoxControl1.AutoListAdd(".setbackground", 8)
		SyntaxBoxControl1.AutoListAdd(".setdimension", 8)
		SyntaxBoxControl1.AutoListAdd(".setframes", 8)
		SyntaxBoxControl1.AutoListAdd(".setrate", 8)
		SyntaxBoxControl1.AutoListAdd(".streammp3", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Ten drawing and fill methods; ".drawcurve" and ".drawcurveto" show the same plain-and-"to"
	''' pairing used in the display item list.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfshape() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".addfill", 8)
		SyntaxBoxControl1.AutoListAdd(".drawcurve", 8)
		SyntaxBoxControl1.AutoListAdd(".drawcurveto", 8)
		SyntaxBoxControl1.AutoListAdd(".drawline", 8)
		SyntaxBoxControl1.AutoListAdd(".drawlineto", 8)
		SyntaxBoxControl1.AutoListAdd(".movepen", 8)
		SyntaxBoxControl1.AutoListAdd(".movepento", 8)
		SyntaxBoxControl1.AutoListAdd(".setleftfill", 8)
		SyntaxBoxControl1.AutoListAdd(".setline", 8)
		SyntaxBoxControl1.AutoListAdd(".setrightfill", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Four entries, all of which also appear in the movie list.
	''' </summary>
	Public Function PHPCodeComplete_dot_swfsprite() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".add", 8)
		SyntaxBoxControl1.AutoListAdd(".nextframe", 8)
		SyntaxBoxControl1.AutoListAdd(".remove", 8)
		SyntaxBoxControl1.AutoListAdd(".setframes", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Seven methods. ".addstring", ".setcolor", ".setfont" and ".setheight" are also in the text
	''' field list, while ".getwidth", ".moveto" and ".setspacing" appear only here.
	''' </summary>
	Public Function PHPCodeComplete_dot_swftext() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd(".addstring", 8)
		SyntaxBoxControl1.AutoListAdd(".getwidth", 8)
		SyntaxBoxControl1.AutoListAdd(".moveto", 8)
		SyntaxBoxControl1.AutoListAdd(".setcolor", 8)
		SyntaxBoxControl1.AutoListAdd(".setfont", 8)
		SyntaxBoxControl1.AutoListAdd(".setheight", 8)
		SyntaxBoxControl1.AutoListAdd(".setspacing", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Twelve methods, most of them setters for layout such as margins, indentation and line
	''' spacing; ".align" is the only entry without a set or add prefix.
	''' </summary>
	Public Function PHPCodeComplete_dot_swftextfield() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		' Shares its first entry with the text list, but each list is loaded independently from
		' its own literals.
		SyntaxBoxControl1.AutoListAdd(".addstring", 8)
		SyntaxBoxControl1.AutoListAdd(".align", 8)
		SyntaxBoxControl1.AutoListAdd(".setbounds", 8)
		SyntaxBoxControl1.AutoListAdd(".setcolor", 8)
		SyntaxBoxControl1.AutoListAdd(".setfont", 8)
		SyntaxBoxControl1.AutoListAdd(".setheight", 8)
		SyntaxBoxControl1.AutoListAdd(".setindentation", 8)
		SyntaxBoxControl1.AutoListAdd(".setleftmargin", 8)
		SyntaxBoxControl1.AutoListAdd(".setlinespacing", 8)
		SyntaxBoxControl1.AutoListAdd(".setmargins", 8)
		SyntaxBoxControl1.AutoListAdd(".setname", 8)
		SyntaxBoxControl1.AutoListAdd(".setrightmargin", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Twenty-five suffixes after "sybase"; choosing "_fetch_assoc", for example, gives
	''' sybase_fetch_assoc.
	''' </summary>
	Public Function PHPCodeComplete_sybase() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
		SyntaxBoxControl1.AutoListAdd("_close", 8)
		SyntaxBoxControl1.AutoListAdd("_connect", 8)
		SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
		SyntaxBoxControl1.AutoListAdd("_deadlock_retry_count", 8)
		SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
		SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
		SyntaxBoxControl1.AutoListAdd("_fetch_field", 8)
		SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
		SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
		SyntaxBoxControl1.AutoListAdd("_field_seek", 8)
		SyntaxBoxControl1.AutoListAdd("_free_result", 8)
		SyntaxBoxControl1.AutoListAdd("_get_last_message", 8)
		' Four consecutive "_min_..._severity" entries. They are kept alphabetical, with client,
		' error, message and server in order.
		SyntaxBoxControl1.AutoListAdd("_min_client_severity", 8)
		SyntaxBoxControl1.AutoListAdd("_min_error_severity", 8)
		SyntaxBoxControl1.AutoListAdd("_min_message_severity", 8)
		SyntaxBoxControl1.AutoListAdd("_min_server_severity", 8)
		SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
		SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
		SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
		SyntaxBoxControl1.AutoListAdd("_query", 8)
		SyntaxBoxControl1.AutoListAdd("_result", 8)
		SyntaxBoxControl1.AutoListAdd("_select_db", 8)
		SyntaxBoxControl1.AutoListAdd("_set_message_handler", 8)
		SyntaxBoxControl1.AutoListAdd("_unbuffered_query", 8)
		' Ends the largest database list; anything added after this line would not be part of the
		' load.
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Two suffixes after "token", giving token_get_all and token_name.
	''' </summary>
	Public Function PHPCodeComplete_token() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_get_all", 8)
		SyntaxBoxControl1.AutoListAdd("_name", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Its one entry, "_error", gives trigger_error. The same text appears in the user and udm
	''' lists, but each produces a different full name because it follows a different typed prefix.
	''' </summary>
	Public Function PHPCodeComplete_trigger() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_error", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' Twenty-two suffixes after "udm". "_errno" and "_error" are both present and sit next to each
	''' other in alphabetical order.
	''' </summary>
	Public Function PHPCodeComplete_udm() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		' The first entry, "_add_search_limit", and the later "_clear_search_limits" differ in
		' more than a prefix, so both stay listed.
		SyntaxBoxControl1.AutoListAdd("_add_search_limit", 8)
		SyntaxBoxControl1.AutoListAdd("_alloc_agent", 8)
		SyntaxBoxControl1.AutoListAdd("_api_version", 8)
		SyntaxBoxControl1.AutoListAdd("_cat_list", 8)
		SyntaxBoxControl1.AutoListAdd("_cat_path", 8)
		SyntaxBoxControl1.AutoListAdd("_check_charset", 8)
		SyntaxBoxControl1.AutoListAdd("_check_stored", 8)
		SyntaxBoxControl1.AutoListAdd("_clear_search_limits", 8)
		SyntaxBoxControl1.AutoListAdd("_close_stored", 8)
		SyntaxBoxControl1.AutoListAdd("_crc32", 8)
		SyntaxBoxControl1.AutoListAdd("_errno", 8)
		SyntaxBoxControl1.AutoListAdd("_error", 8)
		SyntaxBoxControl1.AutoListAdd("_find", 8)
		SyntaxBoxControl1.AutoListAdd("_free_agent", 8)
		SyntaxBoxControl1.AutoListAdd("_free_ispell_data", 8)
		SyntaxBoxControl1.AutoListAdd("_free_res", 8)
		SyntaxBoxControl1.AutoListAdd("_get_doc_count", 8)
		SyntaxBoxControl1.AutoListAdd("_get_res_field", 8)
		SyntaxBoxControl1.AutoListAdd("_get_res_param", 8)
		SyntaxBoxControl1.AutoListAdd("_load_ispell_data", 8)
		SyntaxBoxControl1.AutoListAdd("_open_stored", 8)
		SyntaxBoxControl1.AutoListAdd("_set_agent_param", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		SyntaxBoxControl1.AutoListVisible = True

	End Function

	''' <summary>
	''' One suffix, "_error", giving user_error. It runs the same sequence as every other method, so
	''' it too replaces any list currently shown.
	''' </summary>
	Public Function PHPCodeComplete_user() As Object
		On Error Resume Next
		
		cp = SyntaxBoxControl1.Caret.Position
		
		SyntaxBoxControl1.AutoListIcons = ImageListAuto
		SyntaxBoxControl1.AutoListClear()
		SyntaxBoxControl1.AutoListBeginLoad()

		SyntaxBoxControl1.AutoListAdd("_error", 8)
		SyntaxBoxControl1.AutoListEndLoad()

		SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
		' As in every method, the list is made visible last, once it has been cleared, loaded and
		' placed at the caret.
		SyntaxBoxControl1.AutoListVisible = True

	End Function

End Class
