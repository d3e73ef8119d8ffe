Option Compare Text
Option Explicit On 


Imports System
Imports System.Data.SqlClient
Imports System.Resources
Imports Compona.Windows.Forms
Imports Compona.SourceCode
Imports Compona.SourceCode.SyntaxDocumentation
Imports Compona.SourceCode.SyntaxDescriptions

Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Edit
Imports Syncfusion.Windows.Forms.Tools
Imports System.Windows.Forms
Imports SortXNET
Imports NetRix
Imports FxLib.Sec
Imports NineRays.Windows.Forms



Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and shows the completion list for the mcrypt prefix. The entries are endings, so
    ''' picking "_cbc" after a typed "mcrypt" yields "mcrypt_cbc". Like every method here, it has no
    ''' return type and never assigns a result, so it returns Nothing and is called only for its
    ''' effect on the editor.
    ''' </summary>
    Public Function PHPCodeComplete_mcrypt()

        ' With errors resumed, a failing statement is skipped and the next one runs, so one bad
        ' entry still lets the rest load and the list appear. If SyntaxBoxControl1 were Nothing,
        ' every statement would fail and be skipped, and the method would return without showing
        ' anything and without reporting an error.
        On Error Resume Next
        ' If reading the caret fails, the error is skipped and cp keeps its previous value. The
        ' list position further down reads the caret again instead of using this copy.
        cp = SyntaxBoxControl1.Caret.Position

        ' Set on each call, so the icons are right no matter which prefix method happens to run
        ' first.
        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing first keeps lists from mixing. Without it, calling the mhash method after this
        ' one would leave these 36 mcrypt endings in front of the 4 mhash ones.
        SyntaxBoxControl1.AutoListClear()
        ' Entries are added only between BeginLoad and EndLoad, and every add below must stay
        ' inside this pair.
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Each ending starts with an underscore because the typed prefix stops just before it.
        ' Every entry in this file passes the same second argument, 8, so no entry is set apart
        ' from another by it.
        SyntaxBoxControl1.AutoListAdd("_cbc", 8)
        SyntaxBoxControl1.AutoListAdd("_cfb", 8)
        SyntaxBoxControl1.AutoListAdd("_create_iv", 8)
        SyntaxBoxControl1.AutoListAdd("_decrypt", 8)
        SyntaxBoxControl1.AutoListAdd("_ecb", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_algorithms_name", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_block_size", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_iv_size", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_key_size", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_modes_name", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_get_supported_key_sizes", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_is_block_algorithm", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_is_block_algorithm_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_is_block_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_enc_self_test", 8)
        SyntaxBoxControl1.AutoListAdd("_encrypt", 8)
        SyntaxBoxControl1.AutoListAdd("_generic", 8)
        SyntaxBoxControl1.AutoListAdd("_generic_deinit", 8)
        SyntaxBoxControl1.AutoListAdd("_generic_end", 8)
        SyntaxBoxControl1.AutoListAdd("_generic_init", 8)
        ' "_get_block_size" also appears in the mhash list. Each list is built on its own, so a
        ' shared ending must be added in every method that needs it.
        SyntaxBoxControl1.AutoListAdd("_get_block_size", 8)
        SyntaxBoxControl1.AutoListAdd("_get_cipher_name", 8)
        SyntaxBoxControl1.AutoListAdd("_get_iv_size", 8)
        SyntaxBoxControl1.AutoListAdd("_get_key_size", 8)
        SyntaxBoxControl1.AutoListAdd("_list_algorithms", 8)
        SyntaxBoxControl1.AutoListAdd("_list_modes", 8)
        SyntaxBoxControl1.AutoListAdd("_module_close", 8)
        SyntaxBoxControl1.AutoListAdd("_module_get_algo_block_size", 8)
        SyntaxBoxControl1.AutoListAdd("_module_get_algo_key_size", 8)
        SyntaxBoxControl1.AutoListAdd("_module_get_supported_key_sizes", 8)
        SyntaxBoxControl1.AutoListAdd("_module_is_block_algorithm", 8)
        SyntaxBoxControl1.AutoListAdd("_module_is_block_algorithm_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_module_is_block_mode", 8)
        SyntaxBoxControl1.AutoListAdd("_module_open", 8)
        SyntaxBoxControl1.AutoListAdd("_module_self_test", 8)
        SyntaxBoxControl1.AutoListAdd("_ofb", 8)
        ' Closes the batch. Position and visibility are set only after this, so the list appears
        ' with its full contents.
        SyntaxBoxControl1.AutoListEndLoad()
        ' A fresh TextPoint is built from the caret's X and Y at this moment, so moving the caret
        ' later does not move the list.
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shown last, after clearing, loading and positioning. Making it visible earlier would
        ' display an empty or stale list at the old position.
        SyntaxBoxControl1.AutoListVisible = True



    End Function
    ''' <summary>
    ''' Builds the mcve list of 75 endings using the same clear, load, position and show sequence as
    ''' the mcrypt method. A change to that sequence has to be repeated in every method of this
    ''' file, because none of them share a helper.
    ''' </summary>
    Public Function PHPCodeComplete_mcve()

        ' Same error handling as the other methods: a failed step is skipped, and the caller never
        ' learns of it.
        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        ' Entries are added in alphabetical order. "_adduser" comes before "_adduserarg" because a
        ' name that is a prefix of a longer one sorts first.
        SyntaxBoxControl1.AutoListAdd("_adduser", 8)
        SyntaxBoxControl1.AutoListAdd("_adduserarg", 8)
        SyntaxBoxControl1.AutoListAdd("_bt", 8)
        SyntaxBoxControl1.AutoListAdd("_checkstatus", 8)
        SyntaxBoxControl1.AutoListAdd("_chkpwd", 8)
        SyntaxBoxControl1.AutoListAdd("_chngpwd", 8)
        SyntaxBoxControl1.AutoListAdd("_completeauthorizations", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_connectionerror", 8)
        SyntaxBoxControl1.AutoListAdd("_deleteresponse", 8)
        SyntaxBoxControl1.AutoListAdd("_deletetrans", 8)
        SyntaxBoxControl1.AutoListAdd("_deleteusersetup", 8)
        SyntaxBoxControl1.AutoListAdd("_deluser", 8)
        SyntaxBoxControl1.AutoListAdd("_destroyconn", 8)
        SyntaxBoxControl1.AutoListAdd("_destroyengine", 8)
        SyntaxBoxControl1.AutoListAdd("_disableuser", 8)
        SyntaxBoxControl1.AutoListAdd("_edituser", 8)
        SyntaxBoxControl1.AutoListAdd("_enableuser", 8)
        SyntaxBoxControl1.AutoListAdd("_force", 8)
        SyntaxBoxControl1.AutoListAdd("_getcell", 8)
        SyntaxBoxControl1.AutoListAdd("_getcellbynum", 8)
        SyntaxBoxControl1.AutoListAdd("_getcommadelimited", 8)
        SyntaxBoxControl1.AutoListAdd("_getheader", 8)
        SyntaxBoxControl1.AutoListAdd("_getuserarg", 8)
        SyntaxBoxControl1.AutoListAdd("_getuserparam", 8)
        SyntaxBoxControl1.AutoListAdd("_gft", 8)
        SyntaxBoxControl1.AutoListAdd("_gl", 8)
        SyntaxBoxControl1.AutoListAdd("_gut", 8)
        SyntaxBoxControl1.AutoListAdd("_initconn", 8)
        SyntaxBoxControl1.AutoListAdd("_initengine", 8)
        SyntaxBoxControl1.AutoListAdd("_initusersetup", 8)
        SyntaxBoxControl1.AutoListAdd("_iscommadelimited", 8)
        SyntaxBoxControl1.AutoListAdd("_liststats", 8)
        SyntaxBoxControl1.AutoListAdd("_listusers", 8)
        SyntaxBoxControl1.AutoListAdd("_maxconntimeout", 8)
        SyntaxBoxControl1.AutoListAdd("_monitor", 8)
        SyntaxBoxControl1.AutoListAdd("_numcolumns", 8)
        SyntaxBoxControl1.AutoListAdd("_numrows", 8)
        SyntaxBoxControl1.AutoListAdd("_override", 8)
        SyntaxBoxControl1.AutoListAdd("_parsecommadelimited", 8)
        SyntaxBoxControl1.AutoListAdd("_ping", 8)
        SyntaxBoxControl1.AutoListAdd("_preauth", 8)
        SyntaxBoxControl1.AutoListAdd("_preauthcompletion", 8)
        SyntaxBoxControl1.AutoListAdd("_qc", 8)
        SyntaxBoxControl1.AutoListAdd("_responseparam", 8)
        SyntaxBoxControl1.AutoListAdd("_return", 8)
        SyntaxBoxControl1.AutoListAdd("_returncode", 8)
        SyntaxBoxControl1.AutoListAdd("_returnstatus", 8)
        SyntaxBoxControl1.AutoListAdd("_sale", 8)
        SyntaxBoxControl1.AutoListAdd("_setblocking", 8)
        SyntaxBoxControl1.AutoListAdd("_setdropfile", 8)
        SyntaxBoxControl1.AutoListAdd("_setip", 8)
        SyntaxBoxControl1.AutoListAdd("_setssl", 8)
        SyntaxBoxControl1.AutoListAdd("_settimeout", 8)
        SyntaxBoxControl1.AutoListAdd("_settle", 8)
        SyntaxBoxControl1.AutoListAdd("_text_avs", 8)
        SyntaxBoxControl1.AutoListAdd("_text_code", 8)
        SyntaxBoxControl1.AutoListAdd("_text_cv", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionauth", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionavs", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionbatch", 8)
        SyntaxBoxControl1.AutoListAdd("_transactioncv", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionid", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionitem", 8)
        SyntaxBoxControl1.AutoListAdd("_transactionssent", 8)
        SyntaxBoxControl1.AutoListAdd("_transactiontext", 8)
        SyntaxBoxControl1.AutoListAdd("_transinqueue", 8)
        SyntaxBoxControl1.AutoListAdd("_transnew", 8)
        SyntaxBoxControl1.AutoListAdd("_transparam", 8)
        SyntaxBoxControl1.AutoListAdd("_transsend", 8)
        SyntaxBoxControl1.AutoListAdd("_ub", 8)
        SyntaxBoxControl1.AutoListAdd("_uwait", 8)
        SyntaxBoxControl1.AutoListAdd("_verifyconnection", 8)
        SyntaxBoxControl1.AutoListAdd("_verifysslcert", 8)
        SyntaxBoxControl1.AutoListAdd("_void", 8)
        ' Closing the batch here matters most for long lists like this one, where all 75 adds sit
        ' between BeginLoad and EndLoad.
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' After this line the editor shows the mcve endings at the caret, and cp holds the caret
        ' as it was when the method began.
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' The md5 list has a single ending, "_file", giving "md5_file". Even a one-entry list goes
    ''' through the full clear and load sequence, so whatever list was shown before is replaced.
    ''' </summary>
    Public Function PHPCodeComplete_md5()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Without this clear, the single md5 entry would be appended after whatever list was last
        ' loaded.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_file", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' The mdecrypt list has one ending, "_generic", which also appears in the mcrypt list. Because
    ''' the prefixes differ, "mdecrypt_generic" and "mcrypt_generic" are separate completions held
    ''' by separate methods.
    ''' </summary>
    Public Function PHPCodeComplete_mdecrypt()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_generic", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' A one-entry list: "method" plus "_exists" gives "method_exists".
    ''' </summary>
    Public Function PHPCodeComplete_method()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_exists", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function
    ''' <summary>
    ''' Builds the mhash list of four endings. For example, "mhash" plus "_keygen_s2k" gives
    ''' "mhash_keygen_s2k".
    ''' </summary>
    Public Function PHPCodeComplete_mhash()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_count", 8)
        SyntaxBoxControl1.AutoListAdd("_get_block_size", 8)
        SyntaxBoxControl1.AutoListAdd("_get_hash_name", 8)
        SyntaxBoxControl1.AutoListAdd("_keygen_s2k", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Shown at the caret as read on the line above, not at the position stored in cp.
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' A one-entry list: "mime" plus "_content_type" gives "mime_content_type".
    ''' </summary>
    Public Function PHPCodeComplete_mime()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_content_type", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function

    ''' <summary>
    ''' Builds the ming list of three endings, such as "_setscale", which gives "ming_setscale".
    ''' </summary>
    Public Function PHPCodeComplete_ming()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_setcubicthreshold", 8)
        SyntaxBoxControl1.AutoListAdd("_setscale", 8)
        SyntaxBoxControl1.AutoListAdd("_useswfversion", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' A one-entry list: "money" plus "_format" gives "money_format".
    ''' </summary>
    Public Function PHPCodeComplete_money()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_format", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True

    End Function
    ''' <summary>
    ''' A one-entry list: "move" plus "_uploaded_file" gives "move_uploaded_file".
    ''' </summary>
    Public Function PHPCodeComplete_move()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_uploaded_file", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the msession list of 21 endings. Near-duplicates such as "_get", "_get_array" and
    ''' "_getdata" are distinct strings, so all three appear as separate choices.
    ''' </summary>
    Public Function PHPCodeComplete_msession()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        ' "_connect" is also added by the mcve, msql and mssql methods. Since each method clears
        ' the list first, the same ending never appears twice in one shown list.
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_count", 8)
        SyntaxBoxControl1.AutoListAdd("_create", 8)
        SyntaxBoxControl1.AutoListAdd("_destroy", 8)
        SyntaxBoxControl1.AutoListAdd("_disconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_find", 8)
        SyntaxBoxControl1.AutoListAdd("_get", 8)
        SyntaxBoxControl1.AutoListAdd("_get_array", 8)
        SyntaxBoxControl1.AutoListAdd("_getdata", 8)
        SyntaxBoxControl1.AutoListAdd("_inc", 8)
        SyntaxBoxControl1.AutoListAdd("_list", 8)
        SyntaxBoxControl1.AutoListAdd("_listvar", 8)
        SyntaxBoxControl1.AutoListAdd("_lock", 8)
        SyntaxBoxControl1.AutoListAdd("_plugin", 8)
        SyntaxBoxControl1.AutoListAdd("_randstr", 8)
        SyntaxBoxControl1.AutoListAdd("_set", 8)
        SyntaxBoxControl1.AutoListAdd("_set_array", 8)
        SyntaxBoxControl1.AutoListAdd("_setdata", 8)
        SyntaxBoxControl1.AutoListAdd("_timeout", 8)
        SyntaxBoxControl1.AutoListAdd("_uniq", 8)
        SyntaxBoxControl1.AutoListAdd("_unlock", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the msg list of six endings. For example, "msg" plus "_get_queue" gives
    ''' "msg_get_queue".
    ''' </summary>
    Public Function PHPCodeComplete_msg()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_get_queue", 8)
        SyntaxBoxControl1.AutoListAdd("_receive", 8)
        SyntaxBoxControl1.AutoListAdd("_remove_queue", 8)
        SyntaxBoxControl1.AutoListAdd("_send", 8)
        SyntaxBoxControl1.AutoListAdd("_set_queue", 8)
        SyntaxBoxControl1.AutoListAdd("_stat_queue", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the msql list of 39 endings. It holds both underscored and run-together forms, such
    ''' as "_create_db" and "_createdb", and since they differ as strings both are offered.
    ''' </summary>
    Public Function PHPCodeComplete_msql()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing matters here because the msql and mssql lists share endings like "_query".
        ' Skipping it after an mssql call would show duplicates.
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_create_db", 8)
        SyntaxBoxControl1.AutoListAdd("_createdb", 8)
        SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_dbname", 8)
        SyntaxBoxControl1.AutoListAdd("_drop_db", 8)
        SyntaxBoxControl1.AutoListAdd("_dropdb", 8)
        SyntaxBoxControl1.AutoListAdd("_error", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_field", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldflags", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldlen", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldname", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldtable", 8)
        SyntaxBoxControl1.AutoListAdd("_fieldtype", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_freeresult", 8)
        SyntaxBoxControl1.AutoListAdd("_list_dbs", 8)
        SyntaxBoxControl1.AutoListAdd("_list_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_list_tables", 8)
        SyntaxBoxControl1.AutoListAdd("_listdbs", 8)
        SyntaxBoxControl1.AutoListAdd("_listfields", 8)
        SyntaxBoxControl1.AutoListAdd("_listtables", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_numfields", 8)
        SyntaxBoxControl1.AutoListAdd("_numrows", 8)
        SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_regcase", 8)
        SyntaxBoxControl1.AutoListAdd("_result", 8)
        SyntaxBoxControl1.AutoListAdd("_select_db", 8)
        SyntaxBoxControl1.AutoListAdd("_selectdb", 8)
        SyntaxBoxControl1.AutoListAdd("_tablename", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the mssql list of 30 endings. "msql" and "mssql" are different prefixes handled by
    ''' different methods, and each adds its own copy of common endings such as "_connect" and
    ''' "_close".
    ''' </summary>
    Public Function PHPCodeComplete_mssql()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_bind", 8)
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_connect", 8)
        SyntaxBoxControl1.AutoListAdd("_data_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_execute", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_batch", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_field", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        SyntaxBoxControl1.AutoListAdd("_field_length", 8)
        SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        SyntaxBoxControl1.AutoListAdd("_field_seek", 8)
        SyntaxBoxControl1.AutoListAdd("_field_type", 8)
        SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        SyntaxBoxControl1.AutoListAdd("_free_statement", 8)
        SyntaxBoxControl1.AutoListAdd("_get_last_message", 8)
        SyntaxBoxControl1.AutoListAdd("_guid_string", 8)
        SyntaxBoxControl1.AutoListAdd("_init", 8)
        SyntaxBoxControl1.AutoListAdd("_min_error_severity", 8)
        SyntaxBoxControl1.AutoListAdd("_min_message_severity", 8)
        SyntaxBoxControl1.AutoListAdd("_next_result", 8)
        SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        SyntaxBoxControl1.AutoListAdd("_query", 8)
        SyntaxBoxControl1.AutoListAdd("_result", 8)
        SyntaxBoxControl1.AutoListAdd("_rows_affected", 8)
        SyntaxBoxControl1.AutoListAdd("_select_db", 8)
        ' Ends the batch of 30 adds before the list is positioned and made visible.
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the list for the shortest prefix here: "mt" plus "_rand" gives "mt_rand". The other
    ''' two endings are "_getrandmax" and "_srand".
    ''' </summary>
    Public Function PHPCodeComplete_mt()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_getrandmax", 8)
        SyntaxBoxControl1.AutoListAdd("_rand", 8)
        SyntaxBoxControl1.AutoListAdd("_srand", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        SyntaxBoxControl1.AutoListVisible = True


    End Function
    ''' <summary>
    ''' Builds the muscat list of five endings, such as "_setup_net", which gives
    ''' "muscat_setup_net". It follows the same sequence as every other method.
    ''' </summary>
    Public Function PHPCodeComplete_muscat()

        On Error Resume Next
        cp = SyntaxBoxControl1.Caret.Position

        SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        SyntaxBoxControl1.AutoListClear()
        SyntaxBoxControl1.AutoListBeginLoad()
        SyntaxBoxControl1.AutoListAdd("_close", 8)
        SyntaxBoxControl1.AutoListAdd("_get", 8)
        SyntaxBoxControl1.AutoListAdd("_give", 8)
        SyntaxBoxControl1.AutoListAdd("_setup", 8)
        SyntaxBoxControl1.AutoListAdd("_setup_net", 8)
        SyntaxBoxControl1.AutoListEndLoad()
        SyntaxBoxControl1.AutoListPosition = New TextPoint(SyntaxBoxControl1.Caret.Position.X, SyntaxBoxControl1.Caret.Position.Y)
        ' Once this line runs, the muscat endings replace any earlier list and are shown at the
        ' caret position read on the line above.
        SyntaxBoxControl1.AutoListVisible = True


    End Function

End Class
