Option Compare Text
Imports System.Configuration.Install
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Windows.Forms.ControlBindingsCollection
Imports System.Windows.Forms.HtmlWindow
Imports System.Windows.Forms.Binding
Imports System.Windows.Forms.PropertyManager
Imports System.Windows.Forms.ToolBar
Imports System.Windows.Forms.ToolBarButton
Imports Microsoft.VisualBasic
Imports System
Imports System.IO.File
Imports Microsoft.Win32
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports VeldaZa.Reg
Imports VeldaZa.FX
Imports System.Runtime.InteropServices
Imports VeldaZa.Globals
Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offers completions for the typed prefix "print". Each entry is only the rest of a PHP
    ''' function name, starting at the underscore, so picking "_r" after "print" gives "print_r".
    ''' The names beginning "printer" live in their own method, so they never show up here. No As
    ''' clause and no return value is assigned, so the function returns Nothing as Object.
    ''' </summary>
    Function PHPCodeComplete_print()
        ' With On Error Resume Next, an exception on any line below is dropped and the next line
        ' runs. If the control is Nothing, for example, every step fails in turn, no list appears
        ' and no error reaches the caller.
        On Error Resume Next
        ' The caret is recorded first, before any step that touches the list, so cp is updated
        ' even if a later step fails and is skipped.
        cp = SyntaxBoxControl1.Caret.Position
        ' Assigning the icons on every call ties the icon index used below to ImageListAuto, even
        ' if another part of the form has set AutoListIcons in the meantime.
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing before loading matters because all methods share one auto list. Without it,
        ' entries left from an earlier prefix, such as the thirty-one printer names, would mix
        ' with this one.
        SyntaxBoxControl1.AutoListClear()
        ' BeginLoad and EndLoad bracket every AutoListAdd call in each method; entries are only
        ' ever added between them.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' The second argument is the icon index into ImageListAuto. Every entry in every method
        ' passes 8, so all suggestions share one icon, and changing it means editing every
        ' AutoListAdd call.
        SyntaxBoxControl1.AutoListAdd("_r", 8)
        ' The load is closed before the list is placed and shown, so the popup never opens on a
        ' half-filled list.
        SyntaxBoxControl1.AutoListEndLoad()
        ' The list is anchored at the caret's column X and row Y, read again here rather than from
        ' cp. With the caret at column 5 of row 2, right after a typed "print", the popup opens at
        ' TextPoint(5, 2).
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        ' Visibility is set last, so the popup appears only once it is filled and placed. Setting
        ' it earlier would show the old or empty list at the old position.
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Follows the same steps as the print method, for the prefix "printer", with thirty-one
    ''' entries; "_open" completes "printer_open". The entries run in alphabetical order, so insert
    ''' new ones in place to keep the list sorted like the rest.
    ''' </summary>
    Function PHPCodeComplete_printer()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_abort", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_create_brush", 8)
        SyntaxBoxControl1.AutoListAdd("_create_dc", 8)
        SyntaxBoxControl1.AutoListAdd("_create_font", 8)
        SyntaxBoxControl1.AutoListAdd("_create_pen", 8)
        SyntaxBoxControl1.AutoListAdd("_delete_brush", 8)
        SyntaxBoxControl1.AutoListAdd("_delete_dc", 8)
        SyntaxBoxControl1.AutoListAdd("_delete_font", 8)
        SyntaxBoxControl1.AutoListAdd("_delete_pen", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_bmp", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_chord", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_elipse", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_line", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_pie", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_rectangle", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_roundrect", 8)
        SyntaxBoxControl1.AutoListAdd("_draw_text", 8)
        SyntaxBoxControl1.AutoListAdd("_end_doc", 8)
        SyntaxBoxControl1.AutoListAdd("_end_page", 8)
        SyntaxBoxControl1.AutoListAdd("_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_list", 8)
        SyntaxBoxControl1.AutoListAdd("_logical_fontheight", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_select_brush", 8)
        SyntaxBoxControl1.AutoListAdd("_select_font", 8)
        SyntaxBoxControl1.AutoListAdd("_select_pen", 8)
        SyntaxBoxControl1.AutoListAdd("_set_option", 8)
        SyntaxBoxControl1.AutoListAdd("_start_doc", 8)
        SyntaxBoxControl1.AutoListAdd("_start_page", 8)
        SyntaxBoxControl1.AutoListAdd("_write", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "proc", for example "_open" giving "proc_open". "_close" and "_open" also
    ''' appear under printer and shmop. They do not clash, because each method clears the shared
    ''' list before loading its own entries.
    ''' </summary>
    Function PHPCodeComplete_proc()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_get_status", 8)
        SyntaxBoxControl1.AutoListAdd("_nice", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_terminate", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "pspell", seventeen entries; "_check" gives "pspell_check". The "_config_"
    ''' entries sit together because of the alphabetical order, which also places "_new" before
    ''' "_new_config" and "_new_personal".
    ''' </summary>
    Function PHPCodeComplete_pspell()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_to_personal", 8)
        SyntaxBoxControl1.AutoListAdd("_add_to_session", 8)
        SyntaxBoxControl1.AutoListAdd("_check", 8)
        SyntaxBoxControl1.AutoListAdd("_clear_session", 8)
        SyntaxBoxControl1.AutoListAdd("_config_create", 8)
        SyntaxBoxControl1.AutoListAdd("_config_ignore", 8)
        SyntaxBoxControl1.AutoListAdd("_config_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_config_personal", 8)
        SyntaxBoxControl1.AutoListAdd("_config_repl", 8)
        SyntaxBoxControl1.AutoListAdd("_config_runtogether", 8)
        SyntaxBoxControl1.AutoListAdd("_config_save_repl", 8)
        SyntaxBoxControl1.AutoListAdd("_new", 8)
        SyntaxBoxControl1.AutoListAdd("_new_config", 8)
        SyntaxBoxControl1.AutoListAdd("_new_personal", 8)
        SyntaxBoxControl1.AutoListAdd("_save_wordlist", 8)
        SyntaxBoxControl1.AutoListAdd("_store_replacement", 8)
        SyntaxBoxControl1.AutoListAdd("_suggest", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "qdom", just two entries, "_error" and "_tree".
    ''' </summary>
    Function PHPCodeComplete_qdom()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_tree", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "quoted", with the single entry "_printable_decode". Even with one choice
    ''' the popup is still filled and shown, and the user picks the entry rather than having it
    ''' inserted directly.
    ''' </summary>
    Function PHPCodeComplete_quoted()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_printable_decode", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "read", with the single entry "_exif_data". The readline names are loaded
    ''' only by their own method, so this list never offers "_add_history".
    ''' </summary>
    Function PHPCodeComplete_read()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_exif_data", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "readline", seven entries: five history calls plus "_completion_function"
    ''' and "_info". For example, "_add_history" gives "readline_add_history".
    ''' </summary>
    Function PHPCodeComplete_readline()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_history", 8)
        SyntaxBoxControl1.AutoListAdd("_clear_history", 8)
        SyntaxBoxControl1.AutoListAdd("_completion_function", 8)
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_list_history", 8)
        SyntaxBoxControl1.AutoListAdd("_read_history", 8)
        SyntaxBoxControl1.AutoListAdd("_write_history", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "recode", "_file" and "_string". The sha1 method also offers "_file", but
    ''' the two lists never mix because each load starts with a clear.
    ''' </summary>
    Function PHPCodeComplete_recode()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_file", 8)
        SyntaxBoxControl1.AutoListAdd("_string", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "register", "_shutdown_function" and "_tick_function", giving
    ''' "register_shutdown_function" and "register_tick_function".
    ''' </summary>
    Function PHPCodeComplete_register()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_shutdown_function", 8)
        SyntaxBoxControl1.AutoListAdd("_tick_function", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "require", with the single entry "_once", which gives "require_once".
    ''' </summary>
    Function PHPCodeComplete_require()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_once", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "restore": "_error_handler" and "_include_path". The set method offers the
    ''' same two suffixes among its five entries, so adding a pair here likely means checking the
    ''' set list as well.
    ''' </summary>
    Function PHPCodeComplete_restore()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_error_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_include_path", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "sem", four entries. "_remove" also appears in the shm list, and each method
    ''' loads its own copy.
    ''' </summary>
    Function PHPCodeComplete_sem()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_acquire", 8)
        SyntaxBoxControl1.AutoListAdd("_get", 8)
        SyntaxBoxControl1.AutoListAdd("_release", 8)
        SyntaxBoxControl1.AutoListAdd("_remove", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "sesam", eighteen entries covering connect, query, fetch and transaction
    ''' calls; "_connect" gives "sesam_connect".
    ''' </summary>
    Function PHPCodeComplete_sesam()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_commit", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_diagnostic", 8)
        SyntaxBoxControl1.AutoListAdd("_disconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_errormsg", 8)
        SyntaxBoxControl1.AutoListAdd("_execimm", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_result", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_array", 8)
        SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        SyntaxBoxControl1.AutoListAdd("_seek_row", 8)
        SyntaxBoxControl1.AutoListAdd("_settransaction", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "session", nineteen entries; "_start" gives "session_start".
    ''' "_regenerate_id" comes before "_register" because the order is by character, and "_rege"
    ''' then differs at "n" against "i".
    ''' </summary>
    Function PHPCodeComplete_session()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_cache_expire", 8)
        SyntaxBoxControl1.AutoListAdd("_cache_limiter", 8)
        SyntaxBoxControl1.AutoListAdd("_decode", 8)
        SyntaxBoxControl1.AutoListAdd("_destroy", 8)
        SyntaxBoxControl1.AutoListAdd("_encode", 8)
        SyntaxBoxControl1.AutoListAdd("_get_cookie_params", 8)
        SyntaxBoxControl1.AutoListAdd("_id", 8)
        SyntaxBoxControl1.AutoListAdd("_is_registered", 8)
        SyntaxBoxControl1.AutoListAdd("_module_name", 8)
        SyntaxBoxControl1.AutoListAdd("_name", 8)
        SyntaxBoxControl1.AutoListAdd("_regenerate_id", 8)
        SyntaxBoxControl1.AutoListAdd("_register", 8)
        SyntaxBoxControl1.AutoListAdd("_save_path", 8)
        SyntaxBoxControl1.AutoListAdd("_set_cookie_params", 8)
        SyntaxBoxControl1.AutoListAdd("_set_save_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_start", 8)
        SyntaxBoxControl1.AutoListAdd("_unregister", 8)
        SyntaxBoxControl1.AutoListAdd("_unset", 8)
        SyntaxBoxControl1.AutoListAdd("_write_close", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "set", five entries. "_time_limit" gives "set_time_limit"; "_error_handler"
    ''' and "_include_path" match the restore list.
    ''' </summary>
    Function PHPCodeComplete_set()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_error_handler", 8)
        SyntaxBoxControl1.AutoListAdd("_file_buffer", 8)
        SyntaxBoxControl1.AutoListAdd("_include_path", 8)
        SyntaxBoxControl1.AutoListAdd("_magic_quotes_runtime", 8)
        SyntaxBoxControl1.AutoListAdd("_time_limit", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "sha1"; the digit is part of the prefix, so "_file" gives "sha1_file".
    ''' </summary>
    Function PHPCodeComplete_sha1()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_file", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "shell", with the single entry "_exec", giving "shell_exec".
    ''' </summary>
    Function PHPCodeComplete_shell()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_exec", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "shm", six entries for attaching to a segment and reading or writing its
    ''' variables; "_get_var" gives "shm_get_var".
    ''' </summary>
    Function PHPCodeComplete_shm()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_attach", 8)
        SyntaxBoxControl1.AutoListAdd("_detach", 8)
        SyntaxBoxControl1.AutoListAdd("_get_var", 8)
        SyntaxBoxControl1.AutoListAdd("_put_var", 8)
        SyntaxBoxControl1.AutoListAdd("_remove", 8)
        SyntaxBoxControl1.AutoListAdd("_remove_var", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "shmop", six entries. This is a separate list from shm, so typing "shmop"
    ''' offers "_read" and "_size" and not "_put_var".
    ''' </summary>
    Function PHPCodeComplete_shmop()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_delete", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_read", 8)
        SyntaxBoxControl1.AutoListAdd("_size", 8)
        SyntaxBoxControl1.AutoListAdd("_write", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "show", with the single entry "_source", giving "show_source".
    ''' </summary>
    Function PHPCodeComplete_show()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_source", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "snmp", "_get_quick_print" and "_set_quick_print".
    ''' </summary>
    Function PHPCodeComplete_snmp()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_get_quick_print", 8)
        SyntaxBoxControl1.AutoListAdd("_set_quick_print", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "socket", the largest list here with thirty-eight entries. "_get_status"
    ''' sorts before "_getpeername" because an underscore comes before lowercase letters, and
    ''' "_set_block", "_set_blocking" and "_set_nonblock" stay next to each other in that order.
    ''' </summary>
    Function PHPCodeComplete_socket()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_accept", 8)
        SyntaxBoxControl1.AutoListAdd("_bind", 8)
        SyntaxBoxControl1.AutoListAdd("_clear_error", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_create", 8)
        SyntaxBoxControl1.AutoListAdd("_create_listen", 8)
        SyntaxBoxControl1.AutoListAdd("_create_pair", 8)
        SyntaxBoxControl1.AutoListAdd("_get_option", 8)
        SyntaxBoxControl1.AutoListAdd("_get_status", 8)
        SyntaxBoxControl1.AutoListAdd("_getpeername", 8)
        SyntaxBoxControl1.AutoListAdd("_getsockname", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_add", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_alloc", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_delete", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_fetch", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_free", 8)
        SyntaxBoxControl1.AutoListAdd("_iovec_set", 8)
        SyntaxBoxControl1.AutoListAdd("_last_error", 8)
        SyntaxBoxControl1.AutoListAdd("_listen", 8)
        SyntaxBoxControl1.AutoListAdd("_read", 8)
        SyntaxBoxControl1.AutoListAdd("_readv", 8)
        SyntaxBoxControl1.AutoListAdd("_recv", 8)
        SyntaxBoxControl1.AutoListAdd("_recvfrom", 8)
        SyntaxBoxControl1.AutoListAdd("_recvmsg", 8)
        SyntaxBoxControl1.AutoListAdd("_select", 8)
        SyntaxBoxControl1.AutoListAdd("_send", 8)
        SyntaxBoxControl1.AutoListAdd("_sendmsg", 8)
        SyntaxBoxControl1.AutoListAdd("_sendto", 8)
        SyntaxBoxControl1.AutoListAdd("_set_block", 8)
        SyntaxBoxControl1.AutoListAdd("_set_blocking", 8)
        SyntaxBoxControl1.AutoListAdd("_set_nonblock", 8)
        SyntaxBoxControl1.AutoListAdd("_set_option", 8)
        SyntaxBoxControl1.AutoListAdd("_set_timeout", 8)
        SyntaxBoxControl1.AutoListAdd("_shutdown", 8)
        SyntaxBoxControl1.AutoListAdd("_strerror", 8)
        SyntaxBoxControl1.AutoListAdd("_write", 8)
        SyntaxBoxControl1.AutoListAdd("_writev", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "sql", with the single entry "_regcase", giving "sql_regcase".
    ''' </summary>
    Function PHPCodeComplete_sql()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_regcase", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
    ''' <summary>
    ''' Completions for "str", eight entries; "_ireplace" comes before "_pad" and "_replace" by the
    ''' same alphabetical rule, and "_replace" gives "str_replace".
    ''' </summary>
    Function PHPCodeComplete_str()
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_ireplace", 8)
        SyntaxBoxControl1.AutoListAdd("_pad", 8)
        SyntaxBoxControl1.AutoListAdd("_repeat", 8)
        SyntaxBoxControl1.AutoListAdd("_replace", 8)
        SyntaxBoxControl1.AutoListAdd("_rot13", 8)
        SyntaxBoxControl1.AutoListAdd("_shuffle", 8)
        SyntaxBoxControl1.AutoListAdd("_split", 8)
        SyntaxBoxControl1.AutoListAdd("_word_count", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, _
        SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
End Class
