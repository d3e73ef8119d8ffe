''' <summary>
''' The state SortX shares across its instances (the key table and the trial), the pair of
''' functions that keep the trial's first-run date in the registry, and the test-file generators
''' behind SortX.TestFile.
''' </summary>
Module modSortXThrd

    Friend AUTHKEY(39) As String
    Friend g_Authorised As Boolean
    Friend TrialOver As Boolean
    ''' <summary>
    ''' The decrypted first-run date, then the whole days since it (SortX's initialiser).
    ''' </summary>
    Friend g_DaysInstalled As String
    Friend g_ExtendTrialBy5Days As Boolean

    ''' <summary>
    ''' The file that TestFile writes, in the current folder.
    ''' </summary>
    Friend Const TestFileName As String = "SortXTest.txt"

    ''' <summary>
    ''' Each character is combined (Xor) with the key's character at the same place, the key
    ''' repeating, and written as four hex digits, so that the registry keeps plain text.
    ''' </summary>
    Friend Function StringEncrypt(ByVal sText As String, ByVal sKey As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer

        For i = 1 To Len(sText)
            sb.Append(Hex(AscW(Mid(sText, i, 1)) Xor AscW(Mid(sKey, (i - 1) Mod Len(sKey) + 1, 1))).PadLeft(4, "0"c))
        Next i
        StringEncrypt = sb.ToString()
    End Function

    ''' <summary>
    ''' Undoes StringEncrypt. An empty string (no first run stored yet) gives an empty string.
    ''' </summary>
    Friend Function StringDecrypt(ByVal sText As String, ByVal sKey As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer

        For i = 1 To Len(sText) \ 4
            sb.Append(ChrW(CInt("&H" & Mid(sText, i * 4 - 3, 4)) Xor AscW(Mid(sKey, (i - 1) Mod Len(sKey) + 1, 1))))
        Next i
        StringDecrypt = sb.ToString()
    End Function

    ''' <summary>
    ''' Writes TestFileName: records of random capital letters, each from lMinRecl to lLrecl bytes
    ''' long with its line feed, until the file holds at least lFilesize bytes. With bLineFeeds
    ''' False every record is lLrecl letters without a line feed, for FixedRecordLength = lLrecl.
    ''' </summary>
    Friend Sub CreateTestFile(ByVal lMinRecl As Integer, ByVal lLrecl As Integer, ByVal lFilesize As Integer, ByVal bLineFeeds As Boolean)
        Randomize()
        WriteTestFile(lMinRecl, lLrecl, lFilesize, bLineFeeds)
    End Sub

    ''' <summary>
    ''' As CreateTestFile, but the random sequence starts from the same seed every time, so that
    ''' each call with the same values writes the same file.
    ''' </summary>
    Friend Sub CreateTestFileDebug(ByVal lMinRecl As Integer, ByVal lLrecl As Integer, ByVal lFilesize As Integer, ByVal bLineFeeds As Boolean)
        Rnd(-1)
        Randomize(1)
        WriteTestFile(lMinRecl, lLrecl, lFilesize, bLineFeeds)
        Debug.WriteLine("sortX test file " & TestFileName & " written: " & FileLen(TestFileName) & " bytes")
    End Sub

    Private Sub WriteTestFile(ByVal lMinRecl As Integer, ByVal lLrecl As Integer, ByVal lFilesize As Integer, ByVal bLineFeeds As Boolean)
        Dim sb As New StringBuilder
        Dim lSize As Integer
        Dim lLen As Integer
        Dim i As Integer

        Using sw As New StreamWriter(TestFileName, False)
            Do
                lLen = lLrecl
                If bLineFeeds Then lLen = lMinRecl + CInt(Int(Rnd() * (lLrecl - lMinRecl + 1))) - 1
                sb.Length = 0
                For i = 1 To lLen
                    sb.Append(Chr(65 + CInt(Int(Rnd() * 26))))
                Next i
                If bLineFeeds Then sb.Append(vbLf)
                sw.Write(sb.ToString())
                lSize += sb.Length
            Loop While lSize < lFilesize And sb.Length > 0
        End Using
    End Sub

End Module
