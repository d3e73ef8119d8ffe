Option Compare Text
Option Explicit On 

Imports System.Runtime.Remoting

Imports Microsoft.Win32

Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinMaskedEdit

Imports Compona.Dialogs

Imports Keyoti.RapidSpell

Imports NineRays.Windows.Forms.Magnetic
Imports VeldaZa.Expander

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text

Imports System.Windows.Forms.Design

Imports mshtml
Imports Microsoft.JScript

Imports Syncfusion.Edit
Imports Syncfusion.Edit.Configuration
Imports Syncfusion.Shared
Imports System.Drawing.Design
Imports Syncfusion.Windows.Forms.Grid

Imports Comzept.Genesis.NetRix.Editor


Imports System.Web

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form


#Region " Hallows Begin"

#Region "Variables"

#Region "Form 'EditDocument'"

#End Region


#End Region


#End Region

    ''' <summary>
    ''' Builds and shows the completion list for the ccvs family. No value is ever assigned to the
    ''' function name, so it always returns Nothing and is called only for its effect on the
    ''' control. Every method below repeats the same steps in this order and differs only in the
    ''' suffixes it adds.
    ''' </summary>
    Public Function PHPCodeComplete_ccvs() As Object
        ' From here on, any runtime error is skipped and the next line runs. A failing add
        ' therefore still lets the remaining entries load and the list appear, and no exception
        ' ever reaches the caller.
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        ' Clearing comes before loading so the previous family's entries are removed. Without it,
        ' calling this after PHPCodeComplete_curl would list _init twice, because both families
        ' contain that suffix.
        SyntaxBoxControl1.AutoListClear()
        ' All AutoListAdd calls sit between BeginLoad and EndLoad, and the list is positioned and
        ' made visible only after EndLoad. New entries must be added inside this bracket, not
        ' after it.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Suffixes keep their leading underscore so that, placed after the typed family prefix,
        ' they spell the full name: ccvs followed by _add reads ccvs_add. The second argument is
        ' the image index into ImageListAuto.
        SyntaxBoxControl1.AutoListAdd("_add", 8)
        SyntaxBoxControl1.AutoListAdd("_auth", 8)
        SyntaxBoxControl1.AutoListAdd("_command", 8)
        SyntaxBoxControl1.AutoListAdd("_count", 8)
        SyntaxBoxControl1.AutoListAdd("_delete", 8)
        SyntaxBoxControl1.AutoListAdd("_done", 8)
        SyntaxBoxControl1.AutoListAdd("_init", 8)
        SyntaxBoxControl1.AutoListAdd("_lookup", 8)
        SyntaxBoxControl1.AutoListAdd("_new", 8)
        SyntaxBoxControl1.AutoListAdd("_report", 8)
        SyntaxBoxControl1.AutoListAdd("_return", 8)
        SyntaxBoxControl1.AutoListAdd("_reverse", 8)
        SyntaxBoxControl1.AutoListAdd("_sale", 8)
        SyntaxBoxControl1.AutoListAdd("_status", 8)
        SyntaxBoxControl1.AutoListAdd("_textvalue", 8)
        SyntaxBoxControl1.AutoListAdd("_void", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        ' The list is anchored at a new TextPoint built from the caret's current X and Y. The
        ' caret is read again here rather than taken from cp, so both reflect the same moment only
        ' because nothing in between moves the caret.
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Making the list visible is the last step, so the user sees it only once it is filled and
        ' anchored.
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Lists the com family suffixes, using the same clear, load, anchor and show sequence. Entries
    ''' are kept in alphabetical order, which places _load directly above _load_typelib and groups
    ''' the three _prop entries together.
    ''' </summary>
    Public Function PHPCodeComplete_com() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Typed com plus the chosen _addref spells com_addref.
        SyntaxBoxControl1.AutoListAdd("_addref", 8)
        SyntaxBoxControl1.AutoListAdd("_get", 8)
        SyntaxBoxControl1.AutoListAdd("_invoke", 8)
        SyntaxBoxControl1.AutoListAdd("_isenum", 8)
        SyntaxBoxControl1.AutoListAdd("_load", 8)
        SyntaxBoxControl1.AutoListAdd("_load_typelib", 8)
        SyntaxBoxControl1.AutoListAdd("_propget", 8)
        SyntaxBoxControl1.AutoListAdd("_propput", 8)
        SyntaxBoxControl1.AutoListAdd("_propset", 8)
        SyntaxBoxControl1.AutoListAdd("_release", 8)
        SyntaxBoxControl1.AutoListAdd("_set", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Lists the three connection suffixes. _status also appears in the ccvs list, but only one
    ''' copy is ever shown, because each method clears the list before loading its own.
    ''' </summary>
    Public Function PHPCodeComplete_connection() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_aborted", 8)
        SyntaxBoxControl1.AutoListAdd("_status", 8)
        SyntaxBoxControl1.AutoListAdd("_timeout", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' A list with a single entry still runs the full clear, load, anchor and show sequence, so the
    ''' pop-up appears even when there is only one choice: convert plus _cyr_string.
    ''' </summary>
    Public Function PHPCodeComplete_convert() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_cyr_string", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Single-entry list for the count prefix. Picking _chars gives count_chars; the method name's
    ''' suffix matches the prefix the list completes.
    ''' </summary>
    Public Function PHPCodeComplete_count() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_chars", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the cpdf family, the longest list in this file at 72 entries. All of them are added
    ''' inside one BeginLoad and EndLoad pair, and the list is shown only after the whole batch is
    ''' in.
    ''' </summary>
    Public Function PHPCodeComplete_cpdf() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_annotation", 8)
        SyntaxBoxControl1.AutoListAdd("_add_outline", 8)
        SyntaxBoxControl1.AutoListAdd("_arc", 8)
        SyntaxBoxControl1.AutoListAdd("_begin_text", 8)
        SyntaxBoxControl1.AutoListAdd("_circle", 8)
        SyntaxBoxControl1.AutoListAdd("_clip", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_closepath", 8)
        ' Alphabetical order places the _closepath variants together: _closepath, then
        ' _closepath_fill_stroke, then _closepath_stroke.
        SyntaxBoxControl1.AutoListAdd("_closepath_fill_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_closepath_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_continue_text", 8)
        SyntaxBoxControl1.AutoListAdd("_curveto", 8)
        SyntaxBoxControl1.AutoListAdd("_end_text", 8)
        SyntaxBoxControl1.AutoListAdd("_fill", 8)
        SyntaxBoxControl1.AutoListAdd("_fill_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_finalize", 8)
        SyntaxBoxControl1.AutoListAdd("_finalize_page", 8)
        SyntaxBoxControl1.AutoListAdd("_global_set_document_limits", 8)
        SyntaxBoxControl1.AutoListAdd("_import_jpeg", 8)
        SyntaxBoxControl1.AutoListAdd("_lineto", 8)
        SyntaxBoxControl1.AutoListAdd("_moveto", 8)
        SyntaxBoxControl1.AutoListAdd("_newpath", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_output_buffer", 8)
        SyntaxBoxControl1.AutoListAdd("_page_init", 8)
        SyntaxBoxControl1.AutoListAdd("_place_inline_image", 8)
        SyntaxBoxControl1.AutoListAdd("_rect", 8)
        SyntaxBoxControl1.AutoListAdd("_restore", 8)
        SyntaxBoxControl1.AutoListAdd("_rlineto", 8)
        SyntaxBoxControl1.AutoListAdd("_rmoveto", 8)
        SyntaxBoxControl1.AutoListAdd("_rotate", 8)
        SyntaxBoxControl1.AutoListAdd("_rotate_text", 8)
        SyntaxBoxControl1.AutoListAdd("_save", 8)
        SyntaxBoxControl1.AutoListAdd("_save_to_file", 8)
        SyntaxBoxControl1.AutoListAdd("_scale", 8)
        ' The _set_ entries, which have an underscore after set, come before the _set entries with
        ' no underscore, such as _setdash. Inserting a new entry in the matching position keeps
        ' this order.
        SyntaxBoxControl1.AutoListAdd("_set_action_url", 8)
        SyntaxBoxControl1.AutoListAdd("_set_char_spacing", 8)
        SyntaxBoxControl1.AutoListAdd("_set_creator", 8)
        SyntaxBoxControl1.AutoListAdd("_set_current_page", 8)
        SyntaxBoxControl1.AutoListAdd("_set_font", 8)
        SyntaxBoxControl1.AutoListAdd("_set_font_directories", 8)
        SyntaxBoxControl1.AutoListAdd("_set_font_map_file", 8)
        SyntaxBoxControl1.AutoListAdd("_set_horiz_scaling", 8)
        SyntaxBoxControl1.AutoListAdd("_set_keywords", 8)
        SyntaxBoxControl1.AutoListAdd("_set_leading", 8)
        SyntaxBoxControl1.AutoListAdd("_set_page_animation", 8)
        SyntaxBoxControl1.AutoListAdd("_set_subject", 8)
        SyntaxBoxControl1.AutoListAdd("_set_text_matrix", 8)
        SyntaxBoxControl1.AutoListAdd("_set_text_pos", 8)
        SyntaxBoxControl1.AutoListAdd("_set_text_rendering", 8)
        SyntaxBoxControl1.AutoListAdd("_set_text_rise", 8)
        SyntaxBoxControl1.AutoListAdd("_set_title", 8)
        SyntaxBoxControl1.AutoListAdd("_set_viewer_preferences", 8)
        SyntaxBoxControl1.AutoListAdd("_set_word_spacing", 8)
        SyntaxBoxControl1.AutoListAdd("_setdash", 8)
        SyntaxBoxControl1.AutoListAdd("_setflat", 8)
        SyntaxBoxControl1.AutoListAdd("_setgray", 8)
        SyntaxBoxControl1.AutoListAdd("_setgray_fill", 8)
        SyntaxBoxControl1.AutoListAdd("_setgray_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_setlinecap", 8)
        SyntaxBoxControl1.AutoListAdd("_setlinejoin", 8)
        SyntaxBoxControl1.AutoListAdd("_setlinewidth", 8)
        SyntaxBoxControl1.AutoListAdd("_setmiterlimit", 8)
        SyntaxBoxControl1.AutoListAdd("_setrgbcolor", 8)
        SyntaxBoxControl1.AutoListAdd("_setrgbcolor_fill", 8)
        SyntaxBoxControl1.AutoListAdd("_setrgbcolor_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_show", 8)
        SyntaxBoxControl1.AutoListAdd("_show_xy", 8)
        SyntaxBoxControl1.AutoListAdd("_stringwidth", 8)
        SyntaxBoxControl1.AutoListAdd("_stroke", 8)
        SyntaxBoxControl1.AutoListAdd("_text", 8)
        SyntaxBoxControl1.AutoListAdd("_translate", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Shows the four crack suffixes. Like every method here, it replaces the whole list rather
    ''' than adding to it, so earlier entries never carry over.
    ''' </summary>
    Public Function PHPCodeComplete_crack() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_check", 8)
        SyntaxBoxControl1.AutoListAdd("_closedict", 8)
        SyntaxBoxControl1.AutoListAdd("_getlastmessage", 8)
        SyntaxBoxControl1.AutoListAdd("_opendict", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' One-entry list: create plus _function spells create_function. The caret is recorded in cp
    ''' before the list is touched.
    ''' </summary>
    Public Function PHPCodeComplete_create() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_function", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the eleven ctype suffixes in alphabetical order, with _xdigit last. Every entry uses
    ''' icon index 8, so changing the icon means editing each AutoListAdd call.
    ''' </summary>
    Public Function PHPCodeComplete_ctype() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_alnum", 8)
        SyntaxBoxControl1.AutoListAdd("_alpha", 8)
        SyntaxBoxControl1.AutoListAdd("_cntrl", 8)
        SyntaxBoxControl1.AutoListAdd("_digit", 8)
        SyntaxBoxControl1.AutoListAdd("_graph", 8)
        SyntaxBoxControl1.AutoListAdd("_lower", 8)
        SyntaxBoxControl1.AutoListAdd("_print", 8)
        SyntaxBoxControl1.AutoListAdd("_punct", 8)
        SyntaxBoxControl1.AutoListAdd("_space", 8)
        SyntaxBoxControl1.AutoListAdd("_upper", 8)
        SyntaxBoxControl1.AutoListAdd("_xdigit", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the sixteen curl suffixes. _close, _error and _init also appear in other families,
    ''' which is harmless because the list is cleared first.
    ''' </summary>
    Public Function PHPCodeComplete_curl() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_exec", 8)
        SyntaxBoxControl1.AutoListAdd("_getinfo", 8)
        SyntaxBoxControl1.AutoListAdd("_init", 8)
        ' The _multi_ entries sit in a contiguous alphabetical block from _multi_add_handle to
        ' _multi_select, between _init and _setopt.
        SyntaxBoxControl1.AutoListAdd("_multi_add_handle", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_close", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_exec", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_getcontent", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_info_read", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_init", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_remove_handle", 8)
        SyntaxBoxControl1.AutoListAdd("_multi_select", 8)
        SyntaxBoxControl1.AutoListAdd("_setopt", 8)
        SyntaxBoxControl1.AutoListAdd("_version", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Shows the four cybercash suffixes. The caret is read twice, once into cp and once for the
    ''' list anchor, and both reads come before anything that could move it.
    ''' </summary>
    Public Function PHPCodeComplete_cybercash() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_base64_decode", 8)
        SyntaxBoxControl1.AutoListAdd("_base64_encode", 8)
        SyntaxBoxControl1.AutoListAdd("_decr", 8)
        SyntaxBoxControl1.AutoListAdd("_encr", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the six cyrus suffixes. Picking _connect after typing cyrus gives cyrus_connect.
    ''' </summary>
    Public Function PHPCodeComplete_cyrus() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_authenticate", 8)
        SyntaxBoxControl1.AutoListAdd("_bind", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_unbind", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the fourteen dba suffixes. Since errors are skipped line by line, a failure partway
    ''' through would still show a list with the entries that did load.
    ''' </summary>
    Public Function PHPCodeComplete_dba() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_delete", 8)
        SyntaxBoxControl1.AutoListAdd("_exists", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch", 8)
        SyntaxBoxControl1.AutoListAdd("_firstkey", 8)
        SyntaxBoxControl1.AutoListAdd("_handlers", 8)
        SyntaxBoxControl1.AutoListAdd("_insert", 8)
        SyntaxBoxControl1.AutoListAdd("_list", 8)
        SyntaxBoxControl1.AutoListAdd("_nextkey", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_optimize", 8)
        SyntaxBoxControl1.AutoListAdd("_popen", 8)
        SyntaxBoxControl1.AutoListAdd("_replace", 8)
        SyntaxBoxControl1.AutoListAdd("_sync", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the eleven dbase suffixes. _get_record also appears in the dns list, and
    ''' _get_record_with_names follows it directly here in alphabetical order.
    ''' </summary>
    Public Function PHPCodeComplete_dbase() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add_record", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_create", 8)
        SyntaxBoxControl1.AutoListAdd("_delete_record", 8)
        SyntaxBoxControl1.AutoListAdd("_get_record", 8)
        SyntaxBoxControl1.AutoListAdd("_get_record_with_names", 8)
        SyntaxBoxControl1.AutoListAdd("_numfields", 8)
        SyntaxBoxControl1.AutoListAdd("_numrecords", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_pack", 8)
        SyntaxBoxControl1.AutoListAdd("_replace_record", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the forty-seven dbplus suffixes, the second-longest list here. The r-prefixed entries
    ''' from _rchperm to _rzap are interleaved alphabetically with the others rather than grouped
    ''' separately.
    ''' </summary>
    Public Function PHPCodeComplete_dbplus() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_add", 8)
        SyntaxBoxControl1.AutoListAdd("_aql", 8)
        SyntaxBoxControl1.AutoListAdd("_chdir", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_curr", 8)
        SyntaxBoxControl1.AutoListAdd("_errcode", 8)
        SyntaxBoxControl1.AutoListAdd("_errno", 8)
        SyntaxBoxControl1.AutoListAdd("_find", 8)
        SyntaxBoxControl1.AutoListAdd("_first", 8)
        SyntaxBoxControl1.AutoListAdd("_flush", 8)
        SyntaxBoxControl1.AutoListAdd("_freealllocks", 8)
        SyntaxBoxControl1.AutoListAdd("_freelock", 8)
        SyntaxBoxControl1.AutoListAdd("_freerlocks", 8)
        SyntaxBoxControl1.AutoListAdd("_getlock", 8)
        SyntaxBoxControl1.AutoListAdd("_getunique", 8)
        SyntaxBoxControl1.AutoListAdd("_info", 8)
        SyntaxBoxControl1.AutoListAdd("_last", 8)
        SyntaxBoxControl1.AutoListAdd("_lockrel", 8)
        SyntaxBoxControl1.AutoListAdd("_next", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_prev", 8)
        SyntaxBoxControl1.AutoListAdd("_rchperm", 8)
        SyntaxBoxControl1.AutoListAdd("_rcreate", 8)
        SyntaxBoxControl1.AutoListAdd("_rcrtexact", 8)
        SyntaxBoxControl1.AutoListAdd("_rcrtlike", 8)
        SyntaxBoxControl1.AutoListAdd("_resolve", 8)
        SyntaxBoxControl1.AutoListAdd("_restorepos", 8)
        SyntaxBoxControl1.AutoListAdd("_rkeys", 8)
        SyntaxBoxControl1.AutoListAdd("_ropen", 8)
        SyntaxBoxControl1.AutoListAdd("_rquery", 8)
        SyntaxBoxControl1.AutoListAdd("_rrename", 8)
        SyntaxBoxControl1.AutoListAdd("_rsecindex", 8)
        SyntaxBoxControl1.AutoListAdd("_runlink", 8)
        SyntaxBoxControl1.AutoListAdd("_rzap", 8)
        SyntaxBoxControl1.AutoListAdd("_savepos", 8)
        SyntaxBoxControl1.AutoListAdd("_setindex", 8)
        SyntaxBoxControl1.AutoListAdd("_setindexbynumber", 8)
        SyntaxBoxControl1.AutoListAdd("_sql", 8)
        SyntaxBoxControl1.AutoListAdd("_tcl", 8)
        SyntaxBoxControl1.AutoListAdd("_tremove", 8)
        SyntaxBoxControl1.AutoListAdd("_undo", 8)
        SyntaxBoxControl1.AutoListAdd("_undoprepare", 8)
        SyntaxBoxControl1.AutoListAdd("_unlockrel", 8)
        SyntaxBoxControl1.AutoListAdd("_unselect", 8)
        SyntaxBoxControl1.AutoListAdd("_update", 8)
        SyntaxBoxControl1.AutoListAdd("_xlockrel", 8)
        SyntaxBoxControl1.AutoListAdd("_xunlockrel", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the seven dbx suffixes. _close, _connect and _query are shared with the cyrus list,
    ''' but only the most recently called method's entries are shown.
    ''' </summary>
    Public Function PHPCodeComplete_dbx() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_compare", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_escape_string", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_sort", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Single-entry list for the debug prefix. debug is also the start of debugger, which has its
    ''' own method; each method lists only its own suffixes, so _backtrace never appears beside _off
    ''' and _on.
    ''' </summary>
    Public Function PHPCodeComplete_debug() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_backtrace", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Lists the two debugger suffixes: debugger plus _on gives debugger_on.
    ''' </summary>
    Public Function PHPCodeComplete_debugger() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_off", 8)
        SyntaxBoxControl1.AutoListAdd("_on", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the nine dio suffixes in alphabetical order, from _close to _write. As in every
    ''' method, the function returns Nothing.
    ''' </summary>
    Public Function PHPCodeComplete_dio() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_fcntl", 8)
        SyntaxBoxControl1.AutoListAdd("_open", 8)
        SyntaxBoxControl1.AutoListAdd("_read", 8)
        SyntaxBoxControl1.AutoListAdd("_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_stat", 8)
        SyntaxBoxControl1.AutoListAdd("_tcsetattr", 8)
        SyntaxBoxControl1.AutoListAdd("_truncate", 8)
        SyntaxBoxControl1.AutoListAdd("_write", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Lists the two disk suffixes. Picking _free_space after typing disk gives disk_free_space.
    ''' </summary>
    Public Function PHPCodeComplete_disk() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_free_space", 8)
        SyntaxBoxControl1.AutoListAdd("_total_space", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function

    ''' <summary>
    ''' Loads the three dns suffixes. The list is anchored at the caret and shown last, the same as
    ''' in every other method, so all of these pop-ups appear at the caret position cp records.
    ''' </summary>
    Public Function PHPCodeComplete_dns() As Object
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position
        SyntaxBoxControl1.AutoListIcons = ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_check_record", 8)
        SyntaxBoxControl1.AutoListAdd("_get_mx", 8)
        SyntaxBoxControl1.AutoListAdd("_get_record", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New Compona.SourceCode.TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True
    End Function
End Class
