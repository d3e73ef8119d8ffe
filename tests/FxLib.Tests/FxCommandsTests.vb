Imports FxLib.FxCommands

Public Class FxCommandsTests

    <Fact>
    Public Sub DirArrayListsTheFilesThatMatchTheWildcard()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fxlib-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "a.txt"), "a")
        File.WriteAllText(Path.Combine(dir, "b.log"), "b")
        Dim found As String() = FxLib.FxCommands.DirArray(dir & "\*.txt")
        Assert.Equal(1, found.Length)
        Assert.EndsWith("a.txt", found(0))
    End Sub

    <Fact>
    Public Sub PrintersArrayAndFontArrayHoldOneSlotPerName()
        Dim printers() As String = Nothing
        Dim installed As Integer = System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count
        Assert.Equal(installed, PrintersArray(printers))
        Assert.Equal(installed, printers.Length)
        Dim fonts() As String = Nothing
        Dim count As Integer = FontArray(fonts)
        Assert.Equal(count, fonts.Length)
        Assert.DoesNotContain(Nothing, fonts)
    End Sub

    <Fact>
    Public Sub MathAndBitHelpersConvertAndSetBits()
        Assert.Equal(Math.PI, DegreesToRadians(180))
        Assert.Equal(212.0, CelsiusToFahrenheit(100))
        Assert.True(BitTest(5, 2))
        Assert.False(BitTest(5, 1))
        Assert.Equal(7, BitSet(5, 1))
        Assert.Equal(5, BitSet(5, 0, True))
        Assert.Equal(4, BitSet(5, 0, False))
    End Sub

    <Fact>
    Public Sub PathHelpersSplitAndJoinWindowsPaths()
        Assert.Equal("C:\...\docs\file.txt", DisplayPath("C:\Users\me\docs\file.txt", 20))
        Assert.Equal("C:\v1.2\file.bak", SetExtension("C:\v1.2\file", "bak"))
        Assert.Equal("new\a.txt", SetPath("a.txt", "new"))
        Assert.Equal("C:\a", GetPath("C:\a\b.txt"))
        Assert.Equal("archive.tar", GetBaseFileName("archive.tar.gz"))
    End Sub

    <Fact>
    Public Sub DiskSpaceAndDriveTypeDescribeTheTempDisk()
        Dim size As Long = DiskSpace(Path.GetTempPath(), 1)
        Assert.True(size > 0)
        Assert.InRange(DiskSpace(Path.GetTempPath()), 0, size)
        ' With no drive named, the first fixed disk is asked; a machine may have none (-1).
        Assert.Equal(DriveInfo.GetDrives().Any(Function(d) d.DriveType = System.IO.DriveType.Fixed), DiskSpace() >= 0)
        ' A System.IO.DriveType (which one depends on this machine's disks), not -1 for no disk.
        Assert.InRange(DriveType(Path.GetTempPath()), 0, 6)
    End Sub

    <Fact>
    Public Sub UserIdJoinsMachineAndUserNames()
        Environment.SetEnvironmentVariable("COMPUTERNAME", "box")
        Environment.SetEnvironmentVariable("USERNAME", "ann")
        Assert.Equal("box#ann", UserId())
    End Sub

    <Fact>
    Public Sub OpenFilePickerResolvesAnExistingFileWithoutADialog()
        Dim name As String = "fxlib-pick.txt"
        File.WriteAllText(name, "x")
        Assert.Equal(Path.Combine(Directory.GetCurrentDirectory(), name), OpenFilePicker(name))
    End Sub

    <Fact>
    Public Sub DateHelpersGiveQuarterWeekAndSeconds()
        Assert.Equal(2, Quarter(#5/1/2020#))
        Assert.Equal(4, Quarter(#12/31/2020#))
        Assert.Equal(2, Week(#1/8/2024#))
        Assert.InRange(Seconds(), 0, 86400)
    End Sub

    <Fact>
    Public Sub MemberExistsFindsPropertiesAndEventsByName()
        Dim button As New System.Windows.Forms.Button
        Assert.True(MemberExists(button, "TEXT"))
        Assert.True(MemberExists(button, "click"))
        Assert.False(MemberExists(button, "nosuch"))
    End Sub

    <Fact>
    Public Sub StringsWriteReadAndShapeText()
        Dim name As String = Path.Combine(Path.GetTempPath(), "fxlib-" & Guid.NewGuid().ToString("N") & ".txt")
        StringToFile("one", name)
        StringToFile(" two", name, True)
        Assert.Equal("one two", FileToString(name))
        Assert.Equal(2, GetWordCount(FileToString(name)))
        StringToFile("three", name, False)
        Assert.Equal("three", FileToString(name))
        Assert.Equal("Hello World", ProperCase("hELLO wORLD"))
        Assert.Equal(4, InStrN("a", "banana", 2))
        Assert.Equal(0, InStrRevN("b", "banana", 2))
        Assert.Equal("two", GetLineFromString("one" & vbCrLf & "two" & vbCrLf & "three", 2))
    End Sub

    <Fact>
    Public Sub GetWordNumbTakesEveryWordByItsPosition()
        Assert.Equal("a", GetWordNumb("a b c", 1))
        Assert.Equal("b", GetWordNumb("a b c", 2))
        Assert.Equal("c", GetWordNumb("a b c", 3))
    End Sub

    <Fact>
    Public Sub StringExtractLeavesMultiCharacterDelimitersOut()
        Assert.Equal("x", StringExtract("<a>x</a>", "<a>", "</a>"))
        Assert.Equal("X", StringExtract("<A>X</A>", "<a>", "</a>", 1, 1))
        Assert.Equal("value", StringExtract("key==value", "=="))
        Assert.Equal("", StringExtract("x</a>", "<a>", "</a>"))
        Assert.Equal("", StringExtract("<a></a><a>x</a>", "<a>", "</a>"))
    End Sub

    <Fact>
    Public Sub ReplaceStringReplacesOnceAndOnlyInTheRange()
        Assert.Equal("a..b", ReplaceString("a.b", ".", ".."))
        Assert.Equal("aabb", ReplaceString("aaaa", "a", "b", 2, 2))
    End Sub

End Class
