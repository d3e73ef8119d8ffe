Option Strict Off
Option Explicit On 

Partial Public Class EditDocument

    Inherits System.Windows.Forms.Form
#Region "Form Level Declarations"

#End Region

    ''' <summary>
    ''' Shows the three domattribute completions; like every method here it declares no return type
    ''' and never assigns a result, so it returns Nothing and does its work only through changes to
    ''' SyntaxBoxControl1.
    ''' </summary>
    Function PHPCodeComplete_domattribute()
        ' Any statement that raises a runtime error is skipped and execution carries on with the
        ' next one, so a failure partway through never reaches the caller; it can leave the list
        ' partly filled or not shown.
        On Error Resume Next
        ' Caret is read first, before the list is touched, so cp records where the user was typing
        ' when the completion was asked for.
        cp = SyntaxBoxControl1.Caret.Position
        ' Icons are attached again on each call rather than once, so the list has its image source
        ' even if this is the first completion shown.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Clearing first keeps entries from an earlier prefix, such as the domnode names, out of
        ' this prefix's list.
        SyntaxBoxControl1.AutoListClear()
        ' All entry adds must sit between this call and AutoListEndLoad; a new suffix added after
        ' EndLoad falls outside the batch.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' The text is only the part after the prefix, starting with the underscore, and 8 is the
        ' icon index used for every entry in every method.
        SyntaxBoxControl1.AutoListAdd("_name", 8)
        SyntaxBoxControl1.AutoListAdd("_specified", 8)
        SyntaxBoxControl1.AutoListAdd("_value", 8)

        ' Closes the batch opened by AutoListBeginLoad, so the three entries above form the
        ' finished list.
        SyntaxBoxControl1.AutoListEndLoad()
        ' Anchors the list at the caret's current column X and line Y; it is read again here,
        ' after loading, rather than taken from cp.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Made visible only as the last step, so the pop-up appears already filled and placed at
        ' the caret.
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads the 17 domdocument suffixes in alphabetical order; _get_elements_by_tagname also
    ''' appears in the domelement list, which is harmless because each call clears the list before
    ''' loading.
    ''' </summary>
    Function PHPCodeComplete_domdocument()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_root", 8)
        SyntaxBoxControl1.AutoListAdd("_create_attribute", 8)
        SyntaxBoxControl1.AutoListAdd("_create_cdata_section", 8)
        SyntaxBoxControl1.AutoListAdd("_create_comment", 8)
        SyntaxBoxControl1.AutoListAdd("_create_element", 8)
        SyntaxBoxControl1.AutoListAdd("_create_element_ns", 8)
        SyntaxBoxControl1.AutoListAdd("_create_entity_reference", 8)
        SyntaxBoxControl1.AutoListAdd("_create_processing_instruction", 8)
        SyntaxBoxControl1.AutoListAdd("_create_text_node", 8)
        SyntaxBoxControl1.AutoListAdd("_doctype", 8)
        SyntaxBoxControl1.AutoListAdd("_document_element", 8)
        SyntaxBoxControl1.AutoListAdd("_dump_file", 8)
        SyntaxBoxControl1.AutoListAdd("_dump_mem", 8)
        SyntaxBoxControl1.AutoListAdd("_get_element_by_id", 8)
        SyntaxBoxControl1.AutoListAdd("_get_elements_by_tagname", 8)
        SyntaxBoxControl1.AutoListAdd("_html_dump_mem", 8)
        SyntaxBoxControl1.AutoListAdd("_xinclude", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        ' Same caret anchoring as every other method, placing the pop-up at the position where the
        ' prefix was typed.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads six domdocumenttype suffixes; _name is also in the domattribute list, and each list is
    ''' built independently after AutoListClear.
    ''' </summary>
    Function PHPCodeComplete_domdocumenttype()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_entities", 8)
        SyntaxBoxControl1.AutoListAdd("_internal_subset", 8)
        SyntaxBoxControl1.AutoListAdd("_name", 8)
        SyntaxBoxControl1.AutoListAdd("_notations", 8)
        SyntaxBoxControl1.AutoListAdd("_public_id", 8)
        SyntaxBoxControl1.AutoListAdd("_system_id", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads seven domelement suffixes, kept in alphabetical order in the code like the other
    ''' lists; new names should go between BeginLoad and EndLoad to keep that order.
    ''' </summary>
    Function PHPCodeComplete_domelement()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_get_attribute", 8)
        SyntaxBoxControl1.AutoListAdd("_get_attribute_node", 8)
        SyntaxBoxControl1.AutoListAdd("_get_elements_by_tagname", 8)
        SyntaxBoxControl1.AutoListAdd("_has_attribute", 8)
        SyntaxBoxControl1.AutoListAdd("_remove_attribute", 8)
        SyntaxBoxControl1.AutoListAdd("_set_attribute", 8)
        SyntaxBoxControl1.AutoListAdd("_tagname", 8)

        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads the longest DOM list, 29 domnode suffixes, each added one by one with the same icon
    ''' index 8.
    ''' </summary>
    Function PHPCodeComplete_domnode()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_namespace", 8)
        SyntaxBoxControl1.AutoListAdd("_append_child", 8)
        SyntaxBoxControl1.AutoListAdd("_append_sibling", 8)
        SyntaxBoxControl1.AutoListAdd("_attributes", 8)
        SyntaxBoxControl1.AutoListAdd("_child_nodes", 8)
        SyntaxBoxControl1.AutoListAdd("_clone_node", 8)
        SyntaxBoxControl1.AutoListAdd("_dump_node", 8)
        SyntaxBoxControl1.AutoListAdd("_first_child", 8)
        SyntaxBoxControl1.AutoListAdd("_get_content", 8)
        SyntaxBoxControl1.AutoListAdd("_has_attributes", 8)
        SyntaxBoxControl1.AutoListAdd("_has_child_nodes", 8)
        SyntaxBoxControl1.AutoListAdd("_insert_before", 8)
        SyntaxBoxControl1.AutoListAdd("_is_blank_node", 8)
        SyntaxBoxControl1.AutoListAdd("_last_child", 8)
        SyntaxBoxControl1.AutoListAdd("_next_sibling", 8)
        SyntaxBoxControl1.AutoListAdd("_node_name", 8)
        SyntaxBoxControl1.AutoListAdd("_node_type", 8)
        SyntaxBoxControl1.AutoListAdd("_node_value", 8)
        SyntaxBoxControl1.AutoListAdd("_owner_document", 8)
        SyntaxBoxControl1.AutoListAdd("_parent_node", 8)
        SyntaxBoxControl1.AutoListAdd("_prefix", 8)
        SyntaxBoxControl1.AutoListAdd("_previous_sibling", 8)
        SyntaxBoxControl1.AutoListAdd("_remove_child", 8)
        SyntaxBoxControl1.AutoListAdd("_replace_child", 8)
        SyntaxBoxControl1.AutoListAdd("_replace_node", 8)
        SyntaxBoxControl1.AutoListAdd("_set_content", 8)
        SyntaxBoxControl1.AutoListAdd("_set_name", 8)
        SyntaxBoxControl1.AutoListAdd("_set_namespace", 8)
        SyntaxBoxControl1.AutoListAdd("_unlink_node", 8)

        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads only two domprocessinginstruction suffixes, _data and _target, through the same clear,
    ''' load, position and show sequence.
    ''' </summary>
    Function PHPCodeComplete_domprocessinginstruction()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_data", 8)
        SyntaxBoxControl1.AutoListAdd("_target", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads eight domxml suffixes; choosing _new_doc after the typed domxml gives domxml_new_doc.
    ''' </summary>
    Function PHPCodeComplete_domxml()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_new_doc", 8)
        SyntaxBoxControl1.AutoListAdd("_open_file", 8)
        SyntaxBoxControl1.AutoListAdd("_open_mem", 8)
        SyntaxBoxControl1.AutoListAdd("_version", 8)
        SyntaxBoxControl1.AutoListAdd("_xmltree", 8)
        SyntaxBoxControl1.AutoListAdd("_xslt_stylesheet", 8)
        SyntaxBoxControl1.AutoListAdd("_xslt_stylesheet_doc", 8)
        SyntaxBoxControl1.AutoListAdd("_xslt_stylesheet_file", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads the three domxsltstylesheet suffixes for processing a stylesheet and dumping its
    ''' result.
    ''' </summary>
    Function PHPCodeComplete_domxsltstylesheet()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_process", 8)
        SyntaxBoxControl1.AutoListAdd("_result_dump_file", 8)
        SyntaxBoxControl1.AutoListAdd("_result_dump_mem", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' A single-entry list: dotnet plus _load gives dotnet_load, yet the full clear, begin and end
    ''' load sequence still runs so no earlier entries remain.
    ''' </summary>
    Function PHPCodeComplete_dotnet()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_load", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads two easter suffixes, _date and _days.
    ''' </summary>
    Function PHPCodeComplete_easter()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_date", 8)
        SyntaxBoxControl1.AutoListAdd("_days", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' One entry, so after eregi the only offer is _replace, which forms eregi_replace.
    ''' </summary>
    Function PHPCodeComplete_eregi()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_replace", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' One entry, _reporting, giving error_reporting after the error prefix.
    ''' </summary>
    Function PHPCodeComplete_error()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_reporting", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads three exif suffixes; all use icon 8 like every other entry.
    ''' </summary>
    Function PHPCodeComplete_exif()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_imagetype", 8)
        SyntaxBoxControl1.AutoListAdd("_read_data", 8)
        SyntaxBoxControl1.AutoListAdd("_thumbnail", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' One entry, _loaded, giving extension_loaded.
    ''' </summary>
    Function PHPCodeComplete_extension()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_loaded", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' One entry, _hash, giving ezmlm_hash.
    ''' </summary>
    Function PHPCodeComplete_ezmlm()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_hash", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads the largest list in this class, 54 fbsql suffixes in alphabetical order, from
    ''' _affected_rows to _warnings.
    ''' </summary>
    Function PHPCodeComplete_fbsql()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_autocommit", 8)
        SyntaxBoxControl1.AutoListAdd("_change_user", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_commit", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_create_blob", 8)
        SyntaxBoxControl1.AutoListAdd("_create_clob", 8)
        SyntaxBoxControl1.AutoListAdd("_create_db", 8)
        SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_database", 8)
        SyntaxBoxControl1.AutoListAdd("_database_password", 8)
        SyntaxBoxControl1.AutoListAdd("_db_query", 8)
        SyntaxBoxControl1.AutoListAdd("_db_status", 8)
        SyntaxBoxControl1.AutoListAdd("_drop_db", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_field", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_lengths", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_flags", 8)
        SyntaxBoxControl1.AutoListAdd("_field_len", 8)
        SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        SyntaxBoxControl1.AutoListAdd("_field_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_field_table", 8)
        SyntaxBoxControl1.AutoListAdd("_field_type", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_get_autostart_info", 8)
        SyntaxBoxControl1.AutoListAdd("_hostname", 8)
        SyntaxBoxControl1.AutoListAdd("_insert_id", 8)
        SyntaxBoxControl1.AutoListAdd("_list_dbs", 8)
        SyntaxBoxControl1.AutoListAdd("_list_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_list_tables", 8)
        SyntaxBoxControl1.AutoListAdd("_next_result", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_password", 8)
        SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_read_blob", 8)
        SyntaxBoxControl1.AutoListAdd("_read_clob", 8)
        SyntaxBoxControl1.AutoListAdd("_result", 8)
        SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        SyntaxBoxControl1.AutoListAdd("_select_db", 8)
        SyntaxBoxControl1.AutoListAdd("_set_lob_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_set_transaction", 8)
        SyntaxBoxControl1.AutoListAdd("_start_db", 8)
        SyntaxBoxControl1.AutoListAdd("_stop_db", 8)
        SyntaxBoxControl1.AutoListAdd("_tablename", 8)
        SyntaxBoxControl1.AutoListAdd("_username", 8)
        SyntaxBoxControl1.AutoListAdd("_warnings", 8)

        ' Ends the batch for all 54 fbsql entries; entries added after this line would fall
        ' outside the loaded batch.
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads 34 fdf suffixes in alphabetical order; _close, _errno and _error also appear in the
    ''' fbsql list, and the clear keeps the two lists separate.
    ''' </summary>
    Function PHPCodeComplete_fdf()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_doc_javascript", 8)
        SyntaxBoxControl1.AutoListAdd("_add_template", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_create", 8)
        SyntaxBoxControl1.AutoListAdd("_enum_values", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_get_ap", 8)
        SyntaxBoxControl1.AutoListAdd("_get_attachment", 8)
        SyntaxBoxControl1.AutoListAdd("_get_encoding", 8)
        SyntaxBoxControl1.AutoListAdd("_get_file", 8)
        SyntaxBoxControl1.AutoListAdd("_get_flags", 8)
        SyntaxBoxControl1.AutoListAdd("_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_get_status", 8)
        SyntaxBoxControl1.AutoListAdd("_get_value", 8)
        SyntaxBoxControl1.AutoListAdd("_get_version", 8)
        SyntaxBoxControl1.AutoListAdd("_header", 8)
        SyntaxBoxControl1.AutoListAdd("_next_field_name", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_open_string", 8)
        SyntaxBoxControl1.AutoListAdd("_remove_item", 8)
        SyntaxBoxControl1.AutoListAdd("_save", 8)
        SyntaxBoxControl1.AutoListAdd("_save_string", 8)
        SyntaxBoxControl1.AutoListAdd("_set_ap", 8)
        SyntaxBoxControl1.AutoListAdd("_set_encoding", 8)
        SyntaxBoxControl1.AutoListAdd("_set_file", 8)
        SyntaxBoxControl1.AutoListAdd("_set_flags", 8)
        SyntaxBoxControl1.AutoListAdd("_set_javascript_action", 8)
        SyntaxBoxControl1.AutoListAdd("_set_opt", 8)
        SyntaxBoxControl1.AutoListAdd("_set_status", 8)
        SyntaxBoxControl1.AutoListAdd("_set_submit_form_action", 8)
        SyntaxBoxControl1.AutoListAdd("_set_target_frame", 8)
        SyntaxBoxControl1.AutoListAdd("_set_value", 8)
        SyntaxBoxControl1.AutoListAdd("_set_version", 8)

        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads three file suffixes, so typing file offers file_exists, file_get_contents and
    ''' file_put_contents.
    ''' </summary>
    Function PHPCodeComplete_file()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_exists", 8)
        SyntaxBoxControl1.AutoListAdd("_get_contents", 8)
        SyntaxBoxControl1.AutoListAdd("_put_contents", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads six filepro suffixes, each spelling a filepro function once placed after the prefix.
    ''' </summary>
    Function PHPCodeComplete_filepro()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_fieldcount", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldname", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldtype", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldwidth", 8)
        SyntaxBoxControl1.AutoListAdd("_retrieve", 8)
        SyntaxBoxControl1.AutoListAdd("_rowcount", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads 33 ftp suffixes in alphabetical order, including the _nb_ family of five entries;
    ''' _close and _connect also appear in the fbsql list.
    ''' </summary>
    Function PHPCodeComplete_ftp()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_cdup", 8)
        SyntaxBoxControl1.AutoListAdd("_chdir", 8)
        SyntaxBoxControl1.AutoListAdd("_chmod", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_delete", 8)
        SyntaxBoxControl1.AutoListAdd("_exec", 8)
        SyntaxBoxControl1.AutoListAdd("_fget", 8)
        SyntaxBoxControl1.AutoListAdd("_fput", 8)
        SyntaxBoxControl1.AutoListAdd("_get", 8)
        SyntaxBoxControl1.AutoListAdd("_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_login", 8)
        SyntaxBoxControl1.AutoListAdd("_mdtm", 8)
        SyntaxBoxControl1.AutoListAdd("_mkdir", 8)
        SyntaxBoxControl1.AutoListAdd("_nb_continue", 8)
        SyntaxBoxControl1.AutoListAdd("_nb_fget", 8)
        SyntaxBoxControl1.AutoListAdd("_nb_fput", 8)
        SyntaxBoxControl1.AutoListAdd("_nb_get", 8)
        SyntaxBoxControl1.AutoListAdd("_nb_put", 8)
        SyntaxBoxControl1.AutoListAdd("_nlist", 8)
        SyntaxBoxControl1.AutoListAdd("_pasv", 8)
        SyntaxBoxControl1.AutoListAdd("_put", 8)
        SyntaxBoxControl1.AutoListAdd("_pwd", 8)
        SyntaxBoxControl1.AutoListAdd("_quit", 8)
        SyntaxBoxControl1.AutoListAdd("_raw", 8)
        SyntaxBoxControl1.AutoListAdd("_rawlist", 8)
        SyntaxBoxControl1.AutoListAdd("_rename", 8)
        SyntaxBoxControl1.AutoListAdd("_rmdir", 8)
        SyntaxBoxControl1.AutoListAdd("_set_option", 8)
        SyntaxBoxControl1.AutoListAdd("_site", 8)
        SyntaxBoxControl1.AutoListAdd("_size", 8)
        SyntaxBoxControl1.AutoListAdd("_ssl_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_systype", 8)

        ' Closes the ftp batch before the list is positioned and shown.
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Loads three func suffixes, giving func_get_arg, func_get_args and func_num_args.
    ''' </summary>
    Function PHPCodeComplete_func()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_get_arg", 8)
        SyntaxBoxControl1.AutoListAdd("_get_args", 8)
        SyntaxBoxControl1.AutoListAdd("_num_args", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' One entry, _info, giving gd_info; like every method here it returns Nothing and works only
    ''' through the shared control.
    ''' </summary>
    Function PHPCodeComplete_gd()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
End Class
