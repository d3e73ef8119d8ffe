Option Compare Text

#Region " Imports "

Imports Syncfusion.Shared
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Edit.Enums
Imports Syncfusion.Windows.Forms.Spell
Imports Syncfusion.Windows.Forms.Tools
Imports Syncfusion.Windows.Forms.Tools.XPMenus
Imports Syncfusion.Drawing
Imports Syncfusion.Collections
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinStatusBar
Imports NineRays.Windows.Forms.Alvas.FileControls
Imports NineRays.Windows.Forms.Magnetic
Imports Compona.Windows.Forms
Imports Compona.SourceCode

#End Region

Partial Public Class EditDocument

    Inherits System.Windows.Forms.Form
#Region " Code Completion "

	
	''' <summary>
	''' Loads the 22 endings for the get prefix; picking _defined_vars after typed get gives
	''' get_defined_vars.
	''' </summary>
	Public Function PHPCodeComplete_get()
		' From here on, an exception on any line is dropped and the next line runs, so a failing
		' icon assignment still lets the list be cleared, loaded and shown.
		On Error Resume Next
		' The caret is saved before the list changes; each routine overwrites cp, so it reflects
		' only the latest call.
		cp = SyntaxBoxControl1.Caret.Position
	' Set on every call, before any entry is added, so the index 8 passed to each AutoListAdd
	' refers to an image in ImageListAuto.
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	' Clearing first keeps prefixes from mixing; without it, endings left from an earlier call
	' such as the gmp list would sit beside the get endings.
	SyntaxBoxControl1.AutoListClear()
	' Every AutoListAdd must sit between this call and AutoListEndLoad so the entries load as one
	' batch.
	SyntaxBoxControl1.AutoListBeginLoad()
	' Each entry is the text that follows the typed prefix, paired with image index 8; the entries
	' are passed in alphabetical order, and that is the order in which they are added.
	SyntaxBoxControl1.AutoListAdd("_browser", 8)
	SyntaxBoxControl1.AutoListAdd("_cfg_var", 8)
	SyntaxBoxControl1.AutoListAdd("_class", 8)
	SyntaxBoxControl1.AutoListAdd("_class_methods", 8)
	SyntaxBoxControl1.AutoListAdd("_class_vars", 8)
	SyntaxBoxControl1.AutoListAdd("_current_user", 8)
	SyntaxBoxControl1.AutoListAdd("_declared_classes", 8)
	SyntaxBoxControl1.AutoListAdd("_defined_constants", 8)
	SyntaxBoxControl1.AutoListAdd("_defined_functions", 8)
	SyntaxBoxControl1.AutoListAdd("_defined_vars", 8)
	SyntaxBoxControl1.AutoListAdd("_extension_funcs", 8)
	SyntaxBoxControl1.AutoListAdd("_html_translation_table", 8)
	SyntaxBoxControl1.AutoListAdd("_include_path", 8)
	SyntaxBoxControl1.AutoListAdd("_included_files", 8)
	SyntaxBoxControl1.AutoListAdd("_loaded_extensions", 8)
	SyntaxBoxControl1.AutoListAdd("_magic_quotes_gpc", 8)
	SyntaxBoxControl1.AutoListAdd("_magic_quotes_runtime", 8)
	SyntaxBoxControl1.AutoListAdd("_meta_tags", 8)
	SyntaxBoxControl1.AutoListAdd("_object_vars", 8)
	SyntaxBoxControl1.AutoListAdd("_parent_class", 8)
	SyntaxBoxControl1.AutoListAdd("_required_files", 8)
	SyntaxBoxControl1.AutoListAdd("_resource_type", 8)
	' The batch is closed before the list is placed and shown, so the pop-up is made visible only
	' after all 22 entries are in.
	SyntaxBoxControl1.AutoListEndLoad()
	' A new TextPoint is built from the caret's X and Y instead of reusing the caret's own
	' Position object, so the anchor is a separate value; a caret at X 12, Y 4 anchors the list at
	' (12, 4).
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	' Visibility is switched on last, so the list appears already filled and placed.
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads the 39 endings for the gmp prefix in the same order of steps as PHPCodeComplete_get;
	''' picking _powm after typed gmp gives gmp_powm.
	''' </summary>
	Public Function PHPCodeComplete_gmp()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	' Without this clear, the 22 get endings from an earlier call would remain and the list would
	' show 61 entries.
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_abs", 8)
	SyntaxBoxControl1.AutoListAdd("_add", 8)
	SyntaxBoxControl1.AutoListAdd("_and", 8)
	SyntaxBoxControl1.AutoListAdd("_clrbit", 8)
	SyntaxBoxControl1.AutoListAdd("_cmp", 8)
	SyntaxBoxControl1.AutoListAdd("_com", 8)
	SyntaxBoxControl1.AutoListAdd("_div", 8)
	SyntaxBoxControl1.AutoListAdd("_div_q", 8)
	SyntaxBoxControl1.AutoListAdd("_div_qr", 8)
	SyntaxBoxControl1.AutoListAdd("_div_r", 8)
	SyntaxBoxControl1.AutoListAdd("_divexact", 8)
	SyntaxBoxControl1.AutoListAdd("_fact", 8)
	SyntaxBoxControl1.AutoListAdd("_gcd", 8)
	SyntaxBoxControl1.AutoListAdd("_gcdext", 8)
	SyntaxBoxControl1.AutoListAdd("_hamdist", 8)
	SyntaxBoxControl1.AutoListAdd("_init", 8)
	SyntaxBoxControl1.AutoListAdd("_intval", 8)
	SyntaxBoxControl1.AutoListAdd("_invert", 8)
	SyntaxBoxControl1.AutoListAdd("_jacobi", 8)
	SyntaxBoxControl1.AutoListAdd("_legendre", 8)
	SyntaxBoxControl1.AutoListAdd("_mod", 8)
	SyntaxBoxControl1.AutoListAdd("_mul", 8)
	SyntaxBoxControl1.AutoListAdd("_neg", 8)
	SyntaxBoxControl1.AutoListAdd("_or", 8)
	SyntaxBoxControl1.AutoListAdd("_perfect_square", 8)
	SyntaxBoxControl1.AutoListAdd("_popcount", 8)
	SyntaxBoxControl1.AutoListAdd("_pow", 8)
	SyntaxBoxControl1.AutoListAdd("_powm", 8)
	SyntaxBoxControl1.AutoListAdd("_prob_prime", 8)
	SyntaxBoxControl1.AutoListAdd("_random", 8)
	' _scan0 and _scan1 are separate entries that differ only in their last character, so both
	' appear in the list.
	SyntaxBoxControl1.AutoListAdd("_scan0", 8)
	SyntaxBoxControl1.AutoListAdd("_scan1", 8)
	SyntaxBoxControl1.AutoListAdd("_setbit", 8)
	SyntaxBoxControl1.AutoListAdd("_sign", 8)
	SyntaxBoxControl1.AutoListAdd("_sqrt", 8)
	SyntaxBoxControl1.AutoListAdd("_sqrtrm", 8)
	SyntaxBoxControl1.AutoListAdd("_strval", 8)
	SyntaxBoxControl1.AutoListAdd("_sub", 8)
	SyntaxBoxControl1.AutoListAdd("_xor", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	' The anchor is read from the caret again here, not from cp, which was saved before loading
	' began.
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads just two endings, _file and _string; typed highlight plus _string gives
	''' highlight_string.
	''' </summary>
	Public Function PHPCodeComplete_highlight()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_file", 8)
	SyntaxBoxControl1.AutoListAdd("_string", 8)
	' Even a two-entry list goes through the same begin and end load bracket, so every routine
	' leaves the list in the same state.
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads a single ending, so the pop-up opens with one entry and picking it turns html into
	''' html_entity_decode.
	''' </summary>
	Public Function PHPCodeComplete_html()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	' A one-entry list still needs the clear above; otherwise this entry would be appended to
	' whatever the previous prefix loaded.
	SyntaxBoxControl1.AutoListAdd("_entity_decode", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' The longest list here: 62 endings for the hw prefix, following the same steps as the other
	''' routines.
	''' </summary>
	Public Function PHPCodeComplete_hw()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_array2objrec", 8)
	SyntaxBoxControl1.AutoListAdd("_changeobject", 8)
	' _children, _identify, _info, _insertdocument and _unlock also appear in
	' PHPCodeComplete_hwapi; each routine clears first, so an ending never shows twice in one
	' list.
	SyntaxBoxControl1.AutoListAdd("_children", 8)
	SyntaxBoxControl1.AutoListAdd("_childrenobj", 8)
	SyntaxBoxControl1.AutoListAdd("_close", 8)
	SyntaxBoxControl1.AutoListAdd("_connect", 8)
	SyntaxBoxControl1.AutoListAdd("_connection_info", 8)
	SyntaxBoxControl1.AutoListAdd("_cp", 8)
	SyntaxBoxControl1.AutoListAdd("_deleteobject", 8)
	SyntaxBoxControl1.AutoListAdd("_docbyanchor", 8)
	SyntaxBoxControl1.AutoListAdd("_docbyanchorobj", 8)
	SyntaxBoxControl1.AutoListAdd("_document_attributes", 8)
	SyntaxBoxControl1.AutoListAdd("_document_bodytag", 8)
	SyntaxBoxControl1.AutoListAdd("_document_content", 8)
	SyntaxBoxControl1.AutoListAdd("_document_setcontent", 8)
	SyntaxBoxControl1.AutoListAdd("_document_size", 8)
	SyntaxBoxControl1.AutoListAdd("_dummy", 8)
	SyntaxBoxControl1.AutoListAdd("_edittext", 8)
	SyntaxBoxControl1.AutoListAdd("_error", 8)
	SyntaxBoxControl1.AutoListAdd("_errormsg", 8)
	SyntaxBoxControl1.AutoListAdd("_free_document", 8)
	SyntaxBoxControl1.AutoListAdd("_getanchors", 8)
	SyntaxBoxControl1.AutoListAdd("_getanchorsobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getandlock", 8)
	SyntaxBoxControl1.AutoListAdd("_getchildcoll", 8)
	SyntaxBoxControl1.AutoListAdd("_getchildcollobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getchilddoccoll", 8)
	SyntaxBoxControl1.AutoListAdd("_getchilddoccollobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getobject", 8)
	SyntaxBoxControl1.AutoListAdd("_getobjectbyquery", 8)
	SyntaxBoxControl1.AutoListAdd("_getobjectbyquerycoll", 8)
	SyntaxBoxControl1.AutoListAdd("_getobjectbyquerycollobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getobjectbyqueryobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getparents", 8)
	SyntaxBoxControl1.AutoListAdd("_getparentsobj", 8)
	SyntaxBoxControl1.AutoListAdd("_getrellink", 8)
	SyntaxBoxControl1.AutoListAdd("_getremote", 8)
	SyntaxBoxControl1.AutoListAdd("_getremotechildren", 8)
	SyntaxBoxControl1.AutoListAdd("_getsrcbydestobj", 8)
	SyntaxBoxControl1.AutoListAdd("_gettext", 8)
	SyntaxBoxControl1.AutoListAdd("_getusername", 8)
	SyntaxBoxControl1.AutoListAdd("_identify", 8)
	SyntaxBoxControl1.AutoListAdd("_incollections", 8)
	SyntaxBoxControl1.AutoListAdd("_info", 8)
	SyntaxBoxControl1.AutoListAdd("_inscoll", 8)
	SyntaxBoxControl1.AutoListAdd("_insdoc", 8)
	SyntaxBoxControl1.AutoListAdd("_insertanchors", 8)
	SyntaxBoxControl1.AutoListAdd("_insertdocument", 8)
	SyntaxBoxControl1.AutoListAdd("_insertobject", 8)
	SyntaxBoxControl1.AutoListAdd("_mapid", 8)
	SyntaxBoxControl1.AutoListAdd("_modifyobject", 8)
	SyntaxBoxControl1.AutoListAdd("_mv", 8)
	SyntaxBoxControl1.AutoListAdd("_new_document", 8)
	SyntaxBoxControl1.AutoListAdd("_objrec2array", 8)
	SyntaxBoxControl1.AutoListAdd("_output_document", 8)
	SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
	SyntaxBoxControl1.AutoListAdd("_pipedocument", 8)
	SyntaxBoxControl1.AutoListAdd("_root", 8)
	SyntaxBoxControl1.AutoListAdd("_setlinkroot", 8)
	SyntaxBoxControl1.AutoListAdd("_stat", 8)
	SyntaxBoxControl1.AutoListAdd("_unlock", 8)
	SyntaxBoxControl1.AutoListAdd("_who", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads the 53 endings for the hwapi prefix; the routine does not look at what was typed, so
	''' the choice between this list and the hw list rests entirely on which routine runs.
	''' </summary>
	Public Function PHPCodeComplete_hwapi()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_attribute", 8)
	SyntaxBoxControl1.AutoListAdd("_attribute_key", 8)
	SyntaxBoxControl1.AutoListAdd("_attribute_langdepvalue", 8)
	SyntaxBoxControl1.AutoListAdd("_attribute_value", 8)
	SyntaxBoxControl1.AutoListAdd("_attribute_values", 8)
	SyntaxBoxControl1.AutoListAdd("_checkin", 8)
	SyntaxBoxControl1.AutoListAdd("_checkout", 8)
	' This ending is also in the hw list; each routine loads into an emptied list, so it appears
	' only once.
	SyntaxBoxControl1.AutoListAdd("_children", 8)
	SyntaxBoxControl1.AutoListAdd("_content", 8)
	SyntaxBoxControl1.AutoListAdd("_content_mimetype", 8)
	SyntaxBoxControl1.AutoListAdd("_content_read", 8)
	SyntaxBoxControl1.AutoListAdd("_copy", 8)
	SyntaxBoxControl1.AutoListAdd("_dbstat", 8)
	SyntaxBoxControl1.AutoListAdd("_dcstat", 8)
	SyntaxBoxControl1.AutoListAdd("_dstanchors", 8)
	SyntaxBoxControl1.AutoListAdd("_dstofsrcanchors", 8)
	SyntaxBoxControl1.AutoListAdd("_error_count", 8)
	SyntaxBoxControl1.AutoListAdd("_error_reason", 8)
	SyntaxBoxControl1.AutoListAdd("_find", 8)
	SyntaxBoxControl1.AutoListAdd("_ftstat", 8)
	SyntaxBoxControl1.AutoListAdd("_hgcsp", 8)
	SyntaxBoxControl1.AutoListAdd("_hwstat", 8)
	SyntaxBoxControl1.AutoListAdd("_identify", 8)
	SyntaxBoxControl1.AutoListAdd("_info", 8)
	SyntaxBoxControl1.AutoListAdd("_insert", 8)
	SyntaxBoxControl1.AutoListAdd("_insertanchor", 8)
	SyntaxBoxControl1.AutoListAdd("_insertcollection", 8)
	SyntaxBoxControl1.AutoListAdd("_insertdocument", 8)
	SyntaxBoxControl1.AutoListAdd("_link", 8)
	SyntaxBoxControl1.AutoListAdd("_lock", 8)
	SyntaxBoxControl1.AutoListAdd("_move", 8)
	SyntaxBoxControl1.AutoListAdd("_new_content", 8)
	SyntaxBoxControl1.AutoListAdd("_object", 8)
	SyntaxBoxControl1.AutoListAdd("_object_assign", 8)
	SyntaxBoxControl1.AutoListAdd("_object_attreditable", 8)
	SyntaxBoxControl1.AutoListAdd("_object_count", 8)
	SyntaxBoxControl1.AutoListAdd("_object_insert", 8)
	SyntaxBoxControl1.AutoListAdd("_object_new", 8)
	SyntaxBoxControl1.AutoListAdd("_object_remove", 8)
	SyntaxBoxControl1.AutoListAdd("_object_title", 8)
	SyntaxBoxControl1.AutoListAdd("_object_value", 8)
	SyntaxBoxControl1.AutoListAdd("_objectbyanchor", 8)
	SyntaxBoxControl1.AutoListAdd("_parents", 8)
	SyntaxBoxControl1.AutoListAdd("_reason_description", 8)
	SyntaxBoxControl1.AutoListAdd("_reason_type", 8)
	SyntaxBoxControl1.AutoListAdd("_remove", 8)
	SyntaxBoxControl1.AutoListAdd("_replace", 8)
	SyntaxBoxControl1.AutoListAdd("_setcommitedversion", 8)
	SyntaxBoxControl1.AutoListAdd("_srcanchors", 8)
	SyntaxBoxControl1.AutoListAdd("_srcsofdst", 8)
	SyntaxBoxControl1.AutoListAdd("_unlock", 8)
	SyntaxBoxControl1.AutoListAdd("_user", 8)
	SyntaxBoxControl1.AutoListAdd("_userlist", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads 30 endings for the ibase prefix; the ten _blob_ entries come right after _add_user
	''' because alphabetical order puts them before _close.
	''' </summary>
	Public Function PHPCodeComplete_ibase()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_add_user", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_add", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_cancel", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_close", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_create", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_echo", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_get", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_import", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_info", 8)
	SyntaxBoxControl1.AutoListAdd("_blob_open", 8)
	SyntaxBoxControl1.AutoListAdd("_close", 8)
	SyntaxBoxControl1.AutoListAdd("_commit", 8)
	SyntaxBoxControl1.AutoListAdd("_connect", 8)
	SyntaxBoxControl1.AutoListAdd("_delete_user", 8)
	SyntaxBoxControl1.AutoListAdd("_errmsg", 8)
	' Picking this entry after typed ibase gives ibase_execute.
	SyntaxBoxControl1.AutoListAdd("_execute", 8)
	SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
	SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
	SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
	SyntaxBoxControl1.AutoListAdd("_field_info", 8)
	SyntaxBoxControl1.AutoListAdd("_free_query", 8)
	SyntaxBoxControl1.AutoListAdd("_free_result", 8)
	SyntaxBoxControl1.AutoListAdd("_modify_user", 8)
	SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
	SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
	SyntaxBoxControl1.AutoListAdd("_prepare", 8)
	SyntaxBoxControl1.AutoListAdd("_query", 8)
	SyntaxBoxControl1.AutoListAdd("_rollback", 8)
	SyntaxBoxControl1.AutoListAdd("_timefmt", 8)
	SyntaxBoxControl1.AutoListAdd("_trans", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads two endings, _get_encoding and _set_encoding, for the iconv prefix.
	''' </summary>
	Public Function PHPCodeComplete_iconv()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_get_encoding", 8)
	SyntaxBoxControl1.AutoListAdd("_set_encoding", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	' The list is anchored at the caret as it stands after loading, not at the point saved in cp.
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads 30 endings for the ifx prefix; the count matches the ibase list, but the two lists
	''' differ, for example _do and _nullformat exist only here.
	''' </summary>
	Public Function PHPCodeComplete_ifx()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
	SyntaxBoxControl1.AutoListAdd("_blobinfile_mode", 8)
	SyntaxBoxControl1.AutoListAdd("_byteasvarchar", 8)
	SyntaxBoxControl1.AutoListAdd("_close", 8)
	SyntaxBoxControl1.AutoListAdd("_connect", 8)
	SyntaxBoxControl1.AutoListAdd("_copy_blob", 8)
	SyntaxBoxControl1.AutoListAdd("_create_blob", 8)
	SyntaxBoxControl1.AutoListAdd("_create_char", 8)
	' The shortest ending in this list; typed ifx plus _do gives ifx_do.
	SyntaxBoxControl1.AutoListAdd("_do", 8)
	SyntaxBoxControl1.AutoListAdd("_error", 8)
	SyntaxBoxControl1.AutoListAdd("_errormsg", 8)
	SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
	SyntaxBoxControl1.AutoListAdd("_fieldproperties", 8)
	SyntaxBoxControl1.AutoListAdd("_fieldtypes", 8)
	SyntaxBoxControl1.AutoListAdd("_free_blob", 8)
	SyntaxBoxControl1.AutoListAdd("_free_char", 8)
	SyntaxBoxControl1.AutoListAdd("_free_result", 8)
	SyntaxBoxControl1.AutoListAdd("_get_blob", 8)
	SyntaxBoxControl1.AutoListAdd("_get_char", 8)
	SyntaxBoxControl1.AutoListAdd("_getsqlca", 8)
	SyntaxBoxControl1.AutoListAdd("_htmltbl_result", 8)
	SyntaxBoxControl1.AutoListAdd("_nullformat", 8)
	SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
	SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
	SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
	SyntaxBoxControl1.AutoListAdd("_prepare", 8)
	SyntaxBoxControl1.AutoListAdd("_query", 8)
	SyntaxBoxControl1.AutoListAdd("_textasvarchar", 8)
	SyntaxBoxControl1.AutoListAdd("_update_blob", 8)
	SyntaxBoxControl1.AutoListAdd("_update_char", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads eight endings for the ifxus prefix, all ending in _slob; a prefix that also starts
	''' with ifx still gets only this list when this routine runs.
	''' </summary>
	Public Function PHPCodeComplete_ifxus()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_close_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_create_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_free_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_open_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_read_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_seek_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_tell_slob", 8)
	SyntaxBoxControl1.AutoListAdd("_write_slob", 8)
	' The eight _slob entries are complete once this call returns, before the list is placed.
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads one ending; typed ignore plus _user_abort gives ignore_user_abort.
	''' </summary>
	Public Function PHPCodeComplete_ignore()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_user_abort", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
	''' <summary>
	''' Loads one ending; typed image plus _type_to_mime_type gives image_type_to_mime_type.
	''' </summary>
	Public Function PHPCodeComplete_image()
		On Error Resume Next
		cp = SyntaxBoxControl1.Caret.Position
	SyntaxBoxControl1.AutoListIcons = ImageListAuto
	SyntaxBoxControl1.AutoListClear()
	SyntaxBoxControl1.AutoListBeginLoad()
	SyntaxBoxControl1.AutoListAdd("_type_to_mime_type", 8)
	SyntaxBoxControl1.AutoListEndLoad()
	SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
	' Showing the list is the last step here, as in every routine, so a failure in an earlier step
	' under On Error Resume Next can still leave a list open, possibly empty or unplaced.
	SyntaxBoxControl1.AutoListVisible = True

	End Function
	
						
#End Region

End Class
