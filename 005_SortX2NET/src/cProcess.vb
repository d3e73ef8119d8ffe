''' <summary>
''' The sort engine behind SortX (its SXThread). Process reads the input file as records, each
''' ending in a line feed, or of fixedRecLen bytes when that is above 0. It sorts them by the keys
''' of the criteria string and writes them to the output file. When the input does not fit into
''' the buffer, each buffer load is sorted into a temporary file (a run) and the runs are merged.
''' Bytes are kept as they are, one character per byte, so columns count bytes. Records with equal
''' keys keep their input order.
''' </summary>
Public Class cProcess

    ''' <summary>
    ''' One 30-character slot of the criteria string, as SortX's Define methods build it.
    ''' </summary>
    Private Class SortKey
        Public Kind As String           ' "C" columns, "F" fields, "G" columns within one field
        Public Start As Integer         ' first column (C, G) or first field (F)
        Public Length As Integer        ' number of columns (C, G) or fields (F)
        Public FromEnd As Boolean       ' Start counts from the end of the record (C, F) or field (G)
        Public Descending As Boolean
        Public CompareType As String    ' "c" characters, "n" numbers, "x" characters ignoring case
        Public Delimiter As String      ' F, G
        Public FieldNo As Integer       ' G: the field that holds the columns
        Public FieldFromEnd As Boolean  ' G: FieldNo counts from the end of the record
    End Class

    Private Class Record
        Public Data As String           ' the record as read, its line feed included
        Public Keys() As String
        Public Numbers() As Double
        Public Seq As Long              ' input order, or the run it came from when merging
    End Class

    Private m_Keys As New List(Of SortKey)
    Private m_lFixedRecLen As Integer
    Private m_lRecordsProcessed As Integer
    Private ReadOnly m_Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Function RecordsProcessed() As Integer
        RecordsProcessed = m_lRecordsProcessed
    End Function

    ''' <summary>
    ''' Sorts sFileIn into sFileOut. Returns 0, or the sxError code: EBadInputFile, EBadOutputFile,
    ''' ELreclTooLong (a record, its line feed counted, over lMaxRecLen), ELreclTooShort (more
    ''' records in one buffer load than one per lMinRecLen bytes), EAllocTempFile, EBadMerge1File,
    ''' EEmptyInputFile, or EUnspec for a criteria string that is not made of valid slots.
    ''' </summary>
    Public Function Process(ByVal sFileIn As String, ByVal sFileOut As String, ByVal lBufferMB As Integer, ByVal lMinRecLen As Integer, ByVal lMaxRecLen As Integer, ByVal sCriteria As String, ByVal lFixedRecLen As Integer) As Integer
        Dim input As StreamReader
        Dim run As New List(Of Record)
        Dim runs As New List(Of String)
        Dim lBufferBytes As Long = CLng(lBufferMB) * 1048576
        Dim lRunBytes As Long
        Dim lSeq As Long
        Dim lRetVal As Integer
        Dim sData As String = Nothing

        m_lRecordsProcessed = 0
        m_lFixedRecLen = lFixedRecLen
        If Not ParseCriteria(sCriteria) Then Return SortX.sxError.EUnspec
        Try
            input = New StreamReader(sFileIn, m_Latin1, False)
        Catch
            Return SortX.sxError.EBadInputFile
        End Try
        Try
            If input.Peek() < 0 Then Return SortX.sxError.EEmptyInputFile
            Do
                lRetVal = ReadRecord(input, lMaxRecLen, sData)
                If lRetVal <> 0 Then Return lRetVal
                If sData Is Nothing Then Exit Do
                If run.Count > 0 And lRunBytes + Len(sData) > lBufferBytes Then
                    If Not WriteRun(run, runs) Then Return SortX.sxError.EAllocTempFile
                    lRunBytes = 0
                End If
                ' The buffer has room for one record per lMinRecLen bytes.
                If lMinRecLen > 0 AndAlso run.Count >= lBufferBytes \ lMinRecLen Then Return SortX.sxError.ELreclTooShort
                run.Add(MakeRecord(sData, lSeq))
                lSeq += 1
                lRunBytes += Len(sData)
            Loop
            input.Close()
            If runs.Count > 0 Then
                If Not WriteRun(run, runs) Then Return SortX.sxError.EAllocTempFile
            Else
                run.Sort(AddressOf CompareRecords)
            End If
            Return WriteOutput(run, runs, sFileOut)
        Finally
            input.Close()
            For Each sRun As String In runs
                File.Delete(sRun)
            Next
        End Try
    End Function

    ''' <summary>
    ''' Reads the next record into sData, or Nothing at the end of the file. In line feed mode a
    ''' last record without one gets it added.
    ''' </summary>
    Private Function ReadRecord(ByVal input As StreamReader, ByVal lMaxRecLen As Integer, ByRef sData As String) As Integer
        Dim sb As New StringBuilder
        Dim c As Integer

        sData = Nothing
        Do
            c = input.Read()
            If c < 0 Then Exit Do
            sb.Append(ChrW(c))
            If sb.Length > lMaxRecLen Then Return SortX.sxError.ELreclTooLong
            If m_lFixedRecLen > 0 Then
                If sb.Length = m_lFixedRecLen Then Exit Do
            ElseIf c = 10 Then
                Exit Do
            End If
        Loop
        If sb.Length = 0 Then Return 0
        If m_lFixedRecLen <= 0 And c <> 10 Then sb.Append(vbLf)
        sData = sb.ToString()
        Return 0
    End Function

    ''' <summary>
    ''' Sorts the buffer into a new temporary file (one length-prefixed string per record) and
    ''' empties it.
    ''' </summary>
    Private Function WriteRun(ByVal run As List(Of Record), ByVal runs As List(Of String)) As Boolean
        run.Sort(AddressOf CompareRecords)
        Try
            runs.Add(Path.GetTempFileName())
            Using bw As New BinaryWriter(File.Create(runs(runs.Count - 1)), m_Latin1)
                For Each rec As Record In run
                    bw.Write(rec.Data)
                Next
            End Using
        Catch
            Return False
        End Try
        run.Clear()
        Return True
    End Function

    ''' <summary>
    ''' Writes the sorted buffer, or, when there are runs, merges them: the smallest head record
    ''' of all runs goes out next.
    ''' </summary>
    Private Function WriteOutput(ByVal run As List(Of Record), ByVal runs As List(Of String), ByVal sFileOut As String) As Integer
        Dim output As StreamWriter
        Dim readers As New List(Of BinaryReader)
        Dim heads As New SortedSet(Of Record)(Comparer(Of Record).Create(AddressOf CompareRecords))
        Dim rec As Record
        Dim i As Integer

        Try
            output = New StreamWriter(sFileOut, False, m_Latin1)
        Catch
            Return SortX.sxError.EBadOutputFile
        End Try
        Try
            If runs.Count = 0 Then
                For Each rec In run
                    output.Write(rec.Data)
                Next
                m_lRecordsProcessed = run.Count
                Return 0
            End If
            Try
                For i = 0 To runs.Count - 1
                    readers.Add(New BinaryReader(File.OpenRead(runs(i)), m_Latin1))
                    NextHead(heads, readers, i)
                Next i
            Catch
                Return SortX.sxError.EBadMerge1File
            End Try
            Do While heads.Count > 0
                rec = heads.Min
                heads.Remove(rec)
                output.Write(rec.Data)
                m_lRecordsProcessed += 1
                NextHead(heads, readers, CInt(rec.Seq))
            Loop
            Return 0
        Finally
            output.Close()
            For Each br As BinaryReader In readers
                br.Close()
            Next
        End Try
    End Function

    Private Sub NextHead(ByVal heads As SortedSet(Of Record), ByVal readers As List(Of BinaryReader), ByVal iRun As Integer)
        If readers(iRun).BaseStream.Position < readers(iRun).BaseStream.Length Then
            heads.Add(MakeRecord(readers(iRun).ReadString(), iRun))
        End If
    End Sub

    ''' <summary>
    ''' Reads the slots of the criteria string. An empty string sorts on the whole record. False
    ''' when a slot is not one that the Define methods build.
    ''' </summary>
    Private Function ParseCriteria(ByVal sCriteria As String) As Boolean
        Dim sSlot As String
        Dim k As SortKey
        Dim i As Integer

        m_Keys.Clear()
        If Len(sCriteria) = 0 Then
            m_Keys.Add(New SortKey With {.Kind = "C", .Start = 1, .Length = Integer.MaxValue, .CompareType = "c"})
            Return True
        End If
        For i = 1 To Len(sCriteria) Step 30
            sSlot = Mid(sCriteria, i, 30)
            If Not (sSlot Like "C##########[se][ad][cnx]*" Or sSlot Like "F##########[se][ad][cnx]?*" Or sSlot Like "G##########[se][ad][cnx]?#####[se]*") Then
                Return False
            End If
            k = New SortKey
            k.Kind = Left(sSlot, 1)
            k.Start = CInt(Mid(sSlot, 2, 5))
            k.Length = CInt(Mid(sSlot, 7, 5))
            k.FromEnd = Mid(sSlot, 12, 1) = "e"
            k.Descending = Mid(sSlot, 13, 1) = "d"
            k.CompareType = Mid(sSlot, 14, 1)
            k.Delimiter = Mid(sSlot, 15, 1)
            If k.Kind = "G" Then
                k.FieldNo = CInt(Mid(sSlot, 16, 5))
                k.FieldFromEnd = Mid(sSlot, 21, 1) = "e"
            End If
            m_Keys.Add(k)
        Next i
        Return True
    End Function

    Private Function MakeRecord(ByVal sData As String, ByVal lSeq As Long) As Record
        Dim rec As New Record
        Dim sBody As String = sData
        Dim i As Integer

        rec.Data = sData
        rec.Seq = lSeq
        If m_lFixedRecLen <= 0 Then sBody = sData.TrimEnd(ChrW(13), ChrW(10))
        rec.Keys = New String(m_Keys.Count - 1) {}
        rec.Numbers = New Double(m_Keys.Count - 1) {}
        For i = 0 To m_Keys.Count - 1
            rec.Keys(i) = KeyText(m_Keys(i), sBody)
            If m_Keys(i).CompareType = "n" Then rec.Numbers(i) = Val(rec.Keys(i))
        Next i
        Return rec
    End Function

    ''' <summary>
    ''' The part of the record a key covers; what lies beyond the record or field is left out.
    ''' </summary>
    Private Function KeyText(ByVal k As SortKey, ByVal sBody As String) As String
        Select Case k.Kind
            Case "C"
                Return Columns(sBody, k.Start, k.Length, k.FromEnd, True)
            Case "F"
                Return Fields(sBody, k.Delimiter, k.Start, k.Length, k.FromEnd)
            Case Else
                Return Columns(Fields(sBody, k.Delimiter, k.FieldNo, 1, k.FieldFromEnd), k.Start, k.Length, k.FromEnd, False)
        End Select
    End Function

    ''' <summary>
    ''' From the end, a record's column key runs back from its start column (so DefineRight(3) is
    ''' the last three columns), while columns within a field, like fields, run on from their start
    ''' toward the end (which is why Define refuses a length above the start for those).
    ''' </summary>
    Private Function Columns(ByVal s As String, ByVal lStart As Integer, ByVal lLength As Integer, ByVal bFromEnd As Boolean, ByVal bBackFromEnd As Boolean) As String
        Dim lFirst As Long = lStart

        If bFromEnd And bBackFromEnd Then
            lFirst = CLng(Len(s)) - lStart - lLength + 2
        ElseIf bFromEnd Then
            lFirst = Len(s) - lStart + 1
        End If
        If lFirst < 1 Then
            lLength = CInt(Math.Max(0, lLength + lFirst - 1))
            lFirst = 1
        End If
        If lLength = 0 Or lFirst > Len(s) Then Return ""
        Return Mid(s, CInt(lFirst), CInt(Math.Min(lLength, Len(s) - lFirst + 1)))
    End Function

    ''' <summary>
    ''' lCount fields from field lStart (counted from the last field when bFromEnd), with the
    ''' delimiters between them.
    ''' </summary>
    Private Function Fields(ByVal s As String, ByVal sDelimiter As String, ByVal lStart As Integer, ByVal lCount As Integer, ByVal bFromEnd As Boolean) As String
        Dim sParts() As String = s.Split(CChar(sDelimiter))
        Dim lFirst As Integer = lStart
        Dim lLast As Integer

        If bFromEnd Then lFirst = sParts.Length - lStart + 1
        lLast = Math.Min(lFirst + lCount - 1, sParts.Length)
        lFirst = Math.Max(lFirst, 1)
        If lFirst > lLast Then Return ""
        Return String.Join(sDelimiter, sParts, lFirst - 1, lLast - lFirst + 1)
    End Function

    Private Function CompareRecords(ByVal a As Record, ByVal b As Record) As Integer
        Dim i As Integer
        Dim r As Integer

        For i = 0 To m_Keys.Count - 1
            Select Case m_Keys(i).CompareType
                Case "n"
                    r = a.Numbers(i).CompareTo(b.Numbers(i))
                Case "x"
                    r = String.Compare(a.Keys(i), b.Keys(i), StringComparison.OrdinalIgnoreCase)
                Case Else
                    r = String.CompareOrdinal(a.Keys(i), b.Keys(i))
            End Select
            If r <> 0 Then Return If(m_Keys(i).Descending, -Math.Sign(r), Math.Sign(r))
        Next i
        Return a.Seq.CompareTo(b.Seq)
    End Function

End Class
