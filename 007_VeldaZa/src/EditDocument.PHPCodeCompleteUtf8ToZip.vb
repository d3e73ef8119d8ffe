Option Compare Text
Imports System.Web
Imports System.Drawing.Printing

Imports VeldaZa.Utility.General
Imports VeldaZa.HTMLDocHelperTools
Imports Compona.Windows.Forms
Imports Compona.SourceCode
Imports VeldaZa.COMHelperTools

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Preview "

#End Region


#Region " Code Complete "

    ''' <summary>
    ''' Offers the endings that follow a typed utf8 prefix: picking _decode completes utf8_decode.
    ''' It is declared as a Function with no type and never assigns a result, so callers always
    ''' receive Nothing and rely only on its effect on the popup. Every other method in this region
    ''' repeats the same steps in the same order with a different list.
    ''' </summary>
    Function PHPCodeComplete_utf8()
        ' With this in force, a runtime error in any later statement is skipped and the next
        ' statement runs. A failing add still lets the remaining adds, the positioning and the
        ' showing go ahead, and no error ever reaches the caller.
        On Error Resume Next
        ' The caret is recorded before the popup's contents change.
        cp = SyntaxBoxControl1.Caret.Position

        ' The icons are reassigned on every call, so the popup has its image list even when this
        ' is the first completion method called.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Clearing removes whatever list an earlier method left in the popup. Without it, the new
        ' entries would be appended to the old ones, and endings from two libraries would show
        ' together.
        SyntaxBoxControl1.AutoListClear()
        ' All adds sit between this call and the matching AutoListEndLoad. The end call comes
        ' after the last add and before the list is positioned and shown.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Every entry in every method passes the same second argument, 8, so all items in any of
        ' these lists are treated alike.
        SyntaxBoxControl1.AutoListAdd("_decode", 8)
        SyntaxBoxControl1.AutoListAdd("_encode", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        ' The anchor is built from the caret's X and Y read again at this point, so the popup
        ' opens where the caret is when the list has finished loading.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' The popup is made visible last, after its contents and position are final, so it never
        ' appears empty or at an old location.
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_utf8

#Region " VPOPMAIL "

    ''' <summary>
    ''' Same sequence as the utf8 method, with two endings: var_dump and var_export.
    ''' </summary>
    Function PHPCodeComplete_var()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_dump", 8)
        SyntaxBoxControl1.AutoListAdd("_export", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_var

    ''' <summary>
    ''' A one-entry list. The popup is still cleared, loaded and shown even though there is a single
    ''' choice.
    ''' </summary>
    Function PHPCodeComplete_version()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_compare", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_version

    ''' <summary>
    ''' Seventeen endings, loaded in alphabetical order. Both _add_alias_domain and
    ''' _add_alias_domain_ex appear because each is a separate complete name, even though one begins
    ''' with the other.
    ''' </summary>
    Function PHPCodeComplete_vpopmail()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_alias_domain", 8)
        SyntaxBoxControl1.AutoListAdd("_add_alias_domain_ex", 8)
        SyntaxBoxControl1.AutoListAdd("_add_domain", 8)
        SyntaxBoxControl1.AutoListAdd("_add_domain_ex", 8)
        SyntaxBoxControl1.AutoListAdd("_add_user", 8)
        SyntaxBoxControl1.AutoListAdd("_alias_add", 8)
        SyntaxBoxControl1.AutoListAdd("_alias_del", 8)
        SyntaxBoxControl1.AutoListAdd("_alias_del_domain", 8)
        SyntaxBoxControl1.AutoListAdd("_alias_get", 8)
        SyntaxBoxControl1.AutoListAdd("_alias_get_all", 8)
        SyntaxBoxControl1.AutoListAdd("_auth_user", 8)
        SyntaxBoxControl1.AutoListAdd("_del_domain", 8)
        SyntaxBoxControl1.AutoListAdd("_del_domain_ex", 8)
        SyntaxBoxControl1.AutoListAdd("_del_user", 8)
        ' This _error ending also appears in the xslt and yaz lists. Each method clears the popup
        ' first, so the duplicates never show at once.
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_passwd", 8)
        SyntaxBoxControl1.AutoListAdd("_set_user_quota", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_vpopmail

#End Region

#Region " W32API "

    ''' <summary>
    ''' Five endings; the popup is filled and placed exactly as in the utf8 method.
    ''' </summary>
    Function PHPCodeComplete_w32api()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_deftype", 8)
        SyntaxBoxControl1.AutoListAdd("_init_dtype", 8)
        SyntaxBoxControl1.AutoListAdd("_invoke_function", 8)
        SyntaxBoxControl1.AutoListAdd("_register_function", 8)
        SyntaxBoxControl1.AutoListAdd("_set_call_method", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_w32api

#End Region

#Region " WDDX "

    ''' <summary>
    ''' Six endings in alphabetical order, which is why _packet_end comes before _packet_start.
    ''' </summary>
    Function PHPCodeComplete_wddx()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_vars", 8)
        SyntaxBoxControl1.AutoListAdd("_deserialize", 8)
        SyntaxBoxControl1.AutoListAdd("_packet_end", 8)
        SyntaxBoxControl1.AutoListAdd("_packet_start", 8)
        SyntaxBoxControl1.AutoListAdd("_serialize_value", 8)
        SyntaxBoxControl1.AutoListAdd("_serialize_vars", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_wddx

#End Region

#Region " XML "

    ''' <summary>
    ''' A list of 22 endings, all loaded between a single Begin/EndLoad pair. The popup is shown
    ''' once after the last of them, not after each add.
    ''' </summary>
    Function PHPCodeComplete_xml()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_error_string", 8)
        SyntaxBoxControl1.AutoListAdd("_get_current_byte_index", 8)
        SyntaxBoxControl1.AutoListAdd("_get_current_column_number", 8)
        SyntaxBoxControl1.AutoListAdd("_get_current_line_number", 8)
        SyntaxBoxControl1.AutoListAdd("_get_error_code", 8)
        SyntaxBoxControl1.AutoListAdd("_parse", 8)
        SyntaxBoxControl1.AutoListAdd("_parse_into_struct", 8)
        SyntaxBoxControl1.AutoListAdd("_parser_create", 8)
        SyntaxBoxControl1.AutoListAdd("_parser_create_ns", 8)
        SyntaxBoxControl1.AutoListAdd("_parser_free", 8)
        SyntaxBoxControl1.AutoListAdd("_parser_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_parser_set_option", 8)
        SyntaxBoxControl1.AutoListAdd("_set_character_data_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_default_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_element_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_end_namespace_decl_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_external_entity_ref_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_notation_decl_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_object", 8)
        SyntaxBoxControl1.AutoListAdd("_set_processing_instruction_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_start_namespace_decl_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_unparsed_entity_decl_handler", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_xml

    ''' <summary>
    ''' Thirteen endings. _decode and _encode also appear in the utf8 list, and the clear at the
    ''' start keeps the two lists from mixing when one follows the other.
    ''' </summary>
    Function PHPCodeComplete_xmlrpc()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_decode", 8)
        SyntaxBoxControl1.AutoListAdd("_decode_request", 8)
        SyntaxBoxControl1.AutoListAdd("_encode", 8)
        SyntaxBoxControl1.AutoListAdd("_encode_request", 8)
        SyntaxBoxControl1.AutoListAdd("_get_type", 8)
        SyntaxBoxControl1.AutoListAdd("_parse_method_descriptions", 8)
        SyntaxBoxControl1.AutoListAdd("_server_add_introspection_data", 8)
        SyntaxBoxControl1.AutoListAdd("_server_call_method", 8)
        SyntaxBoxControl1.AutoListAdd("_server_create", 8)
        SyntaxBoxControl1.AutoListAdd("_server_destroy", 8)
        SyntaxBoxControl1.AutoListAdd("_server_register_introspection_callback", 8)
        SyntaxBoxControl1.AutoListAdd("_server_register_method", 8)
        SyntaxBoxControl1.AutoListAdd("_set_type", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_xmlrpc

    ''' <summary>
    ''' Three endings, two of which the xptr method also offers.
    ''' </summary>
    Function PHPCodeComplete_xpath()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_eval", 8)
        SyntaxBoxControl1.AutoListAdd("_eval_expression", 8)
        SyntaxBoxControl1.AutoListAdd("_new_context", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_xpath

    ''' <summary>
    ''' Two endings, both shared with the xpath list. If this runs right after the xpath method, the
    ''' clear below is what keeps _eval_expression from staying in the popup.
    ''' </summary>
    Function PHPCodeComplete_xptr()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Discards the previous list, such as the three xpath entries, before the two xptr entries
        ' are loaded.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_eval", 8)
        SyntaxBoxControl1.AutoListAdd("_new_context", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_xptr

    ''' <summary>
    ''' Thirteen endings, including the singular and plural forms _set_sax_handler and
    ''' _set_sax_handlers, which are added as separate entries.
    ''' </summary>
    Function PHPCodeComplete_xslt()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_create", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_free", 8)
        SyntaxBoxControl1.AutoListAdd("_process", 8)
        SyntaxBoxControl1.AutoListAdd("_set_base", 8)
        SyntaxBoxControl1.AutoListAdd("_set_encoding", 8)
        SyntaxBoxControl1.AutoListAdd("_set_error_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_log", 8)
        SyntaxBoxControl1.AutoListAdd("_set_sax_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_sax_handlers", 8)
        SyntaxBoxControl1.AutoListAdd("_set_scheme_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_set_scheme_handlers", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_xslt

#End Region

#Region " YAZ "

    ''' <summary>
    ''' At 23 entries, this is the longest list in the region. The whole list is still loaded before
    ''' the single positioning and show at the end.
    ''' </summary>
    Function PHPCodeComplete_yaz()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_addinfo", 8)
        SyntaxBoxControl1.AutoListAdd("_ccl_conf", 8)
        SyntaxBoxControl1.AutoListAdd("_ccl_parse", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_database", 8)
        SyntaxBoxControl1.AutoListAdd("_element", 8)
        ' _errno and _error are listed next to each other, as in the xslt list. The same pair of
        ' endings completes a different prefix depending on which method filled the popup.
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_hits", 8)
        SyntaxBoxControl1.AutoListAdd("_itemorder", 8)
        SyntaxBoxControl1.AutoListAdd("_present", 8)
        SyntaxBoxControl1.AutoListAdd("_range", 8)
        SyntaxBoxControl1.AutoListAdd("_record", 8)
        SyntaxBoxControl1.AutoListAdd("_scan", 8)
        SyntaxBoxControl1.AutoListAdd("_scan_result", 8)
        SyntaxBoxControl1.AutoListAdd("_schema", 8)
        SyntaxBoxControl1.AutoListAdd("_search", 8)
        SyntaxBoxControl1.AutoListAdd("_set_option", 8)
        SyntaxBoxControl1.AutoListAdd("_sort", 8)
        SyntaxBoxControl1.AutoListAdd("_syntax", 8)
        SyntaxBoxControl1.AutoListAdd("_wait", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_yaz 

#End Region

#Region " YP "

    ''' <summary>
    ''' Ten endings; the steps match the utf8 method exactly.
    ''' </summary>
    Function PHPCodeComplete_yp()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_all", 8)
        SyntaxBoxControl1.AutoListAdd("_cat", 8)
        SyntaxBoxControl1.AutoListAdd("_err_string", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_first", 8)
        SyntaxBoxControl1.AutoListAdd("_get_default_domain", 8)
        SyntaxBoxControl1.AutoListAdd("_master", 8)
        SyntaxBoxControl1.AutoListAdd("_match", 8)
        SyntaxBoxControl1.AutoListAdd("_next", 8)
        SyntaxBoxControl1.AutoListAdd("_order", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_yp

#End Region

#Region " Zend "

    ''' <summary>
    ''' Two endings: zend_logo_guid and zend_version once completed after the typed prefix.
    ''' </summary>
    Function PHPCodeComplete_zend()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_logo_guid", 8)
        SyntaxBoxControl1.AutoListAdd("_version", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_zend

#End Region

#Region " Zip "


    ''' <summary>
    ''' Ten endings, with plain forms such as _open, _read and _close listed alongside their _entry_
    ''' counterparts.
    ''' </summary>
    Function PHPCodeComplete_zip()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_close", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_compressedsize", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_compressionmethod", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_filesize", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_name", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_open", 8)
        SyntaxBoxControl1.AutoListAdd("_entry_read", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_read", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' The last step again: the popup is shown at the caret only after the zip list has
        ' finished loading and its position is set.
        SyntaxBoxControl1.AutoListVisible = True

    End Function 'PHPCodeComplete_zip 

#End Region

#End Region

End Class 'EditDocument 
