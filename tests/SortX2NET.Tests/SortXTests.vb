' One class, so that the tests run one after another (SortX's trial state and ExecuteArray's
' temporary files are shared). They run inside the trial: a fresh machine's first use starts it.
Public Class SortXTests

    Private ReadOnly m_In As String = Path.Combine(Path.GetTempPath(), "sortx-" & Guid.NewGuid().ToString("N") & "-in.txt")
    Private ReadOnly m_Out As String = Path.Combine(Path.GetTempPath(), "sortx-" & Guid.NewGuid().ToString("N") & "-out.txt")

    ' Records are given and returned joined by "|"; each is written ending in a line feed.
    Private Function Sort(ByVal sx As SortX2NET.SortX, ByVal sRecords As String) As String
        File.WriteAllText(m_In, sRecords.Replace("|", vbLf) & vbLf)
        sx.Execute(m_In, m_Out)
        Return File.ReadAllText(m_Out).TrimEnd(ChrW(10)).Replace(vbLf, "|")
    End Function

    Private Shared Function ErrNumber(ByVal a As Action) As Integer
        Try
            a()
        Catch ex As Exception
            Return Err.Number
        End Try
        Return 0
    End Function

    <Fact>
    Public Sub SortsByColumnKeysInOrder()
        Dim sx As New SortX2NET.SortX
        sx.DefineLeft(1)
        sx.DefineMid(3, 2, sxSortOrder.Descending, sxCompareType.Numeric)
        Assert.Equal("a 10|a 9|b 10|b 2", Sort(sx, "b 10|a 9|b 2|a 10"))
        Assert.Equal(4, sx.RecordsSorted)
    End Sub

    <Fact>
    Public Sub ColumnKeysFromTheEndCountBackFromTheLastCharacterBeforeTheLineEnd()
        Dim sx As New SortX2NET.SortX
        sx.DefineMidRev(2, 2)
        Assert.Equal("ya2b" & vbCr & "|xb1a" & vbCr & "|zc0c" & vbCr, Sort(sx, "xb1a" & vbCr & "|ya2b" & vbCr & "|zc0c" & vbCr))
    End Sub

    ' Text that is no number counts as 0; ignoring case keeps equal keys in input order.
    <Theory>
    <InlineData(sxCompareType.Numeric, "c|B|a|A|9|10")>
    <InlineData(sxCompareType.CharacterIgnoreCase, "10|9|a|A|B|c")>
    Public Sub NumericAndCaseIgnoringCompares(ByVal iCompare As sxCompareType, ByVal sExpected As String)
        Dim sx As New SortX2NET.SortX
        sx.DefineLeft(2, sxSortOrder.Ascending, iCompare)
        Assert.Equal(sExpected, Sort(sx, "c|B|10|a|9|A"))
    End Sub

    <Fact>
    Public Sub SortsByDelimitedFields()
        Dim sx As New SortX2NET.SortX
        sx.DefineMidField(",", 2, 1)
        sx.DefineRightField(",", 1, sxSortOrder.Descending, sxCompareType.Numeric)
        Assert.Equal("adams,it,2000|jones,it,150|smith,sales,300|brown,sales,90",
                     Sort(sx, "smith,sales,300|jones,it,150|brown,sales,90|adams,it,2000"))
    End Sub

    <Theory>
    <InlineData("MidWithinField", 2, 2, 1, "q;ab|r;ba|s;c", "s;c|r;ba|q;ab")>
    <InlineData("MidRevWithinField", 1, 2, 1, "xa1;z|yb;z|zc3;z", "xa1;z|zc3;z|yb;z")>
    <InlineData("LeftWithinFieldRev", 1, 0, 1, "a;zq|b;x;yq|c;m", "c;m|b;x;yq|a;zq")>
    Public Sub FieldKeysAndColumnsWithinAField(ByVal sKind As String, ByVal lFieldNo As Integer, ByVal lStart As Integer, ByVal lLength As Integer, ByVal sIn As String, ByVal sExpected As String)
        Dim sx As New SortX2NET.SortX
        Select Case sKind
            Case "MidWithinField" : sx.DefineMidWithinField(";", lFieldNo, lStart, lLength)
            Case "MidRevWithinField" : sx.DefineMidRevWithinField(";", lFieldNo, lStart, lLength)
            Case "LeftWithinFieldRev" : sx.DefineLeftWithinFieldRev(";", lFieldNo, lLength)
        End Select
        Assert.Equal(sExpected, Sort(sx, sIn))
    End Sub

    <Fact>
    Public Sub SortsAnArrayAndClearDefinitionsStartsOver()
        Dim sx As New SortX2NET.SortX
        Dim aIn() As Object = {Nothing, "pear", "apple", "fig"}
        Dim aOut(3) As Object
        ' ExecuteArray's records begin with a quote, so the second letter is column 3.
        sx.DefineMid(3, 1)
        sx.ExecuteArray(aIn, aOut)
        Assert.Equal(New Object() {Nothing, "pear", "fig", "apple"}, aOut)
        Assert.Equal(3, sx.RecordsSorted)
        Assert.StartsWith("Sort successful", sx.Messages)
        sx.ClearDefinitions()
        sx.ExecuteArray(aIn, aOut)
        Assert.Equal(New Object() {Nothing, "apple", "fig", "pear"}, aOut)
    End Sub

    <Fact>
    Public Sub ErrorsAreRaisedAsTheirSxError()
        Dim sx As New SortX2NET.SortX
        Assert.Equal(CInt(sxError.BadInputfile), ErrNumber(Sub() sx.Execute(m_In & ".missing", m_Out)))
        Assert.Equal(CInt(sxError.ColFirstTooSmall), ErrNumber(Sub() sx.DefineMid(0, 2)))
        ' A key may end at the last column of the maximum record length (255), not beyond it.
        Assert.Equal(0, ErrNumber(Sub() sx.DefineLeft(255)))
        Assert.Equal(CInt(sxError.ColLenTooBig), ErrNumber(Sub() sx.DefineLeft(256)))
        sx.ClearDefinitions()
        File.WriteAllText(m_In, "")
        Assert.Equal(CInt(sxError.EEmptyInputFile), ErrNumber(Sub() sx.Execute(m_In, m_Out)))
        sx.MaxRecordLength = 10
        Assert.Equal(CInt(sxError.ELreclTooLong), ErrNumber(Sub() Sort(sx, "short|a record of 20 bytes")))
        ' A 1 MB buffer has room for 10485 records of MinRecordLength 100.
        sx.BufferSizeMB = 1
        sx.MinRecordLength = 100
        Assert.Equal(CInt(sxError.ELreclTooShort), ErrNumber(Sub() Sort(sx, String.Join("|", Enumerable.Repeat("a", 10486)))))
    End Sub

    <Fact>
    Public Sub SortsFixedLengthRecords()
        Dim sx As New SortX2NET.SortX
        sx.FixedRecordLength = 3
        File.WriteAllText(m_In, "b" & vbLf & "xa" & vbLf & "yc" & vbLf & "z")
        sx.Execute(m_In, m_Out)
        Assert.Equal("a" & vbLf & "yb" & vbLf & "xc" & vbLf & "z", File.ReadAllText(m_Out))
    End Sub

    <Fact>
    Public Sub InputLargerThanTheBufferIsMergedFromRunsInInputOrder()
        Dim sx As New SortX2NET.SortX
        Dim recs = Enumerable.Range(0, 100000).Select(Function(i) ((i * 7919) Mod 1000).ToString("D3") & " record number " & i.ToString("D6"))
        sx.BufferSizeMB = 1
        sx.DefineLeft(3)
        Assert.Equal(String.Join("|", recs.OrderBy(Function(r) r.Substring(0, 3))), Sort(sx, String.Join("|", recs)))
    End Sub

    <Fact>
    Public Sub DebugVersionWritesTheSameTestFileEachTime()
        Dim sx As New SortX2NET.SortX
        sx.DebugVersion(True)
        sx.TestFile(10, 30, 5000)
        Dim sFirst As String = File.ReadAllText("SortXTest.txt")
        sx.TestFile(10, 30, 5000)
        Assert.Equal(sFirst, File.ReadAllText("SortXTest.txt"))
        Dim lines() As String = sFirst.TrimEnd(ChrW(10)).Split(ChrW(10))
        Assert.True(sFirst.Length >= 5000)
        Assert.All(lines, Sub(l) Assert.InRange(l.Length + 1, 10, 30))
        sx.Execute("SortXTest.txt", m_Out)
        Assert.Equal(lines.Length, sx.RecordsSorted)
    End Sub

End Class
