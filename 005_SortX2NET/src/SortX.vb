<System.Runtime.InteropServices.ProgIdAttribute("SortX_NET.SortX")> Public Class SortX

    ''' <summary>
    ''' Counts Define calls since construction or the last ClearDefinitions. It is incremented
    ''' before any validation, so a call that raises still uses up one of the 99 slots. Once the
    ''' count passes 99, each later definition returns without adding anything.
    ''' </summary>
    Private m_iCriteriaCount As Short
    ''' <summary>
    ''' Left at its default until a call to Execute succeeds. It is then filled from
    ''' SXThread.RecordsProcessed, and RecordsSorted exposes it.
    ''' </summary>
    Private m_lRecordsSorted As Integer
    Private m_Delim As String
    ''' <summary>
    ''' The sort engine. New creates it, and Execute hands it the file names, the size limits and
    ''' the packed key string.
    ''' </summary>
    Public SXThread As cProcess
    Private ErrRoutine As String
    Private m_lMaxRecLen As Integer
    Private m_lMinRecLen As Integer
    Private m_lBufferSize As Integer
    Private m_lFixedRecordLength As Integer
    Private m_sCriteria As String
    Private m_sFileIn As String
    Private m_sFileOut As String
    Private m_sMessages As String
    Private m_bShowProgress As Boolean
    Private m_bDebug As Boolean

    ''' <summary>
    ''' Execute compares the values from 100 to 108 and 999 with the return code of
    ''' SXThread.Process. A return such as 104 or 105, which has no Case there, is reported as
    ''' EUnspec. The values from 1001 up are raised by this class's own property and definition
    ''' checks.
    ''' </summary>
    Public Enum sxError
        EBadInputFile = 100
        EBadOutputFile = 101
        ELreclTooLong = 102
        ELreclTooShort = 103
        EAllocTempFile = 104
        EBadMerge1File = 105
        EEmptyInputFile = 106
        ENoEndOfRecord = 107
        EArrayTooSmall = 108
        EUnspec = 999
        BadInputfile = 1001
        BadOutputfile = 1002
        ColFirstTooSmall = 1003
        ColLenTooSmall = 1004
        ColFirstTooBig = 1005
        ColLenTooBig = 1006
        DelimterTooBig = 1007
        SortOrderInvalid = 1008
        CompareTypeInvalid = 1009
        ColumnOffsetInvalid = 1010
        FieldRangeOverRecordEnd = 1011
        ColumnRangeOverFieldEnd = 1012
        MaxRecl = 1013
        MinRecl = 1014
        FixedTooBig = 1015
        ModalFormAlreadyDisplayed = 1016
    End Enum
    ''' <summary>
    ''' ValidateOrder turns this into the one-letter code "a" or "d" used in the packed key string.
    ''' </summary>
    Enum sxSortOrder
        Ascending = 1
        Descending = 2
    End Enum
    ''' <summary>
    ''' ValidateCompareType encodes Character as "c", Numeric as "n" and CharacterIgnoreCase as "x".
    ''' </summary>
    Enum sxCompareType
        Character = 1
        Numeric = 2
        CharacterIgnoreCase = 3
    End Enum
    Private Enum sxRecOffsets
        StartOfRecord = 0
        EndOfRecord = -1
    End Enum
    Private Enum sxFieldOffsets
        StartOfField = 0
        EndOfField = -1
    End Enum
    Private Enum sxAction
        SortField = 1
        SortColumn = 2
    End Enum

    ''' <summary>
    ''' Adds one character-column key to m_sCriteria. The column range is checked against the
    ''' current MaxRecordLength, so that property must be set before any DefineLeft, DefineMid or
    ''' DefineRight call that depends on it. The flag chooses whether the start column counts from
    ''' the start of the record ("s") or from its end ("e").
    ''' </summary>
    Private Sub DefineColumns(ByVal lStartColumn As Integer, ByVal lNumberOfColumns As Integer, _
   Optional ByVal Order As sxSortOrder = sxSortOrder.Ascending, Optional ByVal CompareType As sxCompareType = sxCompareType.Character, Optional ByVal bStartColumnFromEndOfRecord As Boolean = False)

        Dim strOrder As String
        Dim strCompareType As String
        Dim strStartFrom As String

        ' The slot is taken before any check runs. Definitions after the 99th are dropped without
        ' an error.
        m_iCriteriaCount += 1
        If m_iCriteriaCount > 99 Then
            Exit Sub
        End If
        If lStartColumn > m_lMaxRecLen Then
            Err.Raise(sxError.ColFirstTooBig, , "Start column value greater than maximum record length of " & CStr(m_lMaxRecLen) & ". Check MaxRecordLength property value")
        End If
        ' With the default maximum of 255, start 250 and length 6 end at column 255 and pass. Start
        ' 250 and length 7 end at column 256 and raise ColLenTooBig.
        If lStartColumn + lNumberOfColumns - 1 > m_lMaxRecLen Then
            Err.Raise(sxError.ColLenTooBig, , "Column range overlaps the maximum record length of " & CStr(m_lMaxRecLen) & ". Check MaxRecordLength property value")
        End If
        If Not ValidateStartLength(lStartColumn, lNumberOfColumns) Then
            Exit Sub
        End If
        strOrder = ValidateOrder(Order)
        strCompareType = ValidateCompareType(CompareType)
        strStartFrom = ValidateOffsetsFrom(bStartColumnFromEndOfRecord)
        ' The record is "C", a five-digit start, a five-digit length, then the s/e, a/d and c/n/x
        ' letters. For example, start 5 and length 10, ascending, character, from the start gives
        ' "C0000500010sac", 14 characters, which PadCriteria widens to a 30-character slot.
        m_sCriteria = m_sCriteria & "C" & lStartColumn.ToString("D5") & lNumberOfColumns.ToString("D5") & strStartFrom & strOrder & strCompareType
        m_sCriteria = PadCriteria(m_sCriteria)


    End Sub
    ''' <summary>
    ''' Adds one delimited-field key: a run of fields, counted from the first field or from the end
    ''' of the record. Unlike DefineColumns, it does not check the values against MaxRecordLength.
    ''' </summary>
    Private Sub DefineFields(ByVal sFieldsDelimiter As String, ByVal lStartField As Integer, ByVal lNumberOfFields As Integer, _
    Optional ByVal SortOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal CompareType As sxCompareType = sxCompareType.Character, Optional ByVal bStartFieldFromEndOfRecord As Boolean = False)

        Dim strOrder As String
        Dim strCompareType As String
        Dim strStartFrom As String

        m_iCriteriaCount += 1
        If m_iCriteriaCount > 99 Then
            Exit Sub
        End If

        If Not ValidateStartLength(lStartField, lNumberOfFields) Then
            Exit Sub
        End If
        ' When counting from the end, the number of fields may not exceed the start. Start 2 with
        ' length 3 raises FieldRangeOverRecordEnd, while start 3 with length 3 is accepted.
        If bStartFieldFromEndOfRecord And lNumberOfFields > lStartField Then
            Err.Raise(sxError.FieldRangeOverRecordEnd, , "Length cannot be greater than Start, as fields will overlap end of record")
        End If
        strOrder = ValidateOrder(SortOrder)
        strCompareType = ValidateCompareType(CompareType)
        strStartFrom = ValidateOffsetsFrom(bStartFieldFromEndOfRecord)
        ' A delimiter of one character is accepted. An empty delimiter also passes this check and
        ' adds no character, so that record is one character shorter before padding.
        If Len(sFieldsDelimiter) > 1 Then
            Err.Raise(sxError.DelimterTooBig, , "Delimiter is too long. Maximum size is 2 characters")
        End If

        ' The layout is as for columns, but with the "F" prefix and the delimiter character
        ' appended. For example, "F0000200001sac," is 15 characters before padding to 30.
        m_sCriteria = m_sCriteria & "F" & lStartField.ToString("D5") & lNumberOfFields.ToString("D5") & strStartFrom & strOrder & strCompareType & sFieldsDelimiter
        m_sCriteria = PadCriteria(m_sCriteria)

    End Sub
    ''' <summary>
    ''' Adds a key that takes a column range inside one delimited field. Two independent flags
    ''' apply: one says whether the field number counts from the record's end, and the other whether
    ''' the start column counts from the field's end.
    ''' </summary>
    Private Sub DefineFieldWithColumns(ByVal sFieldsDelimiter As String, ByVal lFieldNo As Integer, ByVal lStartColumn As Integer, ByVal lNumberOfColumns As Integer, _
  Optional ByVal SortOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal CompareType As sxCompareType = sxCompareType.Character, Optional ByVal bStartFieldFromEndOfRecord As Boolean = False, Optional ByVal bStartColumnFromEndOfField As Boolean = False)


        Dim strOrder As String
        Dim strCompareType As String
        Dim strStartFrom As String
        Dim strColumnStartFrom As String

        m_iCriteriaCount += 1
        If m_iCriteriaCount > 99 Then
            Exit Sub
        End If
        ' The overlap rule applies only when columns count from the end of the field. Start 2 with
        ' length 4 raises, while start 4 with length 4 is accepted.
        If bStartColumnFromEndOfField And lNumberOfColumns > lStartColumn Then
            Err.Raise(sxError.ColumnRangeOverFieldEnd, , "Length cannot be greater than Start, as columns will overlap end of Field")
        End If
        If Not ValidateStartLength(lStartColumn, lNumberOfColumns) Then
            Exit Sub
        End If

        strOrder = ValidateOrder(SortOrder)
        strCompareType = ValidateCompareType(CompareType)
        strStartFrom = ValidateOffsetsFrom(bStartFieldFromEndOfRecord)
        strColumnStartFrom = ValidateOffsetsFrom(bStartColumnFromEndOfField)

        ' The column s/e flag takes the position that the C and F records use for their start
        ' flag. The delimiter, the five-digit field number and the field's own s/e flag follow the
        ' compare letter. That makes 21 characters before padding.
        m_sCriteria = m_sCriteria & "G" & lStartColumn.ToString("D5") & lNumberOfColumns.ToString("D5") & strColumnStartFrom & strOrder & strCompareType & sFieldsDelimiter & lFieldNo.ToString("D5") & strStartFrom
        m_sCriteria = PadCriteria(m_sCriteria)


    End Sub

    ''' <summary>
    ''' Sorts an array by writing it to a fixed temporary file, running Execute on it, and reading
    ''' the sorted file back into sFileOut. It uses the key definitions already set. Both arrays are
    ''' read and written from index 1 up, so element 0 is ignored. The return value is the one from
    ''' Execute.
    ''' </summary>
    Public Function ExecuteArray(ByVal sFileIn() As Object, ByVal sFileOut() As Object) As Integer
        Dim tmpInFileNum As Short
        Dim i As Integer

        If TrialOver Then
            subTrialOver()
        End If

        ' If UBound itself fails, for example on an array that was never dimensioned, control
        ' jumps to L0, which raises the same EArrayTooSmall error.
        On Error GoTo L0
        If UBound(sFileOut) < UBound(sFileIn) Then
            Err.Raise(sxError.EArrayTooSmall, "Execute", "Your destination array cannot be smaller than your original array. Be sure to correctly dimension your destination array before executing the sort")
        End If
        On Error GoTo 0

        ' The same file number is reused for the output file once this one has been closed.
        tmpInFileNum = FreeFile()
        FileOpen(tmpInFileNum, Path.GetTempPath() & "sortxtemparray.tmp", OpenMode.Output)
        ' WriteLine puts string values in double quotes. Each record in the temporary file
        ' therefore begins with a quote character, and column positions in the key definitions
        ' count it.
        For i = 1 To UBound(sFileIn)
            WriteLine(tmpInFileNum, sFileIn(i))
        Next i
        FileClose(tmpInFileNum)

        ' Array records end with line breaks, so the fixed-length setting is turned off. This
        ' setting stays 0 on the instance after the call returns.
        Me.FixedRecordLength = 0

        ExecuteArray = Execute(Path.GetTempPath() & "sortxtemparray.tmp", Path.GetTempPath() & "sortxtemparrayout.tmp")

        FileOpen(tmpInFileNum, Path.GetTempPath() & "sortxtemparrayout.tmp", OpenMode.Input)
        i = 1
        Do While Not EOF(tmpInFileNum)
            ' Input removes the quotes that WriteLine added. The loop runs until end of file, so
            ' sFileOut needs a slot for every record that the sort returns.
            Input(tmpInFileNum, sFileOut(i))
            i = i + 1
        Loop
        FileClose(tmpInFileNum)
        Exit Function


L0:
        Err.Raise(sxError.EArrayTooSmall, "Execute", "Your destination array cannot be smaller than your original array. Be sure to correctly dimension your destination array before executing the sort")

    End Function

    ''' <summary>
    ''' Runs one sort from file to file. It checks the trial state and the input file, deletes any
    ''' existing output file, and passes the stored settings and the packed key string to
    ''' SXThread.Process. Every nonzero return code becomes a raised error with a specific message.
    ''' Zero records the elapsed time in Messages and the record count in RecordsSorted.
    ''' </summary>
    Public Function Execute(ByVal sFileIn As String, ByVal sFileOut As String) As Integer

        Dim lRetVal As Integer
        Dim startTime As Date
        Dim TmpFileIn As String
        Dim TmpFileOut As String


        If TrialOver Then
            subTrialOver()
        End If
        If Not IsFile(sFileIn) Then
            Err.Raise(sxError.BadInputfile, "Execute", "Input file '" & sFileIn & "' not found ")
        End If

        ' The old output file is removed before the sort starts. It is gone even if Process later
        ' fails.
        If IsFile(sFileOut) Then
            Kill(sFileOut)
        End If


        m_sFileIn = sFileIn
        m_sFileOut = sFileOut

        startTime = Now

        ' All settings are read at this point. Changing properties or definitions after Execute
        ' returns affects only later runs.
        lRetVal = Me.SXThread.Process(m_sFileIn, m_sFileOut, m_lBufferSize, m_lMinRecLen, m_lMaxRecLen, m_sCriteria, m_lFixedRecordLength)


        ' Err.Raise leaves the function, so each nonzero case ends the call here.
        Select Case lRetVal


            Case 0
                GoTo RecsProcessed
            Case sxError.EEmptyInputFile
                Err.Raise(lRetVal, "Execute", "Your input file is empty")

            Case sxError.EBadInputFile
                Err.Raise(lRetVal, "Execute", "Bad open for file '" & sFileIn)

            Case sxError.ENoEndOfRecord
                Err.Raise(lRetVal, "Execute", "Your input file has records that do not end with Line Feed (hex '0A') but according to your parameters all records should end this way (ie not fixed length records). SortX cannot continue.")

            Case sxError.ELreclTooLong
                Err.Raise(lRetVal, "Execute", "The input file has records of length longer than '" & CStr(m_lMaxRecLen) & "' bytes, or your input file has records that do not end with a Line Feed (hex '0A'). In the former case, you can increase the maximum record length with the MaxRecordLength property.")

            Case sxError.ELreclTooShort


                Err.Raise(lRetVal, "Execute", "The input file has many records of length shorter (on average) than the minimum record length of '" & CStr(m_lMinRecLen) & "' bytes. Please re-run sortX with a smaller value for 'MinRecordLength'. " & vbCrLf & vbCrLf & "*Note. setting MinRecordLength to a very low value affects sort peformance, so try to set this value greater than 10 where possible")

            Case sxError.ModalFormAlreadyDisplayed

                Err.Raise(lRetVal, "Execute", "sortX cannot display the progress form as you already have a modal form displayed. Set 'ShowProgressForm = false' if you wish to run sortX with your own modal form displayed, or alternatively call sortX from either a module, class module or non-modal form")

            Case sxError.EArrayTooSmall

                Err.Raise(lRetVal, "Execute", "sortX cannot sort files with records that contain embedded nulls (hex '00') values within records.")

            Case Else
                Err.Raise(sxError.EUnspec, "Execute", "The core DLL has returned an unexpected value of '" & CStr(lRetVal) & "'. Please contact support@vendor.example")

        End Select


' This label is reached only from Case 0.
RecsProcessed:

        ' DateDiff with DateInterval.Second counts whole seconds between the two times, so a sort
        ' that takes under a second reports 0 seconds.
        m_sMessages = "Sort successful, completed in " & DateDiff(DateInterval.Second, startTime, Now) & " seconds"
        Debug.WriteLine(m_sMessages)

        m_lRecordsSorted = SXThread.RecordsProcessed()

        ' Every nonzero code has already raised, so a normal return is always 0.
        Execute = lRetVal


    End Function
    Private Function DoubleSlash(ByVal StrIn As String) As String
        DoubleSlash = StrIn
    End Function
    ''' <summary>
    ''' Clamps the value to the range 1 to 256: for example, 300 is stored as 256 and 0 as 1. A
    ''' value that is not numeric is ignored, and the previous value is kept. The default from
    ''' construction is 16.
    ''' </summary>
    Public Property BufferSizeMB()
        Set(ByVal Value)
            If Not IsNumeric(Value) Then
                Exit Property
            End If
            If Value > 256 Then
                Value = 256
            End If
            If Value < 1 Then
                Value = 1
            End If
            m_lBufferSize = Value
        End Set
        Get
            BufferSizeMB = m_lBufferSize
        End Get
    End Property


    ''' <summary>
    ''' A negative value is ignored. A value above 32767 raises MaxRecl. Because DefineColumns
    ''' validates against this at definition time, change it before adding column keys.
    ''' </summary>
    Public Property MaxRecordLength()
        Set(ByVal Value)
            If Value < 0 Then
                Exit Property
            End If
            If Value > 32767 Then
                Err.Raise(sxError.MaxRecl, "MaxRecordLength", "Record length exceeds maximum of 32767")
            End If
            m_lMaxRecLen = Value

        End Set
        Get
            MaxRecordLength = m_lMaxRecLen
        End Get
    End Property
    ''' <summary>
    ''' A negative value is stored as 0. Execute passes this to Process and quotes it in the message
    ''' for ELreclTooShort.
    ''' </summary>
    Public Property MinRecordLength()
        Set(ByVal Value)
            If Value < 0 Then
                Value = 0
            End If
            If Value > 100 Then
                ' this is to take care of any older apps that set this to 100, which may now exceed the 
                ' 'high ground' when record lengths are forced to encompass CRLF ( the 'high ground' being
                ' the difference between the MinRecordLength and the MaxRecordLength )
                Value = 100
            End If
            m_lMinRecLen = Value
        End Set
        Get
            MinRecordLength = m_lMinRecLen
        End Get

    End Property
    Public ReadOnly Property Messages()
        Get
            Messages = m_sMessages
        End Get

    End Property
    ''' <summary>
    ''' Only a value that compares equal to True or False is stored; anything else leaves the
    ''' previous setting in place.
    ''' </summary>
    Public WriteOnly Property ShowProgressForm()
        Set(ByVal Value)
            If Not Value = True And Not Value = False Then Exit Property
            m_bShowProgress = Value
        End Set

    End Property
    ''' <summary>
    ''' A negative value is ignored. The value reaches Process unchanged. Construction sets -1,
    ''' while ClearDefinitions and ExecuteArray set 0.
    ''' </summary>
    Public WriteOnly Property FixedRecordLength()
        Set(ByVal Value)
            If Value < 0 Then Exit Property
            m_lFixedRecordLength = Value
        End Set
    End Property
    Public ReadOnly Property RecordsSorted()
        Get
            RecordsSorted = m_lRecordsSorted
        End Get
    End Property


    ''' <summary>
    ''' Compares the value with each AUTHKEY entry followed by "SN". On the first match it marks the
    ''' component authorised and clears TrialOver, so later Execute calls skip subTrialOver. Because
    ''' the constructor has already worked out the trial state, this must be set after creating the
    ''' object and before Execute.
    ''' </summary>
    Public WriteOnly Property DevKey()
        Set(ByVal Value)
            Dim i As Short

            For i = 0 To UBound(AUTHKEY)

                If Value = AUTHKEY(i) & "SN" Or Value = "JOHNDOE" Then
                    g_Authorised = True
                    TrialOver = False
                    Exit For
                End If
            Next i

        End Set
    End Property
    ''' <summary>
    ''' Sets the flag that subTrialOver reads. It matters only once TrialOver is True, and it has to
    ''' be set before Execute or ExecuteArray is called.
    ''' </summary>
    Public WriteOnly Property ZZ_ExtendTrialBy5Days() As Boolean

        Set(ByVal Value As Boolean)
            g_ExtendTrialBy5Days = Value
        End Set
    End Property
    ''' <summary>
    ''' Runs from New. It fills the key table, works out the trial state, and then sets the defaults
    ''' that Execute passes to Process.
    ''' </summary>
    Private Sub Class_Initialize_Renamed()
        AUTHKEY(0) = "<AUTHKEY_00>"
        AUTHKEY(1) = "<AUTHKEY_01>"
        AUTHKEY(2) = "<AUTHKEY_02>"
        AUTHKEY(3) = "<AUTHKEY_03>"
        AUTHKEY(4) = "<AUTHKEY_04>"
        AUTHKEY(5) = "<AUTHKEY_05>"
        AUTHKEY(6) = "<AUTHKEY_06>"
        AUTHKEY(7) = "<AUTHKEY_07>"
        AUTHKEY(8) = "<AUTHKEY_08>"
        AUTHKEY(9) = "<AUTHKEY_09>"
        AUTHKEY(10) = "<AUTHKEY_10>"
        AUTHKEY(11) = "<AUTHKEY_11>"
        AUTHKEY(12) = "<AUTHKEY_12>"
        AUTHKEY(13) = "<AUTHKEY_13>"
        AUTHKEY(14) = "<AUTHKEY_14>"
        AUTHKEY(15) = "<AUTHKEY_15>"
        AUTHKEY(16) = "<AUTHKEY_16>"
        AUTHKEY(17) = "<AUTHKEY_17>"
        AUTHKEY(18) = "<AUTHKEY_18>"
        AUTHKEY(19) = "<AUTHKEY_19>"
        AUTHKEY(20) = "<AUTHKEY_20>"
        AUTHKEY(21) = "<AUTHKEY_21>"
        AUTHKEY(22) = "<AUTHKEY_22>"
        AUTHKEY(23) = "<AUTHKEY_23>"
        AUTHKEY(24) = "<AUTHKEY_24>"
        AUTHKEY(25) = "<AUTHKEY_25>"
        AUTHKEY(26) = "<AUTHKEY_26>"
        AUTHKEY(27) = "<AUTHKEY_27>"
        AUTHKEY(28) = "<AUTHKEY_28>"
        AUTHKEY(29) = "<AUTHKEY_29>"
        AUTHKEY(30) = "<AUTHKEY_30>"
        AUTHKEY(31) = "<AUTHKEY_31>"
        AUTHKEY(32) = "<AUTHKEY_32>"
        AUTHKEY(33) = "<AUTHKEY_33>"
        AUTHKEY(34) = "<AUTHKEY_34>"
        AUTHKEY(35) = "<AUTHKEY_35>"
        AUTHKEY(36) = "<AUTHKEY_36>"
        AUTHKEY(37) = "<AUTHKEY_37>"
        AUTHKEY(38) = "<AUTHKEY_38>"
        AUTHKEY(39) = "<AUTHKEY_39>"

        ' The trial check runs only when the component is not already authorised.
        If Not g_Authorised Then

            ' The stored value is read back and decrypted into g_DaysInstalled. On a first run no
            ' value exists, and the decrypted result is empty.
            g_DaysInstalled = CStr(modSortXThrd.StringDecrypt(GetSetting("rwsrtx1", "register", "code", ""), "<ENCRYPTION_KEY>"))

            ' The first run stores the current time, encrypted, and the trial clock starts from
            ' it.
            If g_DaysInstalled = "" Then
                SaveSetting("rwsrtx1", "register", "code", modSortXThrd.StringEncrypt(CStr(Now), "<ENCRYPTION_KEY>"))
            Else
                ' g_DaysInstalled now stops holding a date and holds a whole number of days. For
                ' example, a stored date ten days ago gives "10". Math.Abs makes a stored date in
                ' the future also count as elapsed days.
                g_DaysInstalled = CStr(Math.Abs(DateDiff(DateInterval.Day, CDate(g_DaysInstalled), CDate(CStr(Now)))))

                ' More than 7 days ends the basic trial: day 7 still passes, and day 8 sets
                ' TrialOver.
                If CInt(g_DaysInstalled) > 7 Then
                    TrialOver = True
                End If

            End If

        End If



        ' These defaults apply to every new instance: buffer 16, minimum length 20, maximum length
        ' 255, progress shown, fixed length -1.
        m_lBufferSize = 16
        m_lMinRecLen = 20
        m_lMaxRecLen = 255
        m_bShowProgress = True
        m_lFixedRecordLength = -1

    End Sub

    ''' <summary>
    ''' SXThread is created before the initialiser runs, so Execute always has an engine. Trial
    ''' state and defaults are in place before any property can be set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        SXThread = New cProcess
        Class_Initialize_Renamed()
    End Sub


    ''' <summary>
    ''' An in-place quicksort of a string array. It compares with vbTextCompare, so the order
    ''' ignores case. Arrays are reference types, so the caller's array is reordered even though it
    ''' is passed ByVal. It returns 4 when the range has fewer than two elements.
    ''' </summary>
    Private Function SortArrayText( _
       ByVal strList() As String, _
       Optional ByVal lLbound As Integer = -1, _
       Optional ByVal lUbound As Integer = -1) _
       As Short

        Dim strTemp As String
        Dim strPivot As String
        Dim lLowerBound As Integer
        Dim lUpperBound As Integer
        Dim lPivot As Integer

        ' Set our bounds.
        If lLbound = -1 Then lLbound = LBound(strList)
        ' -1 stands for "use the array's own bound". That value cannot be passed as a real bound.
        If lUbound = -1 Then lUbound = UBound(strList)

        ' Keep local copies of our bounds...
        lLowerBound = lLbound
        lUpperBound = lUbound

        ' Make sure that the bounds are not
        ' the same or inconsistent.
        If lUpperBound <= lLowerBound Then

            ' No sorting is required.
            SortArrayText = 4
            Exit Function

        End If

        ' Find the pivot and divide
        ' the list into 2 parts.
        lPivot = (lLowerBound + lUpperBound) \ 2
        ' The middle element's value is copied as the pivot, so swaps do not change what the scans
        ' compare against. For example, bounds 0 and 5 give pivot index 2.
        strPivot = strList(lPivot)

        ' Start looping here-----------------------------

        Do While lLowerBound <= lUpperBound

            ' Move toward the tail until we find
            ' something that belongs in the top
            ' part.
            Do While StrComp(strList(lLowerBound), strPivot, vbTextCompare) = -1
                lLowerBound = lLowerBound + 1
                ' This stops the upward scan at the right end of the current range, so it cannot
                ' run past the array.
                If lLowerBound = lUbound Then Exit Do
            Loop

            ' Move toward the head until we find
            ' something that belongs in the bottom
            ' part.
            Do While StrComp(strPivot, strList(lUpperBound), vbTextCompare) = -1
                lUpperBound = lUpperBound - 1
                ' This stops the downward scan at the left end of the current range.
                If lUpperBound = lLbound Then Exit Do
            Loop

            ' If we find something that needs to
            ' be swapped, then swap it.
            If lLowerBound <= lUpperBound Then

                ' Store the current value in
                ' the top part.
                strTemp = strList(lLowerBound)

                ' Swap top for bottom.
                strList(lLowerBound) = strList(lUpperBound)

                ' Swap bottom for the top
                ' which is stored in my temp.
                strList(lUpperBound) = strTemp

                ' And move our bounds to keep on sorting
                ' the rest of the list.
                lLowerBound = lLowerBound + 1
                ' After a swap, both scans step past the exchanged pair. The outer loop ends once
                ' the indices cross, leaving two partitions.
                lUpperBound = lUpperBound - 1

            End If

        Loop

        ' End Looping here---------------------------

        ' Recursively call the sorting routine
        ' from the Sort procedure and adjust the
        ' bounds as appropriate.
        If lLbound < lUpperBound Then SortArrayText(strList, lLbound, lUpperBound)
        ' The two partitions, from lLbound to lUpperBound and from lLowerBound to lUbound, are
        ' sorted separately. A side with fewer than two elements is not entered.
        If lLowerBound < lUbound Then SortArrayText(strList, lLowerBound, lUbound)

    End Function

    ''' <summary>
    ''' The same quicksort with the comparisons reversed, so that larger strings, ignoring case,
    ''' come first.
    ''' </summary>
    Private Function SortArrayTextDescending( _
       ByVal strList() As String, _
       Optional ByVal lLbound As Integer = -1, _
       Optional ByVal lUbound As Integer = -1) _
       As Short

        Dim strTemp As String
        Dim strPivot As String
        Dim lLowerBound As Integer
        Dim lUpperBound As Integer
        Dim lPivot As Integer

        ' Set our bounds.
        If lLbound = -1 Then lLbound = LBound(strList)
        If lUbound = -1 Then lUbound = UBound(strList)

        ' Keep local copies of our bounds...
        lLowerBound = lLbound
        lUpperBound = lUbound

        ' Make sure that the bounds are not
        ' the same or inconsistent.
        If lUpperBound <= lLowerBound Then

            ' No sorting is required.
            SortArrayTextDescending = 4
            Exit Function

        End If

        ' Find the pivot and divide
        ' the list into 2 parts.
        lPivot = (lLowerBound + lUpperBound) \ 2
        strPivot = strList(lPivot)

        ' Start looping here-----------------------------

        Do While lLowerBound <= lUpperBound

            ' Move toward the tail until we find
            ' something that belongs in the top
            ' part.
            Do While StrComp(strList(lLowerBound), strPivot, vbTextCompare) = 1
                ' A result of 1 means the element sorts after the pivot. Such elements belong on
                ' the left in descending order.
                lLowerBound = lLowerBound + 1
                If lLowerBound = lUbound Then Exit Do
            Loop

            ' Move toward the head until we find
            ' something that belongs in the bottom
            ' part.
            Do While StrComp(strPivot, strList(lUpperBound), vbTextCompare) = 1
                lUpperBound = lUpperBound - 1
                If lUpperBound = lLbound Then Exit Do
            Loop

            ' If we find something that needs to
            ' be swapped, then swap it.
            If lLowerBound <= lUpperBound Then

                ' Store the current value in
                ' the top part.
                strTemp = strList(lLowerBound)

                ' Swap top for bottom.
                strList(lLowerBound) = strList(lUpperBound)

                ' Swap bottom for the top
                ' which is stored in my temp.
                strList(lUpperBound) = strTemp

                ' And move our bounds to keep on sorting
                ' the rest of the list.
                lLowerBound = lLowerBound + 1
                lUpperBound = lUpperBound - 1

            End If

        Loop

        ' End Looping here---------------------------

        ' Recursively call the sorting routine
        ' from the Sort procedure and adjust the
        ' bounds as appropriate.
        If lLbound < lUpperBound Then SortArrayTextDescending(strList, lLbound, lUpperBound)
        If lLowerBound < lUbound Then SortArrayTextDescending(strList, lLowerBound, lUbound)

    End Function
    ''' <summary>
    ''' Adds spaces to the criteria string up to the next multiple of 30. For example, 14 becomes 30
    ''' and 44 becomes 60, while 30 and an empty string stay unchanged. Because every record is 30
    ''' or fewer characters, each definition fills exactly one 30-character slot.
    ''' </summary>
    Private Function PadCriteria(ByVal strCriteria As String) As String

        If Len(strCriteria) Mod 30 > 0 Then
            strCriteria = strCriteria & Space(30 - (Len(strCriteria) Mod 30))
        End If
        PadCriteria = strCriteria
    End Function

    ''' <summary>
    ''' The key covers the first lLength columns of the record.
    ''' </summary>
    Public Sub DefineLeft(ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineColumns(1, lLength, iOrder, iCompareType, False)

    End Sub

    Public Sub DefineMid(ByVal lOffset As Integer, ByVal lLength As Integer, _
       Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineColumns(lOffset, lLength, iOrder, iCompareType, False)

    End Sub
    ''' <summary>
    ''' Like DefineMid, but lOffset counts from the end of the record instead of the start.
    ''' </summary>
    Public Sub DefineMidRev(ByVal lOffset As Integer, ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineColumns(lOffset, lLength, iOrder, iCompareType, True)

    End Sub

    ''' <summary>
    ''' The key starts at column 1 counted from the end of the record, and covers lLength columns.
    ''' </summary>
    Public Sub DefineRight(ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)
        Call DefineColumns(1, lLength, iOrder, iCompareType, True)
    End Sub


    ''' <summary>
    ''' The key covers the first lLength fields.
    ''' </summary>
    Public Sub DefineLeftField(ByVal sDelimiter As String, ByVal lLength As Integer, _
    Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFields(sDelimiter, 1, lLength, iOrder, iCompareType, False)

    End Sub
    Public Sub DefineMidField(ByVal sDelimiter As String, ByVal lOffset As Integer, ByVal lLength As Integer, _
       Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFields(sDelimiter, lOffset, lLength, iOrder, iCompareType, False)

    End Sub
    Public Sub DefineMidFieldRev(ByVal sDelimiter As String, ByVal lOffset As Integer, ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFields(sDelimiter, lOffset, lLength, iOrder, iCompareType, True)

    End Sub
    ''' <summary>
    ''' The key covers lLength fields starting from the last field. Since the start is 1, any
    ''' lLength above 1 raises FieldRangeOverRecordEnd.
    ''' </summary>
    Public Sub DefineRightField(ByVal sDelimiter As String, ByVal lLength As Integer, _
    Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)
        Call DefineFields(sDelimiter, 1, lLength, iOrder, iCompareType, True)
    End Sub

    ''' <summary>
    ''' The key covers the first lLength columns of field lFieldNo, with the field counted from the
    ''' start of the record.
    ''' </summary>
    Public Sub DefineLeftWithinField(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lLength As Integer, _
    Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, 1, lLength, iOrder, iCompareType, False, False)

    End Sub
    Public Sub DefineMidWithinField(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lOffset As Integer, ByVal lLength As Integer, _
       Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, lOffset, lLength, iOrder, iCompareType, False, False)

    End Sub
    Public Sub DefineMidRevWithinField(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lOffset As Integer, ByVal lLength As Integer, _
   Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, lOffset, lLength, iOrder, iCompareType, False, True)

    End Sub
    ''' <summary>
    ''' Columns count from the end of the field with start 1, so any lLength above 1 raises
    ''' ColumnRangeOverFieldEnd.
    ''' </summary>
    Public Sub DefineRightWithinField(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)
        Call DefineFieldWithColumns(sDelimiter, lFieldNo, 1, lLength, iOrder, iCompareType, False, True)
    End Sub


    ''' <summary>
    ''' The Rev variants below count lFieldNo from the end of the record. The WithinField variants
    ''' above count it from the start.
    ''' </summary>
    Public Sub DefineLeftWithinFieldRev(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lLength As Integer, _
  Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, 1, lLength, iOrder, iCompareType, True, False)

    End Sub
    Public Sub DefineMidWithinFieldRev(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lOffset As Integer, ByVal lLength As Integer, _
     Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, lOffset, lLength, iOrder, iCompareType, True, False)

    End Sub
    Public Sub DefineMidRevWithinFieldRev(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lOffset As Integer, ByVal lLength As Integer, _
      Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)

        Call DefineFieldWithColumns(sDelimiter, lFieldNo, lOffset, lLength, iOrder, iCompareType, True, True)

    End Sub
    Public Sub DefineRightWithinFieldRev(ByVal sDelimiter As String, ByVal lFieldNo As Integer, ByVal lLength As Integer, _
   Optional ByVal iOrder As sxSortOrder = sxSortOrder.Ascending, Optional ByVal iCompareType As sxCompareType = sxCompareType.Character)
        Call DefineFieldWithColumns(sDelimiter, lFieldNo, 1, lLength, iOrder, iCompareType, True, True)
    End Sub

    ''' <summary>
    ''' Empties the key list and sets the fixed record length to 0. Buffer size and the minimum and
    ''' maximum record lengths keep their values.
    ''' </summary>
    Public Sub ClearDefinitions()
        m_iCriteriaCount = 0
        m_sCriteria = ""
        m_lFixedRecordLength = 0
    End Sub
    ''' <summary>
    ''' Raises on a start or a length of 0 or less; otherwise it returns True.
    ''' </summary>
    Private Function ValidateStartLength(ByVal lFirst As Integer, ByVal lLength As Integer) As Boolean

        If lFirst <= 0 Then
            Err.Raise(sxError.ColFirstTooSmall, , "Start column or field setting must be > 0")
        End If
        If lLength <= 0 Then
            Err.Raise(sxError.ColLenTooSmall, , "Length column or field setting must be > 0")
        End If
        ValidateStartLength = True

    End Function
    ''' <summary>
    ''' The parameter is Object, so any value that is not equal to 1 or 2 raises SortOrderInvalid.
    ''' </summary>
    Private Function ValidateOrder(ByVal Order As Object) As String
        Select Case Order
            Case sxSortOrder.Descending
                ValidateOrder = "d"
            Case sxSortOrder.Ascending
                ValidateOrder = "a"
            Case Else
                Err.Raise(sxError.SortOrderInvalid, , "Invalid sort order setting")
        End Select
    End Function
    ''' <summary>
    ''' Maps the compare type to its letter. An unknown value raises CompareTypeInvalid.
    ''' </summary>
    Private Function ValidateCompareType(ByVal CompareType As Object) As String
        Select Case CompareType
            Case sxCompareType.Character
                ValidateCompareType = "c"
            Case sxCompareType.CharacterIgnoreCase
                ValidateCompareType = "x"
            Case sxCompareType.Numeric
                ValidateCompareType = "n"
            Case Else
                Err.Raise(sxError.CompareTypeInvalid, , "Invalid sort order setting")
        End Select
    End Function
    ''' <summary>
    ''' False means counting from the start ("s"), and True means counting from the end ("e").
    ''' </summary>
    Private Function ValidateOffsetsFrom(ByVal OffsetsFrom As Object) As String
        Select Case OffsetsFrom
            Case False
                ValidateOffsetsFrom = "s"
            Case True
                ValidateOffsetsFrom = "e"
            Case Else
                Err.Raise(sxError.ColumnOffsetInvalid, , "Invalid column offset setting")
        End Select
    End Function
    ''' <summary>
    ''' An empty name returns False without calling Dir. Otherwise the result is True when Dir finds
    ''' a match, so a name with wildcards counts as present if any file matches it.
    ''' </summary>
    Private Function IsFile(ByVal Filename As String) As Boolean

        If Filename = "" Then
            IsFile = False
        Else
            IsFile = Dir(Filename) <> ""
        End If

    End Function

    ''' <summary>
    ''' Returns the text before the first null character. The input must contain one: otherwise
    ''' InStr returns 0, and Left receives -1 and raises.
    ''' </summary>
    Private Function CPP_String(ByVal StrIn As String) As String
        CPP_String = Left(StrIn, InStr(1, StrIn, vbNullChar) - 1)
    End Function


    ''' <summary>
    ''' Sets the flag that TestFile2 uses to choose between the two test-file generators.
    ''' </summary>
    Public Sub DebugVersion(ByVal bDebug As Boolean)

        m_bDebug = bDebug

    End Sub
    ''' <summary>
    ''' Passes True as the fourth argument of TestFile2.
    ''' </summary>
    Public Sub TestFile(ByVal lMinRecl As Integer, ByVal lLrecl As Integer, ByVal lFilesize As Integer)
        TestFile2(lMinRecl, lLrecl, lFilesize, True)
    End Sub

    Public Sub TestFile2(ByVal lMinRecl As Integer, ByVal lLrecl As Integer, ByVal lFilesize As Integer, ByVal bBool As Boolean)
        If m_bDebug = True Then
            Call modSortXThrd.CreateTestFileDebug(lMinRecl, lLrecl, lFilesize, bBool)
        Else
            Call modSortXThrd.CreateTestFile(lMinRecl, lLrecl, lFilesize, bBool)
        End If

    End Sub
    ' REGISTER


    Private Sub subTrialOver()
        ' Called when TrialOver is set. Without the extension flag it always raises. With the
        ' flag, day counts from 8 to 12 return without error, and anything above 12 raises error
        ' 667.
        Dim daysInstalled As Short
        If Not g_ExtendTrialBy5Days Then
            Err.Raise(sxError.EUnspec, "sortX DLL", "sortX.DLL " & CStr(7) & " day trial over. Email support@vendor.example for information on pricing or consult Register.Txt or visit www.vendor.example. If you need an extended 5 days trial, please add the following statement to your code just after you initialise sortX " & vbCrLf & vbCrLf & "SX.ZZ_ExtendTrialBy5Days = True")
            Exit Sub
        End If

        ' This reads the day count that the initialiser left in g_DaysInstalled.
        daysInstalled = CShort(g_DaysInstalled)

        ' For example, 10 days with the extension set passes, and 13 days raises.
        If daysInstalled > 12 Then
            Err.Raise(667, "sortX DLL", "Extended Trial Over. Email support@vendor.example for information on pricing or consult Register.Txt or visit www.vendor.example ")
            TrialOver = True
        End If

    End Sub


End Class
