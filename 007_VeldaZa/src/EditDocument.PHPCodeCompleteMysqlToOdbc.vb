Option Compare Text
Option Explicit On 
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared
Imports System.ComponentModel
Imports Syncfusion.Shared
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Docking
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Edit.Execution
Imports Syncfusion.Windows.Forms.Edit.UIAdapters
Imports Syncfusion.Windows.Forms.Tools
Imports Comzept.Genesis.NetRix
Imports Comzept.Genesis.NetRix.WinUI
Imports Comzept.Genesis.NetRix.Classes
Imports Comzept.Genesis.NetRix.[Repository]
Imports System.Net.Mail
Imports System.Web.HttpUtility
Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

	' The editor control embedded in the document

#Region " functions "
    ''' <summary>
    ''' Offers the 48 suffixes that follow "mysql"; each starts with an underscore because it
    ''' completes the typed prefix, so picking "_connect" after "mysql" gives mysql_connect. The
    ''' Function declares no return type and assigns no result, so a caller that reads its value
    ''' gets Nothing as Object.
    ''' </summary>
    Public Function PHPCodeComplete_mysql()
        ' Any error in the body is skipped and execution moves on to the next statement, so no
        ' exception from this function ever reaches the caller, and a failure in one step does not
        ' stop the later steps from running.
        On Error Resume Next
        ' Read first, so cp is updated on every call, even when a later step fails and is skipped.
        cp = SyntaxBoxControl1.Caret.Position
        ' Set again on every call, so the popup uses ImageListAuto no matter which function loaded
        ' it last.
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Clearing first keeps lists from piling up: without it, opening the odbc list after this
        ' one would show both sets, with names such as "_close" and "_connect" listed twice
        ' because both sets contain them.
        SyntaxBoxControl1.AutoListClear()
        ' All AutoListAdd calls sit between AutoListBeginLoad and AutoListEndLoad; any new entry
        ' belongs inside this bracket, not after the end call.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Every entry in every list passes the same second argument, 8, so that value sets no
        ' entry apart from another. The entries are in alphabetical order; placing new ones in
        ' sequence keeps the list easy to scan and makes duplicates easy to spot.
        SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_change_user", 8)
        SyntaxBoxControl1.AutoListAdd("_client_encoding", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_create_db", 8)
        SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_db_name", 8)
        SyntaxBoxControl1.AutoListAdd("_db_query", 8)
        SyntaxBoxControl1.AutoListAdd("_drop_db", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_escape_string", 8)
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
        SyntaxBoxControl1.AutoListAdd("_get_client_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_host_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_proto_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_server_info", 8)
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_insert_id", 8)
        SyntaxBoxControl1.AutoListAdd("_list_dbs", 8)
        SyntaxBoxControl1.AutoListAdd("_list_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_list_processes", 8)
        SyntaxBoxControl1.AutoListAdd("_list_tables", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_ping", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_real_escape_string", 8)
        SyntaxBoxControl1.AutoListAdd("_result", 8)
        SyntaxBoxControl1.AutoListAdd("_select_db", 8)
        SyntaxBoxControl1.AutoListAdd("_stat", 8)
        SyntaxBoxControl1.AutoListAdd("_tablename", 8)
        SyntaxBoxControl1.AutoListAdd("_thread_id", 8)
        SyntaxBoxControl1.AutoListAdd("_unbuffered_query", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        ' The position comes from the caret's current X and Y rather than from cp. No statement in
        ' this function moves the caret, so both give the same place. The position is set before
        ' the popup is made visible, so it opens at the caret.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Showing the popup is the last step. Because errors are skipped, it still runs after an
        ' earlier failure, and the popup can then open with only the entries that were loaded
        ' before the failure.
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Runs the same steps as the mysql list, but with the 76 suffixes of the "mysqli" prefix. Many
    ''' names, such as "_query", "_close" and "_fetch_row", are in both lists; the clear at the
    ''' start makes sure only this set is shown.
    ''' </summary>
    Public Function PHPCodeComplete_mysqli()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        ' Unlike the mysql list, this set includes transaction suffixes such as "_autocommit",
        ' "_commit" and "_rollback". The odbc list also has these, so the same suffix text can
        ' complete different prefixes depending on which function ran.
        SyntaxBoxControl1.AutoListAdd("_autocommit", 8)
        SyntaxBoxControl1.AutoListAdd("_bind_param", 8)
        SyntaxBoxControl1.AutoListAdd("_bind_result", 8)
        SyntaxBoxControl1.AutoListAdd("_change_user", 8)
        SyntaxBoxControl1.AutoListAdd("_character_set_name", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_commit", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_debug", 8)
        SyntaxBoxControl1.AutoListAdd("_disable_reads_from_master", 8)
        SyntaxBoxControl1.AutoListAdd("_disable_rpl_parse", 8)
        SyntaxBoxControl1.AutoListAdd("_dump_debug_info", 8)
        SyntaxBoxControl1.AutoListAdd("_enable_reads_from_master", 8)
        SyntaxBoxControl1.AutoListAdd("_enable_rpl_parse", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_execute", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_field", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_field_direct", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_lengths", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_count", 8)
        SyntaxBoxControl1.AutoListAdd("_field_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_field_tell", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_get_client_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_host_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_proto_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_server_info", 8)
        SyntaxBoxControl1.AutoListAdd("_get_server_version", 8)
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_init", 8)
        SyntaxBoxControl1.AutoListAdd("_insert_id", 8)
        SyntaxBoxControl1.AutoListAdd("_kill", 8)
        SyntaxBoxControl1.AutoListAdd("_master_query", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_options", 8)
        SyntaxBoxControl1.AutoListAdd("_param_count", 8)
        SyntaxBoxControl1.AutoListAdd("_ping", 8)
        ' "_prepare" and "_prepare_result" are kept as separate entries next to each other.
        ' Alphabetical order puts the shorter name first, which is the rule to follow when adding
        ' a name that extends an existing one.
        SyntaxBoxControl1.AutoListAdd("_prepare", 8)
        SyntaxBoxControl1.AutoListAdd("_prepare_result", 8)
        SyntaxBoxControl1.AutoListAdd("_profiler", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_read_query_result", 8)
        SyntaxBoxControl1.AutoListAdd("_real_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_real_escape_string", 8)
        SyntaxBoxControl1.AutoListAdd("_real_query", 8)
        SyntaxBoxControl1.AutoListAdd("_reload", 8)
        SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        ' The "_rpl_" and "_stmt_" groups appear only in this list and not in the mysql list, so
        ' code that switches between the two prefixes changes these groups too.
        SyntaxBoxControl1.AutoListAdd("_rpl_parse_enabled", 8)
        SyntaxBoxControl1.AutoListAdd("_rpl_probe", 8)
        SyntaxBoxControl1.AutoListAdd("_rpl_query_type", 8)
        SyntaxBoxControl1.AutoListAdd("_select_db", 8)
        SyntaxBoxControl1.AutoListAdd("_send_long_data", 8)
        SyntaxBoxControl1.AutoListAdd("_send_query", 8)
        SyntaxBoxControl1.AutoListAdd("_slave_query", 8)
        SyntaxBoxControl1.AutoListAdd("_ssl_set", 8)
        SyntaxBoxControl1.AutoListAdd("_stat", 8)
        SyntaxBoxControl1.AutoListAdd("_stmt_affected_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_stmt_close", 8)
        SyntaxBoxControl1.AutoListAdd("_stmt_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_stmt_error", 8)
        SyntaxBoxControl1.AutoListAdd("_stmt_store_result", 8)
        SyntaxBoxControl1.AutoListAdd("_store_result", 8)
        SyntaxBoxControl1.AutoListAdd("_thread_id", 8)
        SyntaxBoxControl1.AutoListAdd("_thread_safe", 8)
        SyntaxBoxControl1.AutoListAdd("_use_result", 8)
        SyntaxBoxControl1.AutoListAdd("_warning_count", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function


    ''' <summary>
    ''' The largest list here: 118 suffixes for the "ncurses" prefix, so typing "ncurses" and
    ''' picking "_getch" gives ncurses_getch. The whole list is cleared and rebuilt on every call,
    ''' so all 118 entries are added each time this prefix is completed.
    ''' </summary>
    Public Function PHPCodeComplete_ncurses()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_addch", 8)
        SyntaxBoxControl1.AutoListAdd("_addchnstr", 8)
        SyntaxBoxControl1.AutoListAdd("_addchstr", 8)
        SyntaxBoxControl1.AutoListAdd("_addnstr", 8)
        SyntaxBoxControl1.AutoListAdd("_addstr", 8)
        SyntaxBoxControl1.AutoListAdd("_assume_default_colors", 8)
        SyntaxBoxControl1.AutoListAdd("_attroff", 8)
        SyntaxBoxControl1.AutoListAdd("_attron", 8)
        SyntaxBoxControl1.AutoListAdd("_attrset", 8)
        SyntaxBoxControl1.AutoListAdd("_baudrate", 8)
        SyntaxBoxControl1.AutoListAdd("_beep", 8)
        SyntaxBoxControl1.AutoListAdd("_bkgd", 8)
        SyntaxBoxControl1.AutoListAdd("_bkgdset", 8)
        SyntaxBoxControl1.AutoListAdd("_border", 8)
        SyntaxBoxControl1.AutoListAdd("_can_change_color", 8)
        SyntaxBoxControl1.AutoListAdd("_cbreak", 8)
        SyntaxBoxControl1.AutoListAdd("_clear", 8)
        SyntaxBoxControl1.AutoListAdd("_clrtobot", 8)
        SyntaxBoxControl1.AutoListAdd("_clrtoeol", 8)
        SyntaxBoxControl1.AutoListAdd("_color_set", 8)
        SyntaxBoxControl1.AutoListAdd("_curs_set", 8)
        SyntaxBoxControl1.AutoListAdd("_def_prog_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_def_shell_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_define_key", 8)
        SyntaxBoxControl1.AutoListAdd("_delay_output", 8)
        SyntaxBoxControl1.AutoListAdd("_delch", 8)
        SyntaxBoxControl1.AutoListAdd("_deleteln", 8)
        SyntaxBoxControl1.AutoListAdd("_delwin", 8)
        SyntaxBoxControl1.AutoListAdd("_doupdate", 8)
        SyntaxBoxControl1.AutoListAdd("_echo", 8)
        SyntaxBoxControl1.AutoListAdd("_echochar", 8)
        SyntaxBoxControl1.AutoListAdd("_end", 8)
        SyntaxBoxControl1.AutoListAdd("_erase", 8)
        SyntaxBoxControl1.AutoListAdd("_erasechar", 8)
        SyntaxBoxControl1.AutoListAdd("_filter", 8)
        SyntaxBoxControl1.AutoListAdd("_flash", 8)
        SyntaxBoxControl1.AutoListAdd("_flushinp", 8)
        SyntaxBoxControl1.AutoListAdd("_getch", 8)
        SyntaxBoxControl1.AutoListAdd("_getmouse", 8)
        SyntaxBoxControl1.AutoListAdd("_halfdelay", 8)
        SyntaxBoxControl1.AutoListAdd("_has_colors", 8)
        SyntaxBoxControl1.AutoListAdd("_has_ic", 8)
        SyntaxBoxControl1.AutoListAdd("_has_il", 8)
        SyntaxBoxControl1.AutoListAdd("_has_key", 8)
        SyntaxBoxControl1.AutoListAdd("_hline", 8)
        SyntaxBoxControl1.AutoListAdd("_inch", 8)
        SyntaxBoxControl1.AutoListAdd("_init", 8)
        SyntaxBoxControl1.AutoListAdd("_init_color", 8)
        SyntaxBoxControl1.AutoListAdd("_init_pair", 8)
        SyntaxBoxControl1.AutoListAdd("_insch", 8)
        SyntaxBoxControl1.AutoListAdd("_insdelln", 8)
        SyntaxBoxControl1.AutoListAdd("_insertln", 8)
        SyntaxBoxControl1.AutoListAdd("_insstr", 8)
        SyntaxBoxControl1.AutoListAdd("_instr", 8)
        SyntaxBoxControl1.AutoListAdd("_isendwin", 8)
        SyntaxBoxControl1.AutoListAdd("_keyok", 8)
        SyntaxBoxControl1.AutoListAdd("_killchar", 8)
        SyntaxBoxControl1.AutoListAdd("_longname", 8)
        SyntaxBoxControl1.AutoListAdd("_mouseinterval", 8)
        SyntaxBoxControl1.AutoListAdd("_mousemask", 8)
        SyntaxBoxControl1.AutoListAdd("_move", 8)
        ' Each "mv" form, such as "_mvaddch" beside "_addch", is its own hard-coded entry. Nothing
        ' derives one name from another, so adding a base name does not add its "mv" form.
        SyntaxBoxControl1.AutoListAdd("_mvaddch", 8)
        SyntaxBoxControl1.AutoListAdd("_mvaddchnstr", 8)
        SyntaxBoxControl1.AutoListAdd("_mvaddchstr", 8)
        SyntaxBoxControl1.AutoListAdd("_mvaddnstr", 8)
        SyntaxBoxControl1.AutoListAdd("_mvaddstr", 8)
        SyntaxBoxControl1.AutoListAdd("_mvcur", 8)
        SyntaxBoxControl1.AutoListAdd("_mvdelch", 8)
        SyntaxBoxControl1.AutoListAdd("_mvgetch", 8)
        SyntaxBoxControl1.AutoListAdd("_mvhline", 8)
        SyntaxBoxControl1.AutoListAdd("_mvinch", 8)
        SyntaxBoxControl1.AutoListAdd("_mvvline", 8)
        SyntaxBoxControl1.AutoListAdd("_mvwaddstr", 8)
        SyntaxBoxControl1.AutoListAdd("_napms", 8)
        SyntaxBoxControl1.AutoListAdd("_newwin", 8)
        SyntaxBoxControl1.AutoListAdd("_nl", 8)
        SyntaxBoxControl1.AutoListAdd("_nocbreak", 8)
        SyntaxBoxControl1.AutoListAdd("_noecho", 8)
        SyntaxBoxControl1.AutoListAdd("_nonl", 8)
        SyntaxBoxControl1.AutoListAdd("_noqiflush", 8)
        SyntaxBoxControl1.AutoListAdd("_noraw", 8)
        SyntaxBoxControl1.AutoListAdd("_putp", 8)
        SyntaxBoxControl1.AutoListAdd("_qiflush", 8)
        SyntaxBoxControl1.AutoListAdd("_raw", 8)
        SyntaxBoxControl1.AutoListAdd("_refresh", 8)
        SyntaxBoxControl1.AutoListAdd("_resetty", 8)
        SyntaxBoxControl1.AutoListAdd("_savetty", 8)
        SyntaxBoxControl1.AutoListAdd("_scr_dump", 8)
        SyntaxBoxControl1.AutoListAdd("_scr_init", 8)
        SyntaxBoxControl1.AutoListAdd("_scr_restore", 8)
        SyntaxBoxControl1.AutoListAdd("_scr_set", 8)
        SyntaxBoxControl1.AutoListAdd("_scrl", 8)
        ' The eleven "_slk_" entries form a block that stays together in alphabetical order,
        ' between "_scrl" and "_standend".
        SyntaxBoxControl1.AutoListAdd("_slk_attr", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_attroff", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_attron", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_attrset", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_clear", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_color", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_init", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_noutrefresh", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_refresh", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_restore", 8)
        SyntaxBoxControl1.AutoListAdd("_slk_touch", 8)
        SyntaxBoxControl1.AutoListAdd("_standend", 8)
        SyntaxBoxControl1.AutoListAdd("_standout", 8)
        SyntaxBoxControl1.AutoListAdd("_start_color", 8)
        SyntaxBoxControl1.AutoListAdd("_termattrs", 8)
        SyntaxBoxControl1.AutoListAdd("_termname", 8)
        SyntaxBoxControl1.AutoListAdd("_timeout", 8)
        SyntaxBoxControl1.AutoListAdd("_typeahead", 8)
        SyntaxBoxControl1.AutoListAdd("_ungetch", 8)
        SyntaxBoxControl1.AutoListAdd("_ungetmouse", 8)
        SyntaxBoxControl1.AutoListAdd("_use_default_colors", 8)
        SyntaxBoxControl1.AutoListAdd("_use_env", 8)
        SyntaxBoxControl1.AutoListAdd("_use_extended_names", 8)
        SyntaxBoxControl1.AutoListAdd("_vidattr", 8)
        SyntaxBoxControl1.AutoListAdd("_vline", 8)
        SyntaxBoxControl1.AutoListAdd("_wrefresh", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function


    ''' <summary>
    ''' A list with one entry: after "nl" the popup offers only "_langinfo", which gives
    ''' nl_langinfo. The full clear, load, position and show steps still run, so the popup opens
    ''' even with a single choice.
    ''' </summary>
    Public Function PHPCodeComplete_nl()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_langinfo", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Offers 14 suffixes for the "notes" prefix, for example "_create_note", which gives
    ''' notes_create_note. "_create_db" and "_drop_db" are also in the mysql list. This causes no
    ''' mixing, because each call clears the popup before loading.
    ''' </summary>
    Public Function PHPCodeComplete_notes()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_body", 8)
        SyntaxBoxControl1.AutoListAdd("_copy_db", 8)
        SyntaxBoxControl1.AutoListAdd("_create_db", 8)
        SyntaxBoxControl1.AutoListAdd("_create_note", 8)
        SyntaxBoxControl1.AutoListAdd("_drop_db", 8)
        SyntaxBoxControl1.AutoListAdd("_find_note", 8)
        SyntaxBoxControl1.AutoListAdd("_header_info", 8)
        SyntaxBoxControl1.AutoListAdd("_list_msgs", 8)
        SyntaxBoxControl1.AutoListAdd("_mark_read", 8)
        SyntaxBoxControl1.AutoListAdd("_mark_unread", 8)
        SyntaxBoxControl1.AutoListAdd("_nav_create", 8)
        SyntaxBoxControl1.AutoListAdd("_search", 8)
        SyntaxBoxControl1.AutoListAdd("_unread", 8)
        SyntaxBoxControl1.AutoListAdd("_version", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function


    ''' <summary>
    ''' Another single-entry list: "_format" completes "number" to number_format. It is kept as its
    ''' own function so the caller can treat every prefix the same way.
    ''' </summary>
    Public Function PHPCodeComplete_number()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_format", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Offers 13 suffixes for the "ob" prefix, for example "_start", which gives ob_start, and
    ''' "_get_clean", which gives ob_get_clean. Because the prefix is only two characters long, what
    ''' the user ends up with depends on the caller choosing this function only when the typed word
    ''' is exactly this prefix.
    ''' </summary>
    Public Function PHPCodeComplete_ob()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_clean", 8)
        SyntaxBoxControl1.AutoListAdd("_end_clean", 8)
        SyntaxBoxControl1.AutoListAdd("_end_flush", 8)
        SyntaxBoxControl1.AutoListAdd("_flush", 8)
        SyntaxBoxControl1.AutoListAdd("_get_clean", 8)
        SyntaxBoxControl1.AutoListAdd("_get_contents", 8)
        SyntaxBoxControl1.AutoListAdd("_get_length", 8)
        SyntaxBoxControl1.AutoListAdd("_get_level", 8)
        SyntaxBoxControl1.AutoListAdd("_get_status", 8)
        SyntaxBoxControl1.AutoListAdd("_gzhandler", 8)
        SyntaxBoxControl1.AutoListAdd("_iconv_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_implicit_flush", 8)
        SyntaxBoxControl1.AutoListAdd("_start", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Offers 45 suffixes for the "odbc" prefix. Some are single words, such as "_columns" or
    ''' "_tables", and others have inner underscores, such as "_fetch_array". Each entry is inserted
    ''' exactly as written here, with no change to its form, so a typo in a string here shows up in
    ''' the user's code.
    ''' </summary>
    Public Function PHPCodeComplete_odbc()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_autocommit", 8)
        SyntaxBoxControl1.AutoListAdd("_binmode", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_close_all", 8)
        SyntaxBoxControl1.AutoListAdd("_columnprivileges", 8)
        SyntaxBoxControl1.AutoListAdd("_columns", 8)
        SyntaxBoxControl1.AutoListAdd("_commit", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_cursor", 8)
        SyntaxBoxControl1.AutoListAdd("_data_source", 8)
        SyntaxBoxControl1.AutoListAdd("_do", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_errormsg", 8)
        SyntaxBoxControl1.AutoListAdd("_exec", 8)
        SyntaxBoxControl1.AutoListAdd("_execute", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_into", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_len", 8)
        SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        SyntaxBoxControl1.AutoListAdd("_field_num", 8)
        SyntaxBoxControl1.AutoListAdd("_field_precision", 8)
        SyntaxBoxControl1.AutoListAdd("_field_scale", 8)
        SyntaxBoxControl1.AutoListAdd("_field_type", 8)
        ' Names such as "_foreignkeys" and "_primarykeys" run their words together with no
        ' underscore, so they sort among the other entries by their full text; keep the order
        ' based on the exact string.
        SyntaxBoxControl1.AutoListAdd("_foreignkeys", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_gettypeinfo", 8)
        SyntaxBoxControl1.AutoListAdd("_longreadlen", 8)
        SyntaxBoxControl1.AutoListAdd("_next_result", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_prepare", 8)
        SyntaxBoxControl1.AutoListAdd("_primarykeys", 8)
        SyntaxBoxControl1.AutoListAdd("_procedurecolumns", 8)
        SyntaxBoxControl1.AutoListAdd("_procedures", 8)
        SyntaxBoxControl1.AutoListAdd("_result", 8)
        SyntaxBoxControl1.AutoListAdd("_result_all", 8)
        SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        SyntaxBoxControl1.AutoListAdd("_setoption", 8)
        SyntaxBoxControl1.AutoListAdd("_specialcolumns", 8)
        SyntaxBoxControl1.AutoListAdd("_statistics", 8)
        SyntaxBoxControl1.AutoListAdd("_tableprivileges", 8)
        SyntaxBoxControl1.AutoListAdd("_tables", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

#End Region


End Class
