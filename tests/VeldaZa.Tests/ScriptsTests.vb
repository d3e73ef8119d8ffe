Imports System.Threading

''' <summary>
''' The main window for one test, as AnsweringWindow answers its dialogs, with a document to
''' write the script in. Once per run the machine is set up as README says: vbnc on the PATH and, in a
''' folder of the tests' own, the file associations of stubs/hosts/associate, naming the TorvaTo host
''' of this folder; the Windows hosts' stand-ins note each start in HostLog.
''' </summary>
Friend NotInheritable Class ScriptWindow
    Inherits AnsweringWindow

    Public Shared ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public Shared ReadOnly Setup As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vz-scripts-" & Guid.NewGuid().ToString("N"))).FullName
    Public Shared ReadOnly HostLog As String = Path.Combine(Setup, "hosts.log")

    Shared Sub New()
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs", "vbnc") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Setup, "data"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Setup, "config"))
        Environment.SetEnvironmentVariable("VELDAZA_HOST_LOG", HostLog)
        Dim associate As Process = Process.Start(New ProcessStartInfo(Path.Combine(Root, "stubs", "hosts", "associate"), AppDomain.CurrentDomain.BaseDirectory) With {.UseShellExecute = False})
        associate.WaitForExit()
        If associate.ExitCode <> 0 Then Throw New Exception("stubs/hosts/associate failed")
    End Sub

    Private Shared Function FindRoot(ByVal folder As String) As String
        Do Until File.Exists(Path.Combine(folder, "stubs", "hosts", "associate"))
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    ''' <summary>
    ''' The untitled document the window opens with, holding the text (as loaded: unmodified), and
    ''' named as a file of the test folder when a name is given.
    ''' </summary>
    Public Function Document(ByVal name As String, ByVal text As String) As Form
        Dim doc As Form = Form.ActiveMdiChild
        If name IsNot Nothing Then CallByName(doc, "filename", CallType.Let, Path.Combine(Dir, name))
        Editor(doc).Document.Text = text
        Return doc
    End Function

    Public Shared Function Editor(ByVal doc As Form) As Compona.Windows.Forms.SyntaxBoxControl
        Return Member(doc, "SyntaxBoxControl1")
    End Function

    ''' <summary>Picks the combo box's item with this text, as a user does.</summary>
    Public Sub Choose(ByVal combo As String, ByVal item As String)
        Dim box As ComboBox = Member(Form, combo)
        box.SelectedIndex = box.Items.IndexOf(item)
    End Sub

    ''' <summary>Clicks a button of one of the window's toolbars, and lets the window run.</summary>
    Public Overloads Sub Tool(ByVal toolbar As String, ByVal button As String)
        Tool(Form, toolbar, button)
        Application.DoEvents()
    End Sub

    Public Overloads Sub Menu(ByVal item As String)
        Menu(Form, item)
        Application.DoEvents()
    End Sub

    Public Function ReadWhenWritten(ByVal name As String) As String
        Dim file As String = Path.Combine(Dir, name)
        WaitFor(Function() IO.File.Exists(file) AndAlso New FileInfo(file).Length > 0)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), Nothing)
    End Function

    ''' <summary>The lines the Windows hosts' stand-ins noted since the call, once they are there.</summary>
    Public Shared Function HostsStarted(ByVal before As Integer, ByVal count As Integer) As String()
        WaitFor(Function() Lines(HostLog).Length >= before + count)
        Return Lines(HostLog).Skip(before).ToArray()
    End Function

    Public Shared Function Lines(ByVal file As String) As String()
        Return If(IO.File.Exists(file), IO.File.ReadAllLines(file), New String() {})
    End Function

    ''' <summary>The ids of the running processes whose command line names the program.</summary>
    Public Shared Function Running(ByVal program As String) As Integer()
        Return Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(d) d.All(AddressOf Char.IsDigit)) _
            .Where(Function(d)
                       Try
                           Return IO.File.ReadAllText("/proc/" & d & "/cmdline").Contains(program)
                       Catch ex As IOException
                           Return False
                       End Try
                   End Function).Select(Function(d) CInt(d)).ToArray()
    End Function

End Class

Public Class ScriptsTests

    ' The unused local gives a warning, which must not stop the run.
    Private Const ExeNote As String = "class Hello {{ static void Main() {{ int unused; System.IO.File.WriteAllText(""{0}"", ""C# ran""); }} }}"

    <Fact>
    Public Sub CSharpDocument_IsBuiltToAnExeAndRun()
        Using w As New ScriptWindow
            w.Document("hello.cs", String.Format(ExeNote, Path.Combine(w.Dir, "ran.txt")))
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Tool("ToolBarNet", "ToolBarButtonExecute")

            Assert.Equal(Path.Combine(w.Dir, "hello.exe") & " was sucessfully built with no errors.", CType(Member(w.Form, "EditControlOutput"), Control).Text)
            Assert.Equal("C# ran", w.ReadWhenWritten("ran.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub VisualBasicDocument_IsBuiltToAnExe()
        Using w As New ScriptWindow
            w.Document("hello.vb", "Module Hello" & vbLf & "Sub Main()" & vbLf & "End Sub" & vbLf & "End Module" & vbLf)
            w.Choose("ComboBoxComType", "VB.Net")
            w.Tool("ToolBarNet", "ToolBarButtonBuild")

            Assert.Equal(Path.Combine(w.Dir, "hello.exe") & " was sucessfully built with no errors.", CType(Member(w.Form, "EditControlOutput"), Control).Text)
            Assert.True(File.Exists(Path.Combine(w.Dir, "hello.exe")))
        End Using
    End Sub

    <Fact>
    Public Sub CompileErrors_AreListedInTheOutputPanel_AndNothingRuns()
        Using w As New ScriptWindow
            w.Document("bad.cs", "class Bad { static void Main() { int x = ""text""; } }")
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Tool("ToolBarNet", "ToolBarButtonExecute")

            Dim output As String = CType(Member(w.Form, "EditControlOutput"), Control).Text
            Assert.StartsWith("Errors encountered while building : ", output)
            Assert.Contains("(1,42) : error CS0029:", output)
            Assert.False(File.Exists(Path.Combine(w.Dir, "bad.exe")))
        End Using
    End Sub

    <Fact>
    Public Sub CompileType_MustMatchTheFile_AndAnUntitledFileIsSavedFirst()
        Using w As New ScriptWindow
            w.Document("hello.vb", "Module Hello : End Module")
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Tool("ToolBarNet", "ToolBarButtonBuild")
            CallByName(w.Form.ActiveMdiChild, "filename", CallType.Let, "Untitled 1")
            w.Tool("ToolBarNet", "ToolBarButtonExecute")
            WaitFor(Function() w.Messages.Count >= 2)

            Assert.Equal({"This is not a valid C#Sharp (.cs) source file", "You must SAVE the current file before attempting to execute"}, w.Messages.Take(2))
            Assert.Equal("", CType(Member(w.Form, "EditControlOutput"), Control).Text)
        End Using
    End Sub

    <Fact>
    Public Sub PerlScript_SavedAndRun_WithTheNoticeOnce()
        Dim marker As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Config", "PerlChk.chk")
        File.Delete(marker)
        Using w As New ScriptWindow
            Dim script As String = "open(F, '>>', '" & Path.Combine(w.Dir, "perl.txt") & "'); print F ""perl ran\n""; close(F);"
            w.Document("hello.pl", script)
            ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Modified = True
            w.Answer("OK", "Yes")
            w.Tool("ToolBarScripts", "ToolBarButtonRunPerl")
            Assert.Equal("perl ran", w.ReadWhenWritten("perl.txt"))
            Assert.Equal(script, File.ReadAllText(Path.Combine(w.Dir, "hello.pl")))
            ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Modified = False
            w.Tool("ToolBarScripts", "ToolBarButtonRunPerl")

            Assert.True(WaitFor(Function() ScriptWindow.Lines(Path.Combine(w.Dir, "perl.txt")).Length = 2))
            Assert.Equal(2, w.Messages.Count)
            Assert.StartsWith("VeldaZa will attempt to execute the current file. You must have Perl", w.Messages(0))
            Assert.Equal("Would you like to save changes before executing?", w.Messages(1))
            Assert.True(File.Exists(marker))
        End Using
    End Sub

    <Fact>
    Public Sub RexxAndPhp_TemporaryScriptsRun()
        Using w As New ScriptWindow
            w.Document(Nothing, "call lineout '" & Path.Combine(w.Dir, "rexx.txt") & "', 'rexx ran'")
            w.Menu("MenuItem187")
            Assert.Equal("rexx ran", w.ReadWhenWritten("rexx.txt"))
            ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Text = "<?php file_put_contents('" & Path.Combine(w.Dir, "php.txt") & "', 'php ran');"
            w.Menu("MenuItem188")

            Assert.Equal("php ran", w.ReadWhenWritten("php.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub SavedScripts_WithAnotherExtensionOrUnsavedChanges_DoNotRun()
        For Each marker As String In {"PHPChk.chk", "RexxChk.chk"}
            File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Config", marker))
        Next
        Using w As New ScriptWindow
            w.Document("notes.txt", "<?php file_put_contents('" & Path.Combine(w.Dir, "php.txt") & "', 'php ran');")
            w.Answer("OK", "OK", "OK", "OK", "No", "OK")
            w.Tool("ToolBarScripts", "ToolBarButtonRunPHP")
            w.Tool("ToolBarScripts", "ToolBarButtonRunRexx")
            CallByName(w.Form.ActiveMdiChild, "filename", CallType.Let, Path.Combine(w.Dir, "hello.php"))
            ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Modified = True
            w.Tool("ToolBarScripts", "ToolBarButtonRunPHP")
            Thread.Sleep(1000)
            Application.DoEvents()

            Assert.Contains("This file does not appear to be a valid PHP file!  Files with the extension .txt cannot be executed by PHP! ", w.Messages)
            Assert.Contains("This file does not appear to be a valid Rexx file!  Files with the extension .txt cannot be executed by Rexx! ", w.Messages)
            Assert.Equal("Execution cancelled", w.Messages.Last())
            Assert.False(File.Exists(Path.Combine(w.Dir, "php.txt")))
            Assert.False(File.Exists(Path.Combine(w.Dir, "hello.php")))
        End Using
    End Sub

    <Fact>
    Public Sub GeneralExecute_RunsTheSavedFileWithItsAssociatedProgram()
        Using w As New ScriptWindow
            w.Document("hello.cgi", "open(F, '>', '" & Path.Combine(w.Dir, "cgi.txt") & "'); print F 'perl ran'; close(F);")
            File.WriteAllText(Path.Combine(w.Dir, "hello.cgi"), ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Text)
            w.Tool("ToolBarScripts", "ToolBarButtonGeneralExecute")

            Assert.Equal("perl ran", w.ReadWhenWritten("cgi.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub WindowsScriptHosts_AreHandedTheirScripts()
        Dim before As Integer = ScriptWindow.Lines(ScriptWindow.HostLog).Length
        Using w As New ScriptWindow
            w.Document(Nothing, "WScript.Echo ""hello""")
            w.Choose("ComboBoxScriptType", "C#Sharp")
            w.Tool("ToolBarNetScripts", "ToolBarButtonNScript")
            w.Choose("ComboBoxScripts", "CScript")
            w.Tool("ToolBarScripts", "ToolBarButtonRunVBScript")
            w.Tool("ToolBarScripts", "ToolBarButtonRunJavaScript")
            w.Tool("ToolBarScripts", "ToolBarButtonBatch")
            w.Menu("MenuItem185")

            Dim temp As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Temp")
            Assert.Equal({"cmd.exe", "kix32.exe", "nscript.exe", "wscript.exe", "wscript.exe"}, ScriptWindow.HostsStarted(before, 5).Select(Function(l) l.Split(" "c)(0)).OrderBy(Function(h) h))
            Assert.All(ScriptWindow.HostsStarted(before, 5), Sub(l) Assert.StartsWith(temp, Path.GetFullPath(l.Substring(l.LastIndexOf(" with ") + 6))))
            Assert.Equal("WScript.Echo ""hello""", File.ReadAllText(Path.Combine(temp, "test.vbs")))
        End Using
    End Sub

    <Fact>
    Public Sub CompareAndXmlZip_StartTheirParts_AndTheOtherXmlToolsTheirStandIns()
        Dim before As Integer = ScriptWindow.Lines(ScriptWindow.HostLog).Length
        Using w As New ScriptWindow
            w.Tool("ToolBarToolBox", "ToolBarButtonDirFileCompare")
            w.Tool("ToolBarXML", "ToolBarButtonXMLZip")
            w.Tool("ToolBarXML", "ToolBarButtonXMLQuery")

            Dim parts As Integer() = {}
            Assert.True(WaitFor(Function()
                                    parts = ScriptWindow.Running("bin/Utilities/FileDirCom.exe").Concat(ScriptWindow.Running("bin/Utilities/XMLZip.exe")).ToArray()
                                    Return parts.Length = 2
                                End Function))
            Array.ForEach(parts, Sub(id) Process.GetProcessById(id).Kill())
            Assert.StartsWith("XMLQuery.exe is a Windows program", ScriptWindow.HostsStarted(before, 1).Single())
        End Using
    End Sub

    <Fact>
    Public Sub NetScript_RunsInTorvaTo_BeforeItsTemporaryFileIsCleared()
        Using w As New ScriptWindow
            w.Document(Nothing, "public class Script : TorvaTo.ScriptBase { public static void Main() { System.IO.File.WriteAllText(""" & Path.Combine(w.Dir, "torvato.txt") & """, ""TorvaTo ran""); } }")
            w.Choose("ComboBoxScriptType", "C#Sharp")
            w.Tool("ToolBarNetScripts", "ToolBarButtonEldator")

            Assert.Equal("TorvaTo ran", w.ReadWhenWritten("torvato.txt"))

            ' A Portable Script opens as its information page, which the host writes to the temporary folder.
            Dim page As String = Path.Combine(Path.GetTempPath(), "test.html")
            File.Delete(page)
            w.Document(Nothing, "<psf schema=""1.8""><script file=""greeter.csx""><Title>Greeter</Title></script></psf>")
            w.Choose("ComboBoxScriptType", "PSF")
            w.Tool("ToolBarNetScripts", "ToolBarButtonEldator")
            Assert.Contains("greeter.csx", w.ReadWhenWritten(page))
        End Using
    End Sub

End Class

Public Class EditorToolsTests

    <Fact>
    Public Sub SortButton_ShowsTheDocumentsLinesSorted()
        Using w As New ScriptWindow
            w.Document(Nothing, "pear" & vbCrLf & "apple" & vbCrLf & "fig")
            w.Tool("ToolBarEditorTools", "ToolBarButtonSort")

            Assert.StartsWith("Results ", w.Form.ActiveMdiChild.Text)
            Assert.Equal("apple" & vbCrLf & "fig" & vbCrLf & "pear" & vbCrLf, ScriptWindow.Editor(w.Form.ActiveMdiChild).Document.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NormalizeButton_WritesTheKeywordsInTheirCase_AndTurnsItOffAgain()
        Using w As New ScriptWindow
            Dim doc As Form = w.Document(Nothing, "public module hello" & vbCrLf & "  dim DIM_X as string = ""end if""" & vbCrLf & "end module")
            Dim view As TreeView = CType(Member(w.Form, "UltraTreeSyntax"), Control).Controls.OfType(Of TreeView)().First()
            view.SelectedNode = Nodes(view.Nodes).First(Function(n) "VB.Net".Equals(n.Tag))
            w.Tool("ToolBarEditorTools", "ToolBarButtonNormalize")

            Assert.EndsWith("AC\VBNet.syn", ScriptWindow.Editor(doc).Document.SyntaxFile)
            Assert.Equal("Public Module hello" & vbCrLf & "  Dim DIM_X As String = ""end if""" & vbCrLf & "End Module", ScriptWindow.Editor(doc).Document.Text)
            w.Tool("ToolBarEditorTools", "ToolBarButtonNormalize")
            Assert.EndsWith("Syntax\VBNet.syn", ScriptWindow.Editor(doc).Document.SyntaxFile)
        End Using
    End Sub

End Class
