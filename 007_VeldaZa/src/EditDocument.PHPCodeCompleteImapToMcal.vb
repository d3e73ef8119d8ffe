Option Compare Text

Imports System.Runtime.InteropServices

Imports Compona.SourceCode
Imports Compona.SourceCode.Syntax
Imports Compona.SyntaxEditors
Imports Compona.SyntaxDocuments.Data
Imports Compona.SyntaxDocuments.Syntax
Imports Compona.Win32

Partial Public Class EditDocument
  Inherits System.Windows.Forms.Form

  '                                 PHP Autocomplete Lists
  Public Function PHPCodeComplete_imap()
    ' Here we handle PHP autocomplete for "imap_"
    On Error Resume Next
    ' Captured before any list work, so cp holds where the writer was typing when completion
    ' began; the positioning step below reads Caret.Position again rather than cp. Because errors
    ' are resumed, any call here that raises an error is skipped and the following statements
    ' still run, so the later steps, including showing the list, are still reached.
    cp = Me.SyntaxBoxControl1.Caret.Position
    ' Assigned on every call, not once, so each method sets up the icons itself and does not
    ' depend on another method having run first.
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    ' Clearing before loading keeps endings from the previous prefix, for example the ldap ones,
    ' out of this list; without it a writer typing imap could be offered names that do not exist.
    Me.SyntaxBoxControl1.AutoListClear()
    ' Every AutoListAdd belongs between this call and AutoListEndLoad below; adding entries
    ' outside the pair would break the batch the two calls bracket.
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    ' The string is only the tail of the name and starts with the underscore: imap plus _8bit
    ' spells imap_8bit. The second argument is the shared icon index used for every entry in every
    ' method.
    Me.SyntaxBoxControl1.AutoListAdd("_8bit", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_alerts", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_append", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_base64", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_binary", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_body", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_bodystruct", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_check", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_clearflag_full", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_createmailbox", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_delete", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_deletemailbox", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_errors", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_expunge", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_overview", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetchbody", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetchheader", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetchstructure", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_quota", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_quotaroot", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_getmailboxes", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_getsubscribed", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_header", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_headerinfo", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_headers", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_last_error", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_list", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_listmailbox", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_listscan", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_listsubscribed", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_lsub", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mail", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mail_compose", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mail_copy", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mail_move", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mailboxmsginfo", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mime_header_decode", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msgno", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_num_msg", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_num_recent", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_open", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ping", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_qprint", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_renamemailbox", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_reopen", 8)
    ' Three rfc822 endings sit together here because the list is kept in alphabetical order; a new
    ' ending should go at its sorted place rather than at the end.
    Me.SyntaxBoxControl1.AutoListAdd("_rfc822_parse_adrlist", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rfc822_parse_headers", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rfc822_write_address", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_scanmailbox", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_search", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_quota", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_setacl", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_setflag_full", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_sort", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_status", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_subscribe", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_thread", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_uid", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_undelete", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_unsubscribe", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_utf7_decode", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_utf7_encode", 8)
    ' Last of 64 imap endings, running from _8bit to _utf8.
    Me.SyntaxBoxControl1.AutoListAdd("_utf8", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    ' A fresh TextPoint built from the caret's current X and Y, read after loading, anchors the
    ' list at the insertion point rather than at wherever the list was last shown.
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    ' Set last, so the list appears only once it is filled and placed.
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Offers a single ending, import plus _request_variables giving import_request_variables. It is
  ''' a Function with no return type and no result assigned, so callers receive Nothing; like the
  ''' others it is called only for its effect on the control.
  ''' </summary>
  Public Function PHPCodeComplete_import()
    ' Here we handle PHP autocomplete for "import_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    ' One entry still goes through the full clear, begin and end sequence, so the previous list is
    ' replaced even when only one name is offered.
    Me.SyntaxBoxControl1.AutoListAdd("_request_variables", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Covers only the bare prefix in, so the list holds just _array, completing to in_array; the
  ''' longer prefixes include, ingres and ini each have their own method, and their endings never
  ''' appear in this list.
  ''' </summary>
  Public Function PHPCodeComplete_in()
    ' Here we handle PHP autocomplete for "in_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_array", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' include plus _once gives include_once; this is the sole entry, shown at the caret in the same
  ''' way as every larger list.
  ''' </summary>
  Public Function PHPCodeComplete_include()
    ' Here we handle PHP autocomplete for "include_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_once", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Eighteen ingres endings from _autocommit to _rollback. Both _connect and _pconnect appear, and
  ''' the six _field_ endings are separate entries, so each completes to its own full name.
  ''' </summary>
  Public Function PHPCodeComplete_ingres()
    ' Here we handle PHP autocomplete for "ingres_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_autocommit", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_commit", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_connect", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_length", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_name", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_nullable", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_precision", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_scale", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_field_type", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_query", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rollback", 8)
    ' Closes the batch of eighteen entries before the position is set; moving the position or
    ' visibility step above this line would show the list before loading is finished.
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Five ini endings. _get and _get_all are distinct entries, so ini_get and ini_get_all appear
  ''' side by side and the writer picks the one wanted.
  ''' </summary>
  Public Function PHPCodeComplete_ini()
    ' Here we handle PHP autocomplete for "ini_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_alter", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_all", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_restore", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Twenty-four ircg endings from _channel_mode to _whois. Paired names such as _ignore_add and
  ''' _ignore_del, or _nickname_escape and _nickname_unescape, are each listed in full.
  ''' </summary>
  Public Function PHPCodeComplete_ircg()
    ' Here we handle PHP autocomplete for "ircg_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_channel_mode", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_disconnect", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_error_msg", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_username", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_html_encode", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ignore_add", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ignore_del", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_is_conn_alive", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_join", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_kick", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_lookup_format_messages", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_nick", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_nickname_escape", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_nickname_unescape", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_notice", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_part", 8)
    ' _pconnect appears here and in the ingres list too; the lists never share entries, since each
    ' method clears the control first and loads only its own prefix.
    Me.SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_register_format_messages", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_current", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_file", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_on_die", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_topic", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_whois", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Twenty-eight endings for is. Near-identical spellings such as _writable and _writeable, or
  ''' _int, _integer and _long, stay as separate entries because each completes to its own PHP
  ''' function name.
  ''' </summary>
  Public Function PHPCodeComplete_is()
    ' Here we handle PHP autocomplete for "is_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    ' The shortest ending, _a, still needs its underscore: is plus _a gives is_a.
    Me.SyntaxBoxControl1.AutoListAdd("_a", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_array", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_bool", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_callable", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_dir", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_double", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_executable", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_file", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_finite", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_float", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_infinite", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_int", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_integer", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_link", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_long", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_nan", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_null", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_numeric", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_object", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_readable", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_real", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_resource", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_scalar", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_string", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_subclass_of", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_uploaded_file", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_writable", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_writeable", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    ' Anchored at the caret after all twenty-eight entries are loaded, the same as every other
    ' method.
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Two java endings that share the _last_exception_ stem, differing only in _clear and _get at
  ''' the end.
  ''' </summary>
  Public Function PHPCodeComplete_java()
    ' Here we handle PHP autocomplete for "java_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_last_exception_clear", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_last_exception_get", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' One ending, lcg plus _value giving lcg_value; the full sequence still runs, so the old list is
  ''' cleared and the new one placed at the caret.
  ''' </summary>
  Public Function PHPCodeComplete_lcg()
    ' Here we handle PHP autocomplete for "lcg_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_value", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Forty-two ldap endings from _8859_to_t61 to _unbind. Endings that begin with a digit, such as
  ''' _8859_to_t61, sort before the letters, matching the alphabetical order used throughout.
  ''' </summary>
  Public Function PHPCodeComplete_ldap()
    ' Here we handle PHP autocomplete for "ldap_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_8859_to_t61", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_add", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_bind", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_compare", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_connect", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_count_entries", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_delete", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_dn2ufn", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_err2str", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_errno", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_error", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_explode_dn", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_first_attribute", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_first_entry", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_first_reference", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_free_result", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_attributes", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_dn", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_entries", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_option", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_values", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_values_len", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_list", 8)
    ' The three _mod_ endings come before _modify because the underscore sorts ahead of letters in
    ' this ordering; new entries should follow the same rule to stay in sequence.
    Me.SyntaxBoxControl1.AutoListAdd("_mod_add", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mod_del", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_mod_replace", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_modify", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_next_attribute", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_next_entry", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_next_reference", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_parse_reference", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_parse_result", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_read", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rename", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_search", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_option", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_set_rebind_proc", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_sort", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_start_tls", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_t61_to_8859", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_unbind", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Thirteen mailparse endings. Most share the _msg_ stem, so a writer sees the whole
  ''' message-handling family together in one list.
  ''' </summary>
  Public Function PHPCodeComplete_mailparse()
    ' Here we handle PHP autocomplete for "mailparse_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    ' The longest ending in this list; entries are passed whole, with no shortening, so the list
    ' shows it exactly as it will be inserted.
    Me.SyntaxBoxControl1.AutoListAdd("_determine_best_xfer_encoding", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_create", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_extract_part", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_extract_part_file", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_free", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_get_part", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_get_part_data", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_get_structure", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_parse", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_msg_parse_file", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rfc822_parse_addresses", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_stream_encode", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_uudecode_all", 8)
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Forty-five mb endings, the second-largest list after imap; ten of them share the _ereg_search
  ''' stem or the _ereg prefix, so those sit together in the sorted list.
  ''' </summary>
  Public Function PHPCodeComplete_mb()
    ' Here we handle PHP autocomplete for "mb_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_convert_case", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_convert_encoding", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_convert_kana", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_convert_variables", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_decode_mimeheader", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_decode_numericentity", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_detect_encoding", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_detect_order", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_encode_mimeheader", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_encode_numericentity", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_match", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_replace", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_getpos", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_getregs", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_init", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_pos", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_regs", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_ereg_search_setpos", 8)
    ' _eregi and _eregi_replace follow every _ereg_ entry, since the underscore after ereg sorts
    ' ahead of the letter i.
    Me.SyntaxBoxControl1.AutoListAdd("_eregi", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_eregi_replace", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_get_info", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_http_input", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_http_output", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_internal_encoding", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_language", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_output_handler", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_parse_str", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_preferred_mime_name", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_regex_encoding", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_regex_set_options", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_send_mail", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_split", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strcut", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strimwidth", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strlen", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strpos", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strrpos", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strtolower", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strtoupper", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_strwidth", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_substitute_character", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_substr", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_substr_count", 8)
    ' Ends the forty-five entry batch; positioning and showing still happen after it.
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function

  ''' <summary>
  ''' Forty mcal endings. Thirteen of them start with _event_set_, including five _recur_ variants,
  ''' and two more start with _event_, so the event calls form one block in the list.
  ''' </summary>
  Public Function PHPCodeComplete_mcal()
    ' Here we handle PHP autocomplete for "mcal_"
    On Error Resume Next
    cp = Me.SyntaxBoxControl1.Caret.Position
    Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
    Me.SyntaxBoxControl1.AutoListClear()
    Me.SyntaxBoxControl1.AutoListBeginLoad()
    Me.SyntaxBoxControl1.AutoListAdd("_append_event", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_create_calendar", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_date_compare", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_date_valid", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_day_of_week", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_day_of_year", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_days_in_month", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_delete_calendar", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_delete_event", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_add_attribute", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_init", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_alarm", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_category", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_class", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_description", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_end", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_daily", 8)
    ' The monthly recurrence endings differ only in _mday and _wday, so both appear as separate
    ' choices.
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_monthly_mday", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_monthly_wday", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_none", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_weekly", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_recur_yearly", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_start", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_event_set_title", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_expunge", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_current_stream_event", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_fetch_event", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_is_leap_year", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_list_alarms", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_list_events", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_next_recurrence", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_open", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_popen", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_rename_calendar", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_reopen", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_snooze", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_store_event", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_time_valid", 8)
    Me.SyntaxBoxControl1.AutoListAdd("_week_of_year", 8)
    ' Closes the last list in this file; as in every method, placing and showing follow only after
    ' loading ends.
    Me.SyntaxBoxControl1.AutoListEndLoad()
    Me.SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
    ' Made visible last, with the list anchored at the caret and holding only the mcal endings.
    Me.SyntaxBoxControl1.AutoListVisible = True
  End Function


End Class
