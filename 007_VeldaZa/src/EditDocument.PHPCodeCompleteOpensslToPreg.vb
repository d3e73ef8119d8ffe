Option Compare Text
Imports Compona.SourceCode
Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Fills the auto-list with the 32 endings that follow openssl and shows the list at the caret.
    ''' It is declared As Object but has no Return, so every call yields Nothing. Callers get their
    ''' effect from the list becoming visible, not from the return value. The listing comment above
    ''' matches the AutoListAdd lines one for one, so add or remove names in both places together.
    ''' </summary>
    Public Function PHPCodeComplete_openssl() As Object

        'PHP:
        '_csr_export 
        '_csr_export_to_file 
        '_csr_new 
        '_csr_sign 
        '_error_string 
        '_free_key 
        '_get_privatekey 
        '_get_publickey 
        '_open 
        '_pkcs7_decrypt 
        '_pkcs7_encrypt 
        '_pkcs7_sign 
        '_pkcs7_verify 
        '_pkey_export 
        '_pkey_export_to_file 
        '_pkey_get_private 
        '_pkey_get_public 
        '_pkey_new 
        '_private_decrypt 
        '_private_encrypt 
        '_public_decrypt 
        '_public_encrypt 
        '_seal 
        '_sign 
        '_verify 
        '_x509_check_private_key 
        '_x509_checkpurpose 
        '_x509_export 
        '_x509_export_to_file 
        '_x509_free 
        '_x509_parse 
        '_x509_read 

        On Error Resume Next

        ' On Error Resume Next, set just above, covers every line from here to End Function. A
        ' failing statement is skipped and the next one runs. If SyntaxBoxControl1 were Nothing,
        ' every step would fail quietly, no list would appear, and no exception would reach the
        ' caller.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing comes first so the entries of the previously shown family are dropped. Without
        ' this call, openssl endings would pile on top of, say, the ora endings. Since both
        ' families contain _open, that ending would then be listed twice.
        Me.SyntaxBoxControl1.AutoListClear()
        ' Every AutoListAdd call in this function sits between AutoListBeginLoad and
        ' AutoListEndLoad. New entries should go inside that pair, as in every other completion
        ' function here.
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' An entry holds only the text that follows the family prefix. For example, openssl plus
        ' _csr_export spells openssl_csr_export, as in the listing comment above. Every entry here
        ' and in the other functions passes the same second argument, 8.
        Me.SyntaxBoxControl1.AutoListAdd("_csr_export", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_csr_export_to_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_csr_new", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_csr_sign", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_error_string", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_free_key", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_privatekey", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_publickey", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkcs7_decrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkcs7_encrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkcs7_sign", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkcs7_verify", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkey_export", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkey_export_to_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkey_get_private", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkey_get_public", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pkey_new", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_private_decrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_private_encrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_public_decrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_public_encrypt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_seal", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_sign", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_verify", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_check_private_key", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_checkpurpose", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_export", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_export_to_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_free", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_parse", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_x509_read", 8)
        ' Loading ends before the list is positioned and made visible. This order means all 32
        ' entries are in place by the time the list appears.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        ' The position is read again from the caret instead of from cp. Both come from the same
        ' caret during one call, so they agree unless something in between moves the caret. The
        ' list is anchored at the caret's X and Y.
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Showing the list is the final step. Under On Error Resume Next it still runs if an
        ' earlier line failed. The list may then hold only the entries that did load, or the
        ' previous family's entries if the clear failed.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Runs the same sequence as the openssl function, with the 23 endings that follow ora. For
    ''' example, ora plus _fetch_into spells ora_fetch_into. There is no listing comment for this
    ''' family, so the AutoListAdd lines below are the only record of its entries.
    ''' </summary>
    Public Function PHPCodeComplete_ora() As Object

        ' Errors never leave this function. Each failing statement is skipped, and the next one
        ' runs, down to setting AutoListVisible.
        On Error Resume Next

        ' The previous value of cp is replaced here. After this call, cp holds the caret position
        ' at which the ora list was requested.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing also prevents duplicates across families. _open, _close and _commit exist in
        ' other families too, and without the clear they would stack up when the user moves from
        ' one of those lists to this one.
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' Entries are added in alphabetical order, from _bind through _rollback, with _plogon
        ' placed between _parse and _rollback. Inserting new endings in that same order keeps the
        ' code readable against the family's names.
        Me.SyntaxBoxControl1.AutoListAdd("_bind", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_columnname", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_columnsize", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_columntype", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_commit", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_commitoff", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_commiton", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_do", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_error", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_errorcode", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_exec", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_into", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getcolumn", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_logoff", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_logon", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_numcols", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_numrows", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_parse", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_plogon", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        ' All 23 entries must be added before this call, which closes the loading started by
        ' AutoListBeginLoad above.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        ' Anchors the ora list at the caret's current X and Y, the same point recorded in cp at
        ' the top of the function.
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Making the list visible is the only visible result of this function. Its return value is
        ' always Nothing.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the endings that follow ovrimos. The listing comment above has 21 names, but the first
    ''' is the bare prefix with no ending, so 20 entries are added. For example, ovrimos plus
    ''' _fetch_row spells ovrimos_fetch_row.
    ''' </summary>
    Public Function PHPCodeComplete_ovrimos() As Object
        'OVRIMOS (]
        'OVRIMOS_CLOSE (]
        'OVRIMOS_COMMIT (]
        'OVRIMOS_CONNECT (]
        'OVRIMOS_CURSOR (]
        'OVRIMOS_EXEC (]
        'OVRIMOS_EXECUTE (]
        'OVRIMOS_FETCH_INTO (]
        'OVRIMOS_FETCH_ROW (]
        'OVRIMOS_FIELD_LEN (]
        'OVRIMOS_FIELD_NAME (]
        'OVRIMOS_FIELD_NUM (]
        'OVRIMOS_FIELD_TYPE (]
        'OVRIMOS_FREE_RESULT (]
        'OVRIMOS_LONGREADLEN (]
        'OVRIMOS_NUM_FIELDS (]
        'OVRIMOS_NUM_ROWS (]
        'OVRIMOS_PREPARE (]
        'OVRIMOS_RESULT (]
        'OVRIMOS_RESULT_ALL (]
        'OVRIMOS_ROLLBACK (]

        On Error Resume Next

        ' cp is overwritten here, so after this call it no longer holds the position from any
        ' earlier list.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clearing first means that _close, _commit and _exec from other families' lists are not
        ' left beside this family's entries.
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' Entries follow the listing comment's order, with the prefix dropped and the rest
        ' lowercased. For example, OVRIMOS_CLOSE becomes _close.
        Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_commit", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_connect", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_cursor", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_exec", 8)
        ' _exec and _execute are two separate entries that share their first five characters. Both
        ' must stay in the list for both names to be offered.
        Me.SyntaxBoxControl1.AutoListAdd("_execute", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_into", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_len", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_num", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_type", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_longreadlen", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_prepare", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_result", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_result_all", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_rollback", 8)
        ' Loading closes only after all 20 entries, from _close through _rollback, have been
        ' added.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' The list appears at the caret position set on the line above, even if an earlier
        ' statement failed under On Error Resume Next.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' The shortest family here, with three endings. parse plus _ini_file, _str or _url gives the
    ''' three names in the listing comment above.
    ''' </summary>
    Public Function PHPCodeComplete_parse() As Object
        'PARSE_INI_FILE (]
        'PARSE_STR (]
        'PARSE_URL (]

        On Error Resume Next

        ' As in the other functions, the caret is read into cp before the list is touched, so cp
        ' is updated even if a later step fails.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' With only three entries, this list is still cleared, loaded and shown through the same
        ' sequence as the larger families. Changing the sequence in one function and not the
        ' others would make the families behave differently.
        Me.SyntaxBoxControl1.AutoListAdd("_ini_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_str", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_url", 8)
        ' Loading ends here after the three parse endings.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the three-entry list at the caret. The function then returns Nothing, like its
        ' siblings.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the 10 endings that follow pcntl. The order of the listing comment and the order of
    ''' the AutoListAdd calls are identical, ending with _wstopsig and _wtermsig.
    ''' </summary>
    Public Function PHPCodeComplete_pcntl() As Object
        'PCNTL_EXEC (]
        'PCNTL_FORK (]
        'PCNTL_SIGNAL (]
        'PCNTL_WAITPID (]
        'PCNTL_WEXITSTATUS (]
        'PCNTL_WIFEXITED (]
        'PCNTL_WIFSIGNALED (]
        'PCNTL_WIFSTOPPED (]
        'PCNTL_WSTOPSIG (]
        'PCNTL_WTERMSIG (]

        On Error Resume Next

        ' The caret position is stored in cp before the list is rebuilt.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' _exec also appears in the ora and ovrimos lists. Because AutoListClear runs first, it
        ' appears only once while this family is shown.
        Me.SyntaxBoxControl1.AutoListAdd("_exec", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fork", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_signal", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_waitpid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wexitstatus", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wifexited", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wifsignaled", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wifstopped", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wstopsig", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_wtermsig", 8)
        ' All 10 pcntl entries are loaded when this line runs.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the pcntl list at the caret position set on the line above.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Builds the largest list here, 115 endings after pdf, from _add_annotation to _translate.
    ''' Endings that differ only by an underscore, such as _set_font and _setfont, or _closepath and
    ''' _close_pdi, are separate entries, so both spellings appear.
    ''' </summary>
    Public Function PHPCodeComplete_pdf() As Object
        'PDF_ADD_ANNOTATION (]
        'PDF_ADD_BOOKMARK (]
        'PDF_ADD_LAUNCHLINK (]
        'PDF_ADD_LOCALLINK (]
        'PDF_ADD_NOTE (]
        'PDF_ADD_OUTLINE (]
        'PDF_ADD_PDFLINK (]
        'PDF_ADD_THUMBNAIL (]
        'PDF_ADD_WEBLINK (]
        'PDF_ARC (]
        'PDF_ARCN (]
        'PDF_ATTACH_FILE (]
        'PDF_BEGIN_PAGE (]
        'PDF_BEGIN_PATTERN (]
        'PDF_BEGIN_TEMPLATE (]
        'PDF_CIRCLE (]
        'PDF_CLIP (]
        'PDF_CLOSE (]
        'PDF_CLOSE_IMAGE (]
        'PDF_CLOSE_PDI (]
        'PDF_CLOSE_PDI_PAGE (]
        'PDF_CLOSEPATH (]
        'PDF_CLOSEPATH_FILL_STROKE (]
        'PDF_CLOSEPATH_STROKE (]
        'PDF_CONCAT (]
        'PDF_CONTINUE_TEXT (]
        'PDF_CURVETO (]
        'PDF_DELETE (]
        'PDF_END_PAGE (]
        'PDF_END_PATTERN (]
        'PDF_END_TEMPLATE (]
        'PDF_ENDPATH (]
        'PDF_FILL (]
        'PDF_FILL_STROKE (]
        'PDF_FINDFONT (]
        'PDF_GET_BUFFER (]
        'PDF_GET_FONT (]
        'PDF_GET_FONTNAME (]
        'PDF_GET_FONTSIZE (]
        'PDF_GET_IMAGE_HEIGHT (]
        'PDF_GET_IMAGE_WIDTH (]
        'PDF_GET_MAJORVERSION (]
        'PDF_GET_MINORVERSION (]
        'PDF_GET_PARAMETER (]
        'PDF_GET_PDI_PARAMETER (]
        'PDF_GET_PDI_VALUE (]
        'PDF_GET_VALUE (]
        'PDF_INITGRAPHICS (]
        'PDF_LINETO (]
        'PDF_MAKESPOTCOLOR (]
        'PDF_MOVETO (]
        'PDF_NEW (]
        'PDF_OPEN (]
        'PDF_OPEN_CCITT (]
        'PDF_OPEN_FILE (]
        'PDF_OPEN_GIF (]
        'PDF_OPEN_IMAGE (]
        'PDF_OPEN_IMAGE_FILE (]
        'PDF_OPEN_JPEG (]
        'PDF_OPEN_MEMORY_IMAGE (]
        'PDF_OPEN_PDI (]
        'PDF_OPEN_PDI_PAGE (]
        'PDF_OPEN_PNG (]
        'PDF_OPEN_TIFF (]
        'PDF_PLACE_IMAGE (]
        'PDF_PLACE_PDI_PAGE (]
        'PDF_RECT (]
        'PDF_RESTORE (]
        'PDF_ROTATE (]
        'PDF_SAVE (]
        'PDF_SCALE (]
        'PDF_SET_BORDER_COLOR (]
        'PDF_SET_BORDER_DASH (]
        'PDF_SET_BORDER_STYLE (]
        'PDF_SET_CHAR_SPACING (]
        'PDF_SET_DURATION (]
        'PDF_SET_FONT (]
        'PDF_SET_HORIZ_SCALING (]
        'PDF_SET_INFO (]
        'PDF_SET_INFO_AUTHOR (]
        'PDF_SET_INFO_CREATOR (]
        'PDF_SET_INFO_KEYWORDS (]
        'PDF_SET_INFO_SUBJECT (]
        'PDF_SET_INFO_TITLE (]
        'PDF_SET_LEADING (]
        'PDF_SET_PARAMETER (]
        'PDF_SET_TEXT_MATRIX (]
        'PDF_SET_TEXT_POS (]
        'PDF_SET_TEXT_RENDERING (]
        'PDF_SET_TEXT_RISE (]
        'PDF_SET_VALUE (]
        'PDF_SET_WORD_SPACING (]
        'PDF_SETCOLOR (]
        'PDF_SETDASH (]
        'PDF_SETFLAT (]
        'PDF_SETFONT (]
        'PDF_SETGRAY (]
        'PDF_SETGRAY_FILL (]
        'PDF_SETGRAY_STROKE (]
        'PDF_SETLINECAP (]
        'PDF_SETLINEJOIN (]
        'PDF_SETLINEWIDTH (]
        'PDF_SETMATRIX (]
        'PDF_SETMITERLIMIT (]
        'PDF_SETPOLYDASH (]
        'PDF_SETRGBCOLOR (]
        'PDF_SETRGBCOLOR_FILL (]
        'PDF_SETRGBCOLOR_STROKE (]
        'PDF_SHOW (]
        'PDF_SHOW_BOXED (]
        'PDF_SHOW_XY (]
        'PDF_SKEW (]
        'PDF_STRINGWIDTH (]
        'PDF_STROKE (]
        'PDF_TRANSLATE (]

        On Error Resume Next

        ' cp takes the caret position before the 115 entries are loaded.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' Each ending matches a line in the listing comment above with the pdf prefix removed. For
        ' example, PDF_ADD_ANNOTATION becomes _add_annotation.
        Me.SyntaxBoxControl1.AutoListAdd("_add_annotation", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_bookmark", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_launchlink", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_locallink", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_note", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_outline", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_pdflink", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_thumbnail", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_add_weblink", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_arc", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_arcn", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_attach_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_begin_page", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_begin_pattern", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_begin_template", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_circle", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_clip", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close_image", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close_pdi", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close_pdi_page", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_closepath", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_closepath_fill_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_closepath_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_concat", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_continue_text", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_curveto", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_delete", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_end_page", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_end_pattern", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_end_template", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_endpath", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fill", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fill_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_findfont", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_buffer", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_font", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_fontname", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_fontsize", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_image_height", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_image_width", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_majorversion", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_minorversion", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_parameter", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_pdi_parameter", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_pdi_value", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_value", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_initgraphics", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lineto", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_makespotcolor", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_moveto", 8)
        ' _new is a single short ending. pdf plus _new spells pdf_new.
        Me.SyntaxBoxControl1.AutoListAdd("_new", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_ccitt", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_gif", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_image", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_image_file", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_jpeg", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_memory_image", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_pdi", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_pdi_page", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_png", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_open_tiff", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_place_image", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_place_pdi_page", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_rect", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_restore", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_rotate", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_save", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_scale", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_border_color", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_border_dash", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_border_style", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_char_spacing", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_duration", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_font", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_horiz_scaling", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info_author", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info_creator", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info_keywords", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info_subject", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_info_title", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_leading", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_parameter", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_text_matrix", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_text_pos", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_text_rendering", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_text_rise", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_value", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_word_spacing", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setcolor", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setdash", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setflat", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setfont", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setgray", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setgray_fill", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setgray_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setlinecap", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setlinejoin", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setlinewidth", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setmatrix", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setmiterlimit", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setpolydash", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setrgbcolor", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setrgbcolor_fill", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setrgbcolor_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_show", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_show_boxed", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_show_xy", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_skew", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_stringwidth", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_stroke", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_translate", 8)
        ' Loading of all 115 pdf entries ends here, before the list is positioned.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        ' The position comes from the live caret and is set only after the long load has finished.
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the pdf list. As in every function here, nothing is returned.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Adds six entries: the five endings of pfpro, such as _process_raw for pfpro_process_raw, and
    ''' pfsockopen, which matches the last line of the listing comment above.
    ''' </summary>
    Public Function PHPCodeComplete_pfpro() As Object
        'PFPRO_CLEANUP (]
        'PFPRO_INIT (]
        'PFPRO_PROCESS (]
        'PFPRO_PROCESS_RAW (]
        'PFPRO_VERSION (]
        'PFSOCKOPEN (]
        On Error Resume Next

        ' cp is updated with the caret position before the list is rebuilt.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' The first five entries are endings in the same order as the listing comment.
        Me.SyntaxBoxControl1.AutoListAdd("_cleanup", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_init", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_process", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_process_raw", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_version", 8)
        ' This entry is the whole name pfsockopen rather than a text starting with an underscore.
        ' It differs in that way from every other entry in this document.
        Me.SyntaxBoxControl1.AutoListAdd("pfsockopen", 8)
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the six-entry list at the caret.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the 68 endings that follow pg, matching the listing comment above one for one. For
    ''' example, pg plus _lo_read_all spells pg_lo_read_all. The _lo_ entries form their own group
    ''' of eleven, from _lo_close to _lo_write.
    ''' </summary>
    Public Function PHPCodeComplete_pg() As Object
        'PG_AFFECTED_ROWS (]
        'PG_CANCEL_QUERY (]
        'PG_CLIENT_ENCODING (]
        'PG_CLOSE (]
        'PG_CONNECT (]
        'PG_CONNECTION_BUSY (]
        'PG_CONNECTION_RESET (]
        'PG_CONNECTION_STATUS (]
        'PG_CONVERT (]
        'PG_COPY_FROM (]
        'PG_COPY_TO (]
        'PG_DBNAME (]
        'PG_DELETE (]
        'PG_END_COPY (]
        'PG_ESCAPE_BYTEA (]
        'PG_ESCAPE_STRING (]
        'PG_FETCH_ALL (]
        'PG_FETCH_ARRAY (]
        'PG_FETCH_ASSOC (]
        'PG_FETCH_OBJECT (]
        'PG_FETCH_RESULT (]
        'PG_FETCH_ROW (]
        'PG_FIELD_IS_NULL (]
        'PG_FIELD_NAME (]
        'PG_FIELD_NUM (]
        'PG_FIELD_PRTLEN (]
        'PG_FIELD_SIZE (]
        'PG_FIELD_TYPE (]
        'PG_FREE_RESULT (]
        'PG_GET_NOTIFY (]
        'PG_GET_PID (]
        'PG_GET_RESULT (]
        'PG_HOST (]
        'PG_INSERT (]
        'PG_LAST_ERROR (]
        'PG_LAST_NOTICE (]
        'PG_LAST_OID (]
        'PG_LO_CLOSE (]
        'PG_LO_CREATE (]
        'PG_LO_EXPORT (]
        'PG_LO_IMPORT (]
        'PG_LO_OPEN (]
        'PG_LO_READ (]
        'PG_LO_READ_ALL (]
        'PG_LO_SEEK (]
        'PG_LO_TELL (]
        'PG_LO_UNLINK (]
        'PG_LO_WRITE (]
        'PG_META_DATA (]
        'PG_NUM_FIELDS (]
        'PG_NUM_ROWS (]
        'PG_OPTIONS (]
        'PG_PCONNECT (]
        'PG_PING (]
        'PG_PORT (]
        'PG_PUT_LINE (]
        'PG_QUERY (]
        'PG_RESULT_ERROR (]
        'PG_RESULT_SEEK (]
        'PG_RESULT_STATUS (]
        'PG_SELECT (]
        'PG_SEND_QUERY (]
        'PG_SET_CLIENT_ENCODING (]
        'PG_TRACE (]
        'PG_TTY (]
        'PG_UNESCAPE_BYTEA (]
        'PG_UNTRACE (]
        'PG_UPDATE (]

        On Error Resume Next

        ' cp is set to the caret before the pg list is cleared and loaded.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' _close, _connect, _delete and _num_rows also occur in other families. The clear above
        ' keeps each of them to a single copy here.
        Me.SyntaxBoxControl1.AutoListAdd("_affected_rows", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_cancel_query", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_client_encoding", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_close", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_connect", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_connection_busy", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_connection_reset", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_connection_status", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_convert", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_copy_from", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_copy_to", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_dbname", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_delete", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_end_copy", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_escape_bytea", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_escape_string", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_all", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_array", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_assoc", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_object", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_result", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_fetch_row", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_is_null", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_name", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_num", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_prtlen", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_size", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_field_type", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_free_result", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_notify", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_pid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_result", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_host", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_insert", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_last_error", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_last_notice", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_last_oid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_close", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_create", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_export", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_import", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_open", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_read", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_read_all", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_seek", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_tell", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_unlink", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_lo_write", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_meta_data", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_num_fields", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_num_rows", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_options", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_pconnect", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_ping", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_port", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_put_line", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_query", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_result_error", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_result_seek", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_result_status", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_select", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_send_query", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_set_client_encoding", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_trace", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_tty", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_unescape_bytea", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_untrace", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_update", 8)
        ' Loading closes after _update, the last of the 68 pg entries.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the pg list at the caret. Its return value is always Nothing.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the four endings that follow php. For example, php plus _sapi_name spells
    ''' php_sapi_name.
    ''' </summary>
    Public Function PHPCodeComplete_php() As Object
        'PHP_INI_SCANNED_FILES (]
        'PHP_LOGO_GUID (]
        'PHP_SAPI_NAME (]
        'PHP_UNAME (]

        On Error Resume Next

        ' The caret position is stored in cp even for this four-entry list.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' _uname here and _uname in the posix function are separate entries in separate lists.
        ' Clearing keeps them from stacking when the user moves between the two families.
        Me.SyntaxBoxControl1.AutoListAdd("_ini_scanned_files", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_logo_guid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_sapi_name", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_uname", 8)
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the php list at the caret.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the 32 endings that follow posix, from _ctermid through _uname. This family has no
    ''' listing comment, so the AutoListAdd lines are its only record.
    ''' </summary>
    Public Function PHPCodeComplete_posix() As Object

        ' Errors from here on are skipped line by line, as in every sibling function.
        On Error Resume Next

        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        ' Clears the previous family's entries before the posix endings are loaded.
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' Entries are in alphabetical order. The get and set groups are interleaved exactly as the
        ' alphabet places them, for example _getuid before _isatty.
        Me.SyntaxBoxControl1.AutoListAdd("_ctermid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_get_last_error", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getcwd", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getegid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_geteuid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getgid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getgrgid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getgrnam", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getgroups", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getlogin", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getpgid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getpgrp", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getpid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getppid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getpwnam", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getpwuid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getrlimit", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getsid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_getuid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_isatty", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_kill", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_mkfifo", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setegid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_seteuid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setgid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setpgid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setsid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_setuid", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_strerror", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_times", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_ttyname", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_uname", 8)
        ' All 32 posix entries are in place before loading ends.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the posix list at the caret.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

    ''' <summary>
    ''' Loads the seven endings that follow preg, in the same order as the listing comment above.
    ''' For example, preg plus _replace_callback spells preg_replace_callback.
    ''' </summary>
    Public Function PHPCodeComplete_preg() As Object
        'PREG_GREP (]
        'PREG_MATCH (]
        'PREG_MATCH_ALL (]
        'PREG_QUOTE (]
        'PREG_REPLACE (]
        'PREG_REPLACE_CALLBACK (]
        'PREG_SPLIT (]

        On Error Resume Next

        ' cp takes the caret position for this last family.
        cp = Me.SyntaxBoxControl1.Caret.Position
        ' Define the Icons and load the autolist
        Me.SyntaxBoxControl1.AutoListIcons = Me.ImageListAuto
        Me.SyntaxBoxControl1.AutoListClear()
        Me.SyntaxBoxControl1.AutoListBeginLoad()
        ' _match and _match_all, and likewise _replace and _replace_callback, are separate
        ' entries. Each pair shares a leading part.
        Me.SyntaxBoxControl1.AutoListAdd("_grep", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_match", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_match_all", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_quote", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_replace", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_replace_callback", 8)
        Me.SyntaxBoxControl1.AutoListAdd("_split", 8)
        ' Loading ends after the seven preg entries.
        Me.SyntaxBoxControl1.AutoListEndLoad()
        Me.SyntaxBoxControl1.AutoListPosition = New TextPoint(Me.SyntaxBoxControl1.Caret.Position.X, Me.SyntaxBoxControl1.Caret.Position.Y)
        ' Shows the preg list at the caret. The function then returns Nothing, like every
        ' completion function in this class.
        Me.SyntaxBoxControl1.AutoListVisible = True

    End Function

End Class
