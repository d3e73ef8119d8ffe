Imports System.Linq
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The main window for one test of issue 16, with a folder of its own and a document in it, a timer
''' that answers the program's message boxes with the captions queued (closing any other) and keeps
''' their texts, and what a user clicks. Once per run the machine is set up as README says: vbnc on the
''' PATH and, in a folder of the tests' own, the file associations of stubs/hosts/associate, naming
''' the TorvaTo host of this folder; the Windows hosts' stand-ins note each start in HostLog.
''' </summary>
Friend NotInheritable Class Scripts16
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot(AppDomain.CurrentDomain.BaseDirectory)
    Public Shared ReadOnly Setup As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vz16-" & Guid.NewGuid().ToString("N"))).FullName
    Public Shared ReadOnly HostLog As String = Path.Combine(Setup, "hosts.log")

    Public ReadOnly Form As New TestMainForm
    Public ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vz16-" & Guid.NewGuid().ToString("N"))).FullName
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly replies As New Queue(Of String)
    Private WithEvents timer As New System.Windows.Forms.Timer With {.Interval = 50}
    Private answered As Form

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

    Public Sub New()
        Form.Show()
        Application.DoEvents()
        timer.Start()
    End Sub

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
        Return [Get](doc, "SyntaxBoxControl1")
    End Function

    ''' <summary>A Friend member (control, field) of the window or a document.</summary>
    Public Shared Function [Get](ByVal owner As Object, ByVal name As String) As Object
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim t As Type = owner.GetType()
        Do
            Dim p As PropertyInfo = t.GetProperty(name, flags Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(owner, Nothing)
            Dim f As FieldInfo = t.GetField(name, flags Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(owner)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Picks the combo box's item with this text, as a user does.</summary>
    Public Sub Choose(ByVal combo As String, ByVal item As String)
        Dim box As ComboBox = [Get](Form, combo)
        box.SelectedIndex = box.Items.IndexOf(item)
    End Sub

    ''' <summary>Clicks a button of one of the window's toolbars.</summary>
    Public Sub Press(ByVal toolbar As String, ByVal button As String)
        Dim bar As ToolBar = [Get](Form, toolbar)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(bar, New Object() {New ToolBarButtonClickEventArgs([Get](Form, button))})
        Application.DoEvents()
    End Sub

    Public Sub Menu(ByVal item As String)
        CType([Get](Form, item), MenuItem).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>The next message boxes are answered with these captions, in order.</summary>
    Public Sub Answer(ByVal ParamArray captions() As String)
        For Each c As String In captions
            replies.Enqueue(c)
        Next
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse dialog Is answered Then Return
        answered = dialog
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Messages.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
        Dim caption As String = If(replies.Count > 0, replies.Dequeue(), Nothing)
        Dim button As Button = Controls(dialog).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption)
        If button Is Nothing Then dialog.Close() Else button.PerformClick()
    End Sub

    Private Shared Iterator Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each d As Control In Controls(c)
                Yield d
            Next
        Next
    End Function

    ''' <summary>Lets the window run until the condition holds (at most 30 s).</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As Date = Date.Now.AddSeconds(30)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Return condition()
    End Function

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

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        Form.Dispose()
        Directory.Delete(Dir, True)
    End Sub

End Class

Public Class ScriptsTests

    Private Const ExeNote As String = "class Hello {{ static void Main() {{ System.IO.File.WriteAllText(""{0}"", ""C# ran""); }} }}"

    <Fact>
    Public Sub CSharpDocument_IsBuiltToAnExeAndRun()
        Using w As New Scripts16
            w.Document("hello.cs", String.Format(ExeNote, Path.Combine(w.Dir, "ran.txt")))
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Press("ToolBarNet", "ToolBarButtonExecute")

            Assert.Equal(Path.Combine(w.Dir, "hello.exe") & " was sucessfully built with no errors.", CType(Scripts16.Get(w.Form, "EditControlOutput"), Control).Text)
            Assert.Equal("C# ran", w.ReadWhenWritten("ran.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub VisualBasicDocument_IsBuiltToAnExe()
        Using w As New Scripts16
            w.Document("hello.vb", "Module Hello" & vbLf & "Sub Main()" & vbLf & "End Sub" & vbLf & "End Module" & vbLf)
            w.Choose("ComboBoxComType", "VB.Net")
            w.Press("ToolBarNet", "ToolBarButtonBuild")

            Assert.Equal(Path.Combine(w.Dir, "hello.exe") & " was sucessfully built with no errors.", CType(Scripts16.Get(w.Form, "EditControlOutput"), Control).Text)
            Assert.True(File.Exists(Path.Combine(w.Dir, "hello.exe")))
        End Using
    End Sub

    <Fact>
    Public Sub CompileErrors_AreListedInTheOutputPanel_AndNothingRuns()
        Using w As New Scripts16
            w.Document("bad.cs", "class Bad { static void Main() { int x = ""text""; } }")
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Press("ToolBarNet", "ToolBarButtonExecute")

            Dim output As String = CType(Scripts16.Get(w.Form, "EditControlOutput"), Control).Text
            Assert.StartsWith("Errors encountered while building : ", output)
            Assert.Contains("(1,42) : error CS0029:", output)
            Assert.False(File.Exists(Path.Combine(w.Dir, "bad.exe")))
        End Using
    End Sub

    <Fact>
    Public Sub CompileType_MustMatchTheFile_AndAnUntitledFileIsSavedFirst()
        Using w As New Scripts16
            w.Document("hello.vb", "Module Hello : End Module")
            w.Choose("ComboBoxComType", "C#Sharp")
            w.Press("ToolBarNet", "ToolBarButtonBuild")
            CallByName(w.Form.ActiveMdiChild, "filename", CallType.Let, "Untitled 1")
            w.Press("ToolBarNet", "ToolBarButtonExecute")
            Scripts16.WaitFor(Function() w.Messages.Count >= 2)

            Assert.Equal({"This is not a valid C#Sharp (.cs) source file", "You must SAVE the current file before attempting to execute"}, w.Messages.Take(2))
            Assert.Equal("", CType(Scripts16.Get(w.Form, "EditControlOutput"), Control).Text)
        End Using
    End Sub

    <Fact>
    Public Sub PerlScript_SavedAndRun_WithTheNoticeOnce()
        Dim marker As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Config", "PerlChk.chk")
        File.Delete(marker)
        Using w As New Scripts16
            Dim script As String = "open(F, '>>', '" & Path.Combine(w.Dir, "perl.txt") & "'); print F ""perl ran\n""; close(F);"
            w.Document("hello.pl", script)
            Scripts16.Editor(w.Form.ActiveMdiChild).Document.Modified = True
            w.Answer("OK", "Yes")
            w.Press("ToolBarScripts", "ToolBarButtonRunPerl")
            Assert.Equal("perl ran", w.ReadWhenWritten("perl.txt"))
            Assert.Equal(script, File.ReadAllText(Path.Combine(w.Dir, "hello.pl")))
            Scripts16.Editor(w.Form.ActiveMdiChild).Document.Modified = False
            w.Press("ToolBarScripts", "ToolBarButtonRunPerl")

            Assert.True(Scripts16.WaitFor(Function() Scripts16.Lines(Path.Combine(w.Dir, "perl.txt")).Length = 2))
            Assert.Equal(2, w.Messages.Count)
            Assert.StartsWith("VeldaZa will attempt to execute the current file. You must have Perl", w.Messages(0))
            Assert.Equal("Would you like to save changes before executing?", w.Messages(1))
            Assert.True(File.Exists(marker))
        End Using
    End Sub

    <Fact>
    Public Sub RexxAndPhp_TemporaryScriptsRun()
        Using w As New Scripts16
            w.Document(Nothing, "call lineout '" & Path.Combine(w.Dir, "rexx.txt") & "', 'rexx ran'")
            w.Menu("MenuItem187")
            Assert.Equal("rexx ran", w.ReadWhenWritten("rexx.txt"))
            Scripts16.Editor(w.Form.ActiveMdiChild).Document.Text = "<?php file_put_contents('" & Path.Combine(w.Dir, "php.txt") & "', 'php ran');"
            w.Menu("MenuItem188")

            Assert.Equal("php ran", w.ReadWhenWritten("php.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub SavedScripts_WithAnotherExtensionOrUnsavedChanges_DoNotRun()
        For Each marker As String In {"PHPChk.chk", "RexxChk.chk"}
            File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Config", marker))
        Next
        Using w As New Scripts16
            w.Document("notes.txt", "<?php file_put_contents('" & Path.Combine(w.Dir, "php.txt") & "', 'php ran');")
            w.Answer("OK", "OK", "OK", "No", "OK")
            w.Press("ToolBarScripts", "ToolBarButtonRunPHP")
            w.Press("ToolBarScripts", "ToolBarButtonRunRexx")
            CallByName(w.Form.ActiveMdiChild, "filename", CallType.Let, Path.Combine(w.Dir, "hello.php"))
            Scripts16.Editor(w.Form.ActiveMdiChild).Document.Modified = True
            w.Press("ToolBarScripts", "ToolBarButtonRunPHP")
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
        Using w As New Scripts16
            w.Document("hello.cgi", "open(F, '>', '" & Path.Combine(w.Dir, "cgi.txt") & "'); print F 'perl ran'; close(F);")
            File.WriteAllText(Path.Combine(w.Dir, "hello.cgi"), Scripts16.Editor(w.Form.ActiveMdiChild).Document.Text)
            w.Press("ToolBarScripts", "ToolBarButtonGeneralExecute")

            Assert.Equal("perl ran", w.ReadWhenWritten("cgi.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub WindowsScriptHosts_AreHandedTheirScripts()
        Dim before As Integer = Scripts16.Lines(Scripts16.HostLog).Length
        Using w As New Scripts16
            w.Document(Nothing, "WScript.Echo ""hello""")
            w.Choose("ComboBoxScriptType", "C#Sharp")
            w.Press("ToolBarNetScripts", "ToolBarButtonNScript")
            w.Choose("ComboBoxScripts", "CScript")
            w.Press("ToolBarScripts", "ToolBarButtonRunVBScript")
            w.Press("ToolBarScripts", "ToolBarButtonRunJavaScript")
            w.Press("ToolBarScripts", "ToolBarButtonBatch")
            w.Menu("MenuItem185")

            Dim temp As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin", "Temp")
            Assert.Equal({"cmd.exe", "kix32.exe", "nscript.exe", "wscript.exe", "wscript.exe"}, Scripts16.HostsStarted(before, 5).Select(Function(l) l.Split(" "c)(0)).OrderBy(Function(h) h))
            Assert.All(Scripts16.HostsStarted(before, 5), Sub(l) Assert.StartsWith(temp, Path.GetFullPath(l.Substring(l.LastIndexOf(" with ") + 6))))
            Assert.Equal("WScript.Echo ""hello""", File.ReadAllText(Path.Combine(temp, "test.vbs")))
        End Using
    End Sub

    <Fact>
    Public Sub CompareAndXmlZip_StartTheirParts_AndTheOtherXmlToolsTheirStandIns()
        Dim before As Integer = Scripts16.Lines(Scripts16.HostLog).Length
        Using w As New Scripts16
            w.Press("ToolBarToolBox", "ToolBarButtonDirFileCompare")
            w.Press("ToolBarXML", "ToolBarButtonXMLZip")
            w.Press("ToolBarXML", "ToolBarButtonXMLQuery")

            Dim parts As Integer() = {}
            Assert.True(Scripts16.WaitFor(Function()
                                              parts = Scripts16.Running("bin/Utilities/FileDirCom.exe").Concat(Scripts16.Running("bin/Utilities/XMLZip.exe")).ToArray()
                                              Return parts.Length = 2
                                          End Function))
            Array.ForEach(parts, Sub(id) Process.GetProcessById(id).Kill())
            Assert.StartsWith("XMLQuery.exe is a Windows program", Scripts16.HostsStarted(before, 1).Single())
        End Using
    End Sub

    <Fact>
    Public Sub NetScript_RunsInTorvaTo_BeforeItsTemporaryFileIsCleared()
        Using w As New Scripts16
            w.Document(Nothing, "public class Script : TorvaTo.ScriptBase { public static void Main() { System.IO.File.WriteAllText(""" & Path.Combine(w.Dir, "torvato.txt") & """, ""TorvaTo ran""); } }")
            w.Choose("ComboBoxScriptType", "C#Sharp")
            w.Press("ToolBarNetScripts", "ToolBarButtonEldator")

            Assert.Equal("TorvaTo ran", w.ReadWhenWritten("torvato.txt"))
        End Using
    End Sub

End Class

Public Class EditorToolsTests16

    <Fact>
    Public Sub SortButton_ShowsTheDocumentsLinesSorted()
        Using w As New Scripts16
            w.Document(Nothing, "pear" & vbCrLf & "apple" & vbCrLf & "fig")
            w.Press("ToolBarEditorTools", "ToolBarButtonSort")

            Assert.StartsWith("Results ", w.Form.ActiveMdiChild.Text)
            Assert.Equal("apple" & vbCrLf & "fig" & vbCrLf & "pear" & vbCrLf, Scripts16.Editor(w.Form.ActiveMdiChild).Document.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NormalizeButton_WritesTheKeywordsInTheirCase_AndTurnsItOffAgain()
        Using w As New Scripts16
            Dim doc As Form = w.Document(Nothing, "public module hello" & vbCrLf & "  dim DIM_X as string = ""end if""" & vbCrLf & "end module")
            Dim view As TreeView = CType(Scripts16.Get(w.Form, "UltraTreeSyntax"), Control).Controls.OfType(Of TreeView)().First()
            view.SelectedNode = Nodes(view.Nodes).First(Function(n) "VB.Net".Equals(n.Tag))
            w.Press("ToolBarEditorTools", "ToolBarButtonNormalize")

            Assert.EndsWith("AC\VBNet.syn", Scripts16.Editor(doc).Document.SyntaxFile)
            Assert.Equal("Public Module hello" & vbCrLf & "  Dim DIM_X As String = ""end if""" & vbCrLf & "End Module", Scripts16.Editor(doc).Document.Text)
            w.Press("ToolBarEditorTools", "ToolBarButtonNormalize")
            Assert.EndsWith("Syntax\VBNet.syn", Scripts16.Editor(doc).Document.SyntaxFile)
        End Using
    End Sub

    Private Shared Iterator Function Nodes(ByVal list As TreeNodeCollection) As IEnumerable(Of TreeNode)
        For Each n As TreeNode In list
            Yield n
            For Each c As TreeNode In Nodes(n.Nodes)
                Yield c
            Next
        Next
    End Function

End Class
