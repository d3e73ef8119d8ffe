Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Module mdMain

    ''' <summary>
    ''' Buffer length in characters of a Windows path.
    ''' </summary>
    Public Const MAX_PATH = 260
    ''' <summary>
    ''' ExitWindowsEx flag that ends the current user's session.
    ''' </summary>
    Public Const EWX_LOGOFF = 0

    Public Declare Function GetWindowsDirectory Lib "kernel32" _
    Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, _
    ByVal nSize As Integer) As Integer

    Public Declare Function GetSystemDirectory Lib "kernel32" _
    Alias "GetSystemDirectoryA" (ByVal lpBuffer As String, _
    ByVal nSize As Long) As Long

    Public Declare Function ExitWindowsEx Lib "user32" _
      (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer

    ''' <summary>
    ''' One shared FileSystemObject serves all the helpers below.
    ''' </summary>
    Public mFso As New Scripting.FileSystemObject
    Public mF As Scripting.File

    Public Sub CopyFile(ByVal sFileName As String, ByVal sPasteAs As String)

        ' Every wrapper here uses On Error Resume Next, so a failed copy, move, create or delete
        ' returns with no error and no result; callers that need to know must check with
        ' CheckFileExists or CheckFolderExists.
        On Error Resume Next

        ' The third argument, True, overwrites an existing target.
        mFso.CopyFile(sFileName, sPasteAs, True)

    End Sub

    Public Sub CopyFolder(ByVal sFolderName As String, ByVal sPasteAs As String)

        On Error Resume Next

        mFso.CopyFolder(sFolderName, sPasteAs, True)

    End Sub

    Public Sub CreateFolder(ByVal sFolderName As String)

        On Error Resume Next

        mFso.CreateFolder(sFolderName)

    End Sub

    Public Sub CreateFile(ByVal sFileName As String, ByVal bOverwrite As Boolean)

        On Error Resume Next

        ' The last argument, False, creates an ASCII text file rather than a Unicode one.
        mFso.CreateTextFile(sFileName, bOverwrite, False).Close()

    End Sub

    Public Sub DeleteFile(ByVal sFileName As String)

        On Error Resume Next

        ' With force False, read-only files are not deleted.
        mFso.DeleteFile(sFileName, False)

    End Sub

    Public Sub DeleteFolder(ByVal sFolderName As String)

        On Error Resume Next

        mFso.DeleteFolder(sFolderName, False)

    End Sub

    Public Function CheckFileExists(ByVal sFileName As String) As Boolean

        On Error Resume Next

        If mFso.FileExists(sFileName) Then
            CheckFileExists = True
        Else
            CheckFileExists = False
        End If

    End Function

    Public Function CheckFolderExists(ByVal sFolderName As String) As Boolean

        On Error Resume Next

        If mFso.FolderExists(sFolderName) Then
            CheckFolderExists = True
        Else
            CheckFolderExists = False
        End If

    End Function

    Public Sub MoveFile(ByVal sFileName As String, ByVal sMoveTo As String)

        On Error Resume Next

        mFso.MoveFile(sFileName, sMoveTo)

    End Sub

    Public Sub MoveFolder(ByVal sFolderName As String, ByVal sMoveTo As String)

        On Error Resume Next

        mFso.MoveFolder(sFolderName, sMoveTo)

    End Sub

    ' --------------------------------------------------------

    Public Function GetWinPath() As String

        Dim Result As Long
        Dim WinPath As String

        ' The path ends at the first null character, so "C:\WINDOWS" followed by a null is cut
        ' to those 10 characters; an empty folder gives a zero result.
        WinPath = Environment.GetFolderPath(Environment.SpecialFolder.Windows) & Chr(0)

        Result = Len(WinPath) - 1

        ' A zero result means the call failed, and an empty string is returned.
        If CBool(Result) Then
            GetWinPath = VB.Left$(WinPath, InStr(WinPath, Chr(0)) - 1)
        Else
            GetWinPath = ""
        End If

    End Function

    Public Function GetSysPath() As String

        Dim Result As Long
        Dim SysPath As String

        SysPath = Environment.SystemDirectory & Chr(0)

        ' Uses the same buffer-and-trim steps as GetWinPath, here for the system directory.
        Result = Len(SysPath) - 1

        If CBool(Result) Then
            GetSysPath = VB.Left$(SysPath, InStr(SysPath, Chr(0)) - 1)
        Else
            GetSysPath = ""
        End If

    End Function

    ''' <summary>
    ''' Opens a document or web address with the program the desktop associates with it. Mono
    ''' hands no document to the desktop's opener, so off Windows it goes to xdg-open, with the
    ''' path's backslashes as slashes.
    ''' </summary>
    Public Function ShellOpen(ByVal target As String) As Process
        If Environment.OSVersion.Platform = PlatformID.Unix Then Return Process.Start("xdg-open", """" & target.Replace("\", "/") & """")
        Return Process.Start(target)
    End Function

    ''' <summary>
    ''' The public types of the .NET Framework assemblies this program runs on (core, System, XML,
    ''' data, drawing, Windows Forms, Visual Basic), which the completion lists are read from.
    ''' </summary>
    Public Function FrameworkTypes() As ArrayList
        Dim types As New ArrayList
        Dim asm As System.Reflection.Assembly
        For Each asm In New System.Reflection.Assembly() {GetType(Object).Assembly, GetType(Uri).Assembly, GetType(System.Xml.XmlDocument).Assembly, GetType(System.Data.DataSet).Assembly, GetType(Color).Assembly, GetType(Form).Assembly, GetType(Microsoft.VisualBasic.Interaction).Assembly}
            types.AddRange(asm.GetExportedTypes())
        Next
        Return types
    End Function

    Public Sub LogOffWindows()

        ' The result of the call is ignored, so a refused logoff is not reported.
        ExitWindowsEx(EWX_LOGOFF, 0)

    End Sub

End Module
