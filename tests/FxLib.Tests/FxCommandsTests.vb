Public Class FxCommandsTests

    <Fact>
    Public Sub DirArrayListsTheFilesThatMatchTheWildcard()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fxlib-dir")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "a.txt"), "a")
        File.WriteAllText(Path.Combine(dir, "b.log"), "b")
        Dim found As String() = FxLib.FxCommands.DirArray(dir & "\*.txt")
        Assert.Equal(1, found.Length)
        Assert.EndsWith("a.txt", found(0))
    End Sub

End Class
