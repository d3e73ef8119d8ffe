Imports Microsoft.Win32
Imports System.IO
Imports System.Windows.Forms.Application
Imports Syncfusion.Runtime.Serialization


Module ScriptCheck
    ''' <summary>
    ''' Base of the marker-file folder built in each check.
    ''' </summary>
    Public Appath As String = AppDomain.CurrentDomain.BaseDirectory & Path.DirectorySeparatorChar
    Private mMainForm As MainForm

    'Creating the registry setting
    Public regKey As Microsoft.Win32.RegistryKey = Registry.CurrentUser

    'creating the persistence store name
    Private PersistenceStoreName As String = "VeldaZa"
    ''' <summary>
    ''' Shared folder path, overwritten with the same value by every check.
    ''' </summary>
    Public ConfigFolder As String

    ''' <summary>
    ''' Opens the VeldaZa subkey under HKEY_CURRENT_USER, creating it if it is absent, and
    ''' returns it untyped as Object.
    ''' </summary>
    Private Function GetPersistPath()
        Dim pathKey As Microsoft.Win32.RegistryKey
        pathKey = Registry.CurrentUser
        pathKey = pathKey.CreateSubKey(PersistenceStoreName)
        GetPersistPath = pathKey
    End Function

    ''' <summary>
    ''' Shows the general run notice only once: the marker file GenChk.chk in the Config folder
    ''' decides, so the message appears while that file is missing and never after it is written.
    ''' </summary>
    Public Sub GenExecChk()
        Dim chktime As TimeSpan = New TimeSpan()
        Dim nowTime As Date
        nowTime = Now
        ' The marker records the current time plus 30 days, but this check reads only whether the
        ' file exists, never the stored value.
        Dim period As TimeSpan = New TimeSpan(30, 0, 0, 0)
        chktime = period
        ConfigFolder = Appath & "./bin/Config/"
        Dim fchk As String = ConfigFolder & "GenChk.chk"
        Dim binstore As AppStateSerializer
        Dim sw As StreamWriter
        If Not System.IO.File.Exists(fchk) Then
            MsgBox("VeldaZa will attempt to execute the current file. You must have the appropriate script host or required installation pre-installed for the type of file you are attemping to execute", MsgBoxStyle.Information, "General Execution Information!")
            ' The serializer targets the Windows registry at the VeldaZa subkey.
            binstore = New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath)
            ' FileMode.Create makes or truncates the marker file, and the Config folder must
            ' already exist or this throws.
            sw = New StreamWriter(New FileStream(fchk, FileMode.Create))
            ' The date is written in its default text form.
            sw.Write(nowTime.Add(chktime))
            sw.Close()
            ' Stores an entry through the serializer with the marker path as its name;
            ' GetPersistPath is called again here, opening another handle to the same subkey.
            binstore.SerializeObject(fchk, GetPersistPath)
        End If
    End Sub

    ''' <summary>
    ''' The same once-only notice as GenExecChk, keyed on PerlChk.chk, so showing the Perl notice
    ''' does not suppress the others.
    ''' </summary>
    Public Sub PerlExecChk()
        Dim chktime As TimeSpan = New TimeSpan()
        Dim nowTime As Date
        nowTime = Now
        Dim period As TimeSpan = New TimeSpan(30, 0, 0, 0)
        chktime = period
        ConfigFolder = Appath & "./bin/Config/"
        Dim fchk As String = ConfigFolder & "PerlChk.chk"
        Dim binstore As AppStateSerializer
        Dim sw As StreamWriter
        If Not System.IO.File.Exists(fchk) Then
            MsgBox("VeldaZa will attempt to execute the current file. You must have Perl pre-installed for the type of file you are attemping to execute", MsgBoxStyle.Information, "General Execution Information!")
            binstore = New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath)
            sw = New StreamWriter(New FileStream(fchk, FileMode.Create))
            sw.Write(nowTime.Add(chktime))
            sw.Close()
            binstore.SerializeObject(fchk, GetPersistPath)
        End If
    End Sub

    ''' <summary>
    ''' KiXtart version of the same check, with its own marker, KiXtartChk.chk.
    ''' </summary>
    Public Sub KiXtartExecChk()
        Dim chktime As TimeSpan = New TimeSpan()
        Dim nowTime As Date
        nowTime = Now
        Dim period As TimeSpan = New TimeSpan(30, 0, 0, 0)
        chktime = period
        ConfigFolder = Appath & "./bin/Config/"
        Dim fchk As String = ConfigFolder & "KiXtartChk.chk"
        Dim binstore As AppStateSerializer
        Dim sw As StreamWriter
        If Not System.IO.File.Exists(fchk) Then
            MsgBox("VeldaZa will attempt to execute the current file. You must have KiXtart pre-installed for the type of file you are attemping to execute", MsgBoxStyle.Information, "General Execution Information!")
            binstore = New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath)
            sw = New StreamWriter(New FileStream(fchk, FileMode.Create))
            sw.Write(nowTime.Add(chktime))
            sw.Close()
            binstore.SerializeObject(fchk, GetPersistPath)
        End If
    End Sub

    ''' <summary>
    ''' PHP version, with the marker PHPChk.chk; deleting a marker file brings its notice back on
    ''' the next run.
    ''' </summary>
    Public Sub PHPExecChk()
        Dim chktime As TimeSpan = New TimeSpan()
        Dim nowTime As Date
        nowTime = Now
        Dim period As TimeSpan = New TimeSpan(30, 0, 0, 0)
        chktime = period
        ConfigFolder = Appath & "./bin/Config/"
        Dim fchk As String = ConfigFolder & "PHPChk.chk"
        Dim binstore As AppStateSerializer
        Dim sw As StreamWriter
        If Not System.IO.File.Exists(fchk) Then
            MsgBox("VeldaZa will attempt to execute the current file. You must have PHP pre-installed for the type of file you are attemping to execute", MsgBoxStyle.Information, "General Execution Information!")
            binstore = New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath)
            sw = New StreamWriter(New FileStream(fchk, FileMode.Create))
            sw.Write(nowTime.Add(chktime))
            sw.Close()
            binstore.SerializeObject(fchk, GetPersistPath)
        End If
    End Sub

    ''' <summary>
    ''' Rexx version, with the marker RexxChk.chk; any change to the marker logic must be repeated
    ''' in all five checks, which share every step except the file name and the message.
    ''' </summary>
    Public Sub RexxExecChk()
        Dim chktime As TimeSpan = New TimeSpan()
        Dim nowTime As Date
        nowTime = Now
        Dim period As TimeSpan = New TimeSpan(30, 0, 0, 0)
        chktime = period
        ConfigFolder = Appath & "./bin/Config/"
        Dim fchk As String = ConfigFolder & "RexxChk.chk"
        Dim binstore As AppStateSerializer
        Dim sw As StreamWriter
        If Not System.IO.File.Exists(fchk) Then
            MsgBox("VeldaZa will attempt to execute the current file. You must have Rexx pre-installed for the type of file you are attemping to execute", MsgBoxStyle.Information, "General Execution Information!")
            binstore = New AppStateSerializer(SerializeMode.WindowsRegistry, GetPersistPath)
            sw = New StreamWriter(New FileStream(fchk, FileMode.Create))
            sw.Write(nowTime.Add(chktime))
            sw.Close()
            binstore.SerializeObject(fchk, GetPersistPath)
        End If
    End Sub
End Module
