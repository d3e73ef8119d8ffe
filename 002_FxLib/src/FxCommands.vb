Imports System.Drawing.Design
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms.Design
Imports System.ComponentModel
Imports System.Text
Imports System.Globalization
Imports System.Management
Imports System.Collections
Imports System.Drawing
Imports System.Windows.Forms


Public Module FxCommands


#Region "Directory"

    ''' <summary>
    ''' Splits the pattern at its last backslash: the text before it is the folder passed to
    ''' Directory.GetFiles, and the text after it is the wildcard pattern, so "C:\data\*.txt"
    ''' yields the folder part and "*.txt".
    ''' </summary>
    Public Function DirArray(ByVal cFileSkeleton As String) As String()

        Dim lcFileSkeleton As String
        Dim lcPath As String
        lcFileSkeleton = cFileSkeleton.Substring(0, InStrRevN("\", cFileSkeleton))
        lcPath = cFileSkeleton.Substring(InStrRevN("\", cFileSkeleton))

        Return Directory.GetFiles(lcFileSkeleton, lcPath)
    End Function

    ''' <summary>
    ''' Gives the same file list as DirArray, as an enumerator, so the caller can walk it with
    ''' MoveNext and Current without holding an array.
    ''' </summary>
    Public Function DirCollection(ByVal cFileSkeleton As String) As IEnumerator

        Return FxCommands.DirArray(cFileSkeleton).GetEnumerator


    End Function

    ''' <summary>
    ''' Fills the caller's array with the names of the installed printers and returns the
    ''' array's length; the array is reallocated here, so anything it held before is lost.
    ''' </summary>
    Public Function PrintersArray(ByRef aArray() As String) As Integer

        Dim lnCount As Integer = 0
        Dim loPrinterSettings As PrinterSettings = New PrinterSettings
        Dim oEnum As IEnumerator = PrinterSettings.InstalledPrinters.GetEnumerator


        ' First pass only counts the printers so the array can be sized before any name is
        ' written.
        While oEnum.MoveNext
            lnCount = lnCount + 1
        End While


        ReDim aArray(lnCount - 1)
        lnCount = 0

        ' The same enumerator is rewound and walked again, so the second pass visits the
        ' printers in the same order the first pass counted them.
        oEnum.Reset()


        While oEnum.MoveNext
            aArray(lnCount) = oEnum.Current.ToString()
            lnCount = lnCount + 1
        End While

        Return aArray.Length

    End Function

    ''' <summary>
    ''' Returns an enumerator straight over PrinterSettings.InstalledPrinters, whose items are
    ''' printer name strings.
    ''' </summary>
    Public Function PrintersCollection() As IEnumerator

        Dim loPrinterSettings As PrinterSettings = New PrinterSettings

        Return PrinterSettings.InstalledPrinters.GetEnumerator

    End Function

#End Region


#Region "Font"

    ''' <summary>
    ''' Puts the name of every installed font family into the caller's array, in the order
    ''' InstalledFontCollection.Families returns them; the array is reallocated here.
    ''' </summary>
    Public Function FontArray(ByRef aArray() As String) As Integer
        Dim loFonts() As FontFamily
        Dim loInstalledFonts As System.Drawing.Text.InstalledFontCollection = New System.Drawing.Text.InstalledFontCollection
        Dim lnCount As Integer
        loFonts = loInstalledFonts.Families

        ReDim aArray(loFonts.Length - 1)
        ' SetValue writes each family name into the String array, one slot per family index.
        For lnCount = 0 To loFonts.Length - 1
            aArray.SetValue(loFonts(lnCount).Name, lnCount)
        Next

        ' A Visual Basic For loop leaves its counter one past the last value, so lnCount here
        ' equals loFonts.Length, the number of families written.
        Return lnCount


    End Function

    ''' <summary>
    ''' The enumerator yields FontFamily objects, not names, unlike the string array that
    ''' FontArray fills.
    ''' </summary>
    Public Function FontCollection() As IEnumerator

        Dim loInstalledFonts As System.Drawing.Text.InstalledFontCollection = New System.Drawing.Text.InstalledFontCollection
        Return loInstalledFonts.Families.GetEnumerator
    End Function

#End Region

#Region "Math"

    ''' <summary>
    ''' Multiplies by pi/180, so 180 gives pi and 90 gives about 1.5708.
    ''' </summary>
    Public Function DegreesToRadians(ByVal nDegrees As Double) As Double

        Return nDegrees * System.Math.PI / 180

    End Function

    Public Function RadiansToDegrees(ByVal nRadians As Double) As Double

        Return nRadians * 180 / System.Math.PI

    End Function

    ''' <summary>
    ''' Scales by 9/5 and shifts by 32, so 100 gives 212 and 0 gives 32; FahrenheitToCelsius
    ''' below reverses this exactly.
    ''' </summary>
    Public Function CelsiusToFahrenheit(ByVal nTemperature As Double) As Double

        Return nTemperature * 9 / 5 + 32

    End Function

    Public Function FahrenheitToCelsius(ByVal nTemperature As Double) As Double

        Return (nTemperature - 32) * 5 / 9

    End Function


    ''' <summary>
    ''' Loads the Integer into a 32-entry BitArray, where entry 0 is the least significant bit,
    ''' so BitTest(5, 2) is True because 5 is binary 101.
    ''' </summary>
    Public Function BitTest(ByVal tnExpression As Integer, ByVal tnPosition As Integer) As Boolean

        Dim aValuesToConvert As Integer() = New Integer() {tnExpression}
        Dim oBitArray As BitArray

        oBitArray = New BitArray(aValuesToConvert)

        ' Positions outside 0 to 31 return False rather than letting BitArray throw.
        If tnPosition < 0 Or tnPosition >= oBitArray.Length Then Return False

        Return oBitArray.Item(tnPosition)

    End Function


    ''' <summary>
    ''' Returns a copy of tnExpression with the bit at tnPosition set to 1, so BitSet(5, 1)
    ''' gives 7; setting bit 31 gives a negative result.
    ''' </summary>
    Public Function BitSet(ByVal tnExpression As Integer, ByVal tnPosition As Integer) As Integer

        Dim oDestArray As Array
        Dim aValuesToConvert As Integer() = New Integer() {tnExpression}
        Dim oBitArray As BitArray = New BitArray(aValuesToConvert)

        ' BitArray.Set throws ArgumentOutOfRangeException for a position outside 0 to 31,
        ' since this overload has no range check.
        oBitArray.Set(tnPosition, True)

        oDestArray = Array.CreateInstance(GetType(Integer), 1)

        ' CopyTo packs the 32 bits back into one Integer in the one-element array, using the
        ' same bit order they were loaded in.
        oBitArray.CopyTo(oDestArray, 0)


        Return CType(oDestArray.GetValue(0), Integer)
    End Function

    Public Function BitSet(ByVal tnExpression As Integer, ByVal tnPosition As Integer, ByVal tlSetFlag As Boolean) As Integer

        Dim oDestArray As Array
        Dim aValuesToConvert As Integer() = New Integer() {tnExpression}
        Dim oBitArray As BitArray = New BitArray(aValuesToConvert)

        ' Sets the bit at tnPosition to tlSetFlag: 5 with position 0 and False gives 4, and
        ' with True stays 5.
        oBitArray.Set(tnPosition, tlSetFlag)
        oDestArray = Array.CreateInstance(GetType(Integer), 1)

        oBitArray.CopyTo(oDestArray, 0)

        Return CType(oDestArray.GetValue(0), Integer)


    End Function

#End Region

#Region "FileFolder"
    ''' <summary>
    ''' Trims the path and ensures a single trailing backslash is present, so "C:\temp " and
    ''' "C:\temp\" both become "C:\temp\".
    ''' </summary>
    Public Function AddBackSlash(ByVal cPath As String) As String

        If cPath.Trim.EndsWith("\") Then
            Return cPath.Trim
        Else
            Return cPath.Trim & ("\")
        End If
    End Function

    ''' <summary>
    ''' Shortens a path to at most nMaxLength characters by keeping as many trailing folders as
    ''' fit after a root prefix of the form "C:\...". For example, "C:\Users\me\docs\file.txt"
    ''' (25 chars) with limit 20 gives "C:\...\docs\file.txt".
    ''' </summary>
    Public Function DisplayPath(ByVal cFileNameWithPath As String, ByVal nMaxLength As Integer) As String


        Dim aParts As String()
        Dim delimStr As Char() = New Char(0) {"\"c}
        Dim lcRootDrive As String
        Dim nRootLen As Integer
        Dim lcRetStr As String
        Dim lnRetLen As Integer
        Dim llMaxLenZero As Boolean


        ' A path that already fits is returned untouched, with no splitting.
        If cFileNameWithPath.Length <= nMaxLength Then Return cFileNameWithPath

        aParts = cFileNameWithPath.Split(delimStr)

        ' aParts(0) is the text before the first backslash, normally the drive such as "C:";
        ' the ellipsis marks the folders that get dropped.
        lcRootDrive = aParts(0) & ("\...")
        nRootLen = aParts(0).Length + 3

        lcRetStr = ""
        lnRetLen = lcRetStr.Length
        llMaxLenZero = False


        Dim lcTmpStr As String
        Dim lnTmpPathLen As Integer

        lcTmpStr = ""
        lnTmpPathLen = 0

        Dim intcount As Integer = 0

        ' Walks the parts from the file name backwards, prepending each as "\part" while the
        ' running length stays within nMaxLength.
        For intcount = aParts.Length - 1 To 0 Step -1

            lcTmpStr = "\" + aParts(intcount)
            lnTmpPathLen = lcTmpStr.Length
            ' Stops at the first part that would overflow, so the kept parts are always a
            ' contiguous tail of the path.
            If lnRetLen + lnTmpPathLen > nMaxLength Then Exit For

            lcRetStr = lcTmpStr + lcRetStr
            lnRetLen += lnTmpPathLen

            ' Room for the root prefix is reserved once, as soon as the tail plus prefix fits;
            ' after that, later parts must fit around it. In the example, "\file.txt" is 9
            ' chars, 9 + 5 fits, so the running length becomes 14.
            If Not llMaxLenZero And lnRetLen + nRootLen <= nMaxLength Then
                llMaxLenZero = True
                lnRetLen += nRootLen
            End If

        Next intcount


        ' The root prefix is added only if room was reserved for it; otherwise the result is
        ' the bare tail starting with a backslash.
        If llMaxLenZero = True Then lcRetStr = lcRootDrive + lcRetStr

        ' When even "\" plus the file name exceeds the limit, nothing was kept, so the file
        ' name itself is cut to its first nMaxLength characters.
        If lcRetStr.Length = 0 Then
            lcRetStr = aParts(aParts.Length - 1).Substring(0, nMaxLength)

        End If

        Return lcRetStr

    End Function
    ''' <summary>
    ''' Replaces the file's extension, or adds one if it has none; cExtension is given without
    ''' its dot, so SetExtension("a.txt", "bak") gives "a.bak".
    ''' </summary>
    Public Function SetExtension(ByVal cFileName As String, ByVal cExtension As String) As String

        Dim lnExtPos As Integer
        Dim lnLastpathPos As Integer

        cFileName = cFileName.Trim()
        ' lnExtPos and lnLastpathPos are 1-based, with 0 meaning not found.
        lnExtPos = cFileName.LastIndexOf("."c) + 1
        If lnExtPos < 1 Then Return (cFileName & "." & cExtension)

        lnLastpathPos = cFileName.LastIndexOf("\"c) + 1
        ' A dot counts as an extension only when it comes after the last backslash. For
        ' "C:\v1.2\file" the dot sits in a folder name, so ".ext" is appended instead of
        ' cutting at the dot.
        If lnExtPos > lnLastpathPos Then
            Return (cFileName.Substring(0, lnExtPos - 1) & _
                "." & cExtension)
        End If
        Return (cFileName & _
            "." & cExtension)


    End Function

    ''' <summary>
    ''' Moves a file name into another folder: any folder part of cFileName is dropped and the
    ''' name is joined to cPath with exactly one backslash between them.
    ''' </summary>
    Public Function SetPath(ByVal cFileName As String, ByVal cPath As String) As String

        cPath = cPath.Trim
        ' GetFileName keeps only the final name component, so "old\dir\a.txt" becomes "a.txt"
        ' before it is joined.
        cFileName = GetFileName(cFileName.Trim)
        If cPath.Length = 0 Then Return cFileName

        ' An empty path returns the bare name above; otherwise a backslash is added only when
        ' cPath lacks one.
        If cPath.Chars(cPath.Length - 1) = "\"c Then
            Return (cPath & cFileName)
        Else
            Return (cPath & ("\" & cFileName))
        End If

    End Function

    ''' <summary>
    ''' FileInfo resolves relative names against the process's current directory, so "a.txt"
    ''' becomes an absolute path; the file need not exist.
    ''' </summary>
    Public Function FullPath(ByVal cFileName As String) As String


        Return New FileInfo(cFileName).FullName

    End Function

    ''' <summary>
    ''' Returns the root of the path with all backslashes removed, so "C:\temp\x.txt" gives
    ''' "C:".
    ''' </summary>
    Public Function GetDrive(ByVal cPath As String) As String

        Dim tcRoot As String = Directory.GetDirectoryRoot(cPath)
        ' A UNC root such as "\\server\share" loses all of its backslashes too, becoming
        ' "servershare".
        tcRoot = ReplaceString(tcRoot, ("\"), "")
        Return tcRoot
    End Function

    Public Function GetExtension(ByVal cFileName As String) As String


        Return New FileInfo(cFileName).Extension

    End Function

    Public Function GetFileName(ByVal cFileName As String) As String

        Return New FileInfo(cFileName).Name
    End Function

    ''' <summary>
    ''' Returns everything before the last backslash, so "C:\a\b.txt" gives "C:\a" and "C:\"
    ''' gives "C:". A name with no backslash gives an empty string.
    ''' </summary>
    Public Function GetPath(ByVal cPath As String) As String


        cPath = cPath.Trim
        If cPath.IndexOf("\"c) = (-1) Then Return ""
        Return (cPath.Substring(0, cPath.LastIndexOf("\"c)))

    End Function

    ''' <summary>
    ''' Drops the folder part and the last extension, so "C:\x\archive.tar.gz" gives
    ''' "archive.tar"; a name without a dot is returned whole.
    ''' </summary>
    Public Function GetBaseFileName(ByVal cPath As String) As String

        Dim lcTemp As String = GetFileName(cPath.Trim)
        If lcTemp.IndexOf(".") = (-1) Then Return lcTemp

        Return lcTemp.Substring(0, lcTemp.LastIndexOf(("."c)))

    End Function

#Region "DISK"
    ''' <summary>
    ''' Looks through DriveInfo.GetDrives for the drive named like "C:" and returns its Size when
    ''' tnType is 1, or its FreeSpace for any other tnType. The result is -1 when no disk
    ''' matches.
    ''' </summary>
    Public Function DiskSpace(ByVal tcDrive As String, ByVal tnType As Integer) As Long

        Dim res As Long = (-1)
        Dim llRes As Boolean = False
        ' GetDrive turns inputs like "c:\temp" into "C:", the upper-case form that
        ' drive names are compared in.
        If tcDrive.Trim.Length > 0 Then tcDrive = GetDrive(tcDrive.Trim).ToUpper

        For Each current As DriveInfo In DriveInfo.GetDrives()
            ' When the normalized drive text is empty, the first fixed disk is taken;
            ' otherwise the disk is matched by its normalized Name.
            llRes = (tcDrive.Trim.Length = 0 And current.DriveType = System.IO.DriveType.Fixed)
            If Not llRes Then llRes = (GetDrive(current.Name).ToUpper = tcDrive)
            If llRes Then
                If tnType = 1 Then
                    res = current.TotalSize
                Else
                    res = current.TotalFreeSpace
                End If
                ' Only the first matching disk is used.
                Exit For

            End If

        Next

        Return res


    End Function

    ''' <summary>
    ''' Both shorter overloads ask for free space, the tnType 2 path.
    ''' </summary>
    Public Function DiskSpace() As Long

        Return DiskSpace(String.Empty, 2)


    End Function

    Public Function DiskSpace(ByVal tcDrive As String) As Long

        Return DiskSpace(tcDrive, 2)

    End Function

    ''' <summary>
    ''' Looks for the disk with the normalized name and returns its numeric DriveType (3 for a
    ''' fixed disk), or -1 when no disk has that name.
    ''' </summary>
    Public Function DriveType(ByVal tcDrive As String) As Integer

        Dim res As Integer = (-1)

        tcDrive = GetDrive(tcDrive.Trim).ToUpper

        ' GetDrive has already reduced the drive to a form like "C:".
        For Each loItem As DriveInfo In DriveInfo.GetDrives()
            If GetDrive(loItem.Name).ToUpper = tcDrive Then res = loItem.DriveType
        Next

        Return res


    End Function

#End Region

#Region "Environment"


    ''' <summary>
    ''' Returns the raw value of the named environment variable;
    ''' Environment.GetEnvironmentVariable gives Nothing when the variable is not defined.
    ''' </summary>
    Public Function GetEnv(ByVal cEnvironmentVariable As String) As String

        Return __GetEnv(cEnvironmentVariable)

    End Function

    Private Function __GetEnv(ByVal lcEnvironmentVariable As String) As String
        Return Environment.GetEnvironmentVariable(lcEnvironmentVariable)
    End Function

    ''' <summary>
    ''' Builds an identifier of the form "COMPUTERNAME#USERNAME"; a missing variable contributes
    ''' an empty string, because VB string concatenation treats Nothing as empty.
    ''' </summary>
    Public Function UserId() As String
        Return ((__GetEnv("COMPUTERNAME") & "#") + __GetEnv("USERNAME"))
    End Function

    Public Function GetUserName() As String

        Return __GetEnv("USERNAME")

    End Function

    Public Function GetMachineId() As String

        Return __GetEnv("COMPUTERNAME")

    End Function


    ''' <summary>
    ''' Reads the TEMP variable directly, so the result has whatever trailing slash or form that
    ''' variable holds.
    ''' </summary>
    Public Function GetTempDir() As String

        Return __GetEnv("TEMP")

    End Function

    Public Function OSVersion() As String

        Return Environment.OSVersion.ToString()

    End Function


#End Region

#Region "Color"

    ''' <summary>
    ''' Opens a modal colour dialog preset to oColor and returns the dialog's Color. The dialog
    ''' result is not checked, so on Cancel the colour passed in comes back.
    ''' </summary>
    Public Function ColorPicker(ByVal oColor As Color) As Color

        Dim colorDialog1 As ColorDialog = New ColorDialog

        colorDialog1.ShowHelp = True
        colorDialog1.Color = oColor
        colorDialog1.ShowDialog()

        Return colorDialog1.Color

    End Function

    Public Function ColorPicker() As Color

        ' A default-constructed Color is the empty colour, which becomes the dialog's starting
        ' value.
        Dim loColor As Color = New Color

        Return ColorPicker(loColor)

    End Function

#End Region

#Region "FilePicker"

    ''' <summary>
    ''' Derives from FolderNameEditor, whose nested FolderBrowser Mono does not implement (its
    ''' ShowDialog throws), so the folder is picked with the FolderBrowserDialog of Windows Forms.
    ''' </summary>
    Private Class GetDirBrowser
        Inherits FolderNameEditor


        Private fBrowser As FolderBrowserDialog

        Sub New()
            fBrowser = New FolderBrowserDialog

        End Sub

        ''' <summary>
        ''' Shows the folder browser modally with the given description text and returns its
        ''' SelectedPath; the dialog result is not inspected here.
        ''' </summary>
        Function ShowIt(ByVal textdescription As String) As String
            fBrowser.Description = textdescription
            fBrowser.ShowDialog()

            Return fBrowser.SelectedPath
        End Function

    End Class


    ''' <summary>
    ''' Shows the folder browser with an empty description.
    ''' </summary>
    Public Function DirectoryPicker() As String

        Return FxCommands.DirectoryPicker(String.Empty)

    End Function

    Public Function DirectoryPicker(ByVal tcTitle As String) As String


        Dim fBrowser As GetDirBrowser = New GetDirBrowser

        Return fBrowser.ShowIt(tcTitle)


    End Function

#End Region

#Region "FileLocator"

    ''' <summary>
    ''' Resolves cFileName to a full path when it exists as given or relative to the current
    ''' directory. Only when neither holds does it show an Open dialog, whose choice, or an
    ''' empty string on Cancel, is returned.
    ''' </summary>
    Public Function OpenFilePicker(ByVal cFileName As String) As String


        Dim lcFile As String = String.Empty

        Try

            ' File.Exists checks the name as given, which is relative to the current directory
            ' when it is not rooted.
            If File.Exists(cFileName) Then
                lcFile = FullPath(cFileName)

            ElseIf File.Exists(AddBackSlash(Directory.GetCurrentDirectory) + cFileName) Then
                ' Unlike the branch above, this path is not passed through FullPath, so it is
                ' the current directory joined with the name as typed.
                lcFile = AddBackSlash(Directory.GetCurrentDirectory) + cFileName

            Else
                ' Empty filter and title make __GetFile use its default text filter list, with
                ' All files preselected.
                lcFile = __GetFile("", 0, "")

            End If

        Catch
            ' Any exception is reported in a message box and the method returns whatever
            ' lcFile held at that point, normally empty.
            MessageBox.Show("An error occured while locating the file.", "VBToolkit Error: OpenFilePicker()", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return lcFile

    End Function

    ''' <summary>
    ''' Shows a modal Open dialog and returns the chosen path, or an empty string on Cancel. The
    ''' built-in filter always lists text files and then all files.
    ''' </summary>
    Private Function __GetFile(ByVal tcFilter As String, ByVal tnFilterIndex As Integer, ByVal tcTitle As String) As String


        Dim lcRetVal As String = String.Empty
        Dim lcFilter As String = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        Dim lnFilterIndex As Integer = 2
        Dim lcTitle As String = "Open"


        ' Extra filter pairs built by __GetExtenstion are appended after the two built-in
        ' ones; tnFilterIndex applies only in that case, and is otherwise left at 2.
        If tcFilter.Length > 0 Then
            lcFilter += __GetExtenstion(tcFilter)
            lnFilterIndex = tnFilterIndex
        End If
        If tcTitle.Length > 0 Then lcTitle = tcTitle

        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog

        openFileDialog1.Filter = lcFilter
        openFileDialog1.FilterIndex = lnFilterIndex
        openFileDialog1.Title = lcTitle
        ' RestoreDirectory makes the dialog put the process's current directory back after it
        ' closes, so later relative paths are not shifted by browsing.
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.InitialDirectory = Directory.GetCurrentDirectory

        ' Any result other than Cancel is treated as a choice of file.
        If openFileDialog1.ShowDialog <> DialogResult.Cancel Then
            lcRetVal = openFileDialog1.FileName
        End If

        Return lcRetVal
    End Function

#End Region

#Region "FileSaver"

    ''' <summary>
    ''' Shows a modal Save dialog preset with tcFileName and returns the chosen path, or an
    ''' empty string on Cancel. tcExtension lists extra filters in the format __GetExtenstion
    ''' accepts.
    ''' </summary>
    Public Function SaveFilePicker(ByVal tcTitle As String, ByVal tcFileName As String, ByVal tcExtension As String) As String


        Dim lcRetVal As String = String.Empty
        Dim lcFilter As String = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        Dim saveFileDialog1 As SaveFileDialog

        saveFileDialog1 = New SaveFileDialog
        saveFileDialog1.RestoreDirectory = True
        saveFileDialog1.InitialDirectory = Directory.GetCurrentDirectory
        saveFileDialog1.FileName = tcFileName

        ' With no extension given, the filter is preset to All files, index 2 of the two
        ' built-in pairs.
        If tcExtension.Trim.Length = 0 Then
            saveFileDialog1.Filter = lcFilter
            saveFileDialog1.FilterIndex = 2
        Else

            Try

                saveFileDialog1.Filter = lcFilter + __GetExtenstion(tcExtension)
                ' Index 3 is the first pair appended after the two built-in ones, so the
                ' caller's extension is preselected.
                saveFileDialog1.FilterIndex = 3

            Catch
                ' If the assembled filter is rejected when assigned, the dialog falls back to
                ' the built-in filter, and FilterIndex keeps its default value.
                saveFileDialog1.Filter = lcFilter
            End Try

        End If

        If tcTitle.Trim.Length > 0 Then
            saveFileDialog1.Title = tcTitle
        End If

        If saveFileDialog1.ShowDialog <> DialogResult.Cancel Then
            lcRetVal = saveFileDialog1.FileName
        End If

        Return lcRetVal


    End Function


    ''' <summary>
    ''' These overloads pass empty strings for the parts not given, which SaveFilePicker treats
    ''' as no title, no file name and no extra filter.
    ''' </summary>
    Public Function SaveFilePicker() As String

        Return SaveFilePicker(String.Empty, String.Empty, String.Empty)

    End Function

    Public Function SaveFilePicker(ByVal tcTitle As String) As String

        Return SaveFilePicker(tcTitle, String.Empty, String.Empty)

    End Function


    Public Function SaveFilePicker(ByVal tcTitle As String, ByVal tcFileName As String) As String

        Return SaveFilePicker(tcTitle, tcFileName, String.Empty)

    End Function

    ''' <summary>
    ''' Turns a list separated by ';' or '|' into file-dialog filter pairs, each starting with
    ''' '|', so the result can be appended to an existing filter. "Text (*.txt);csv" gives
    ''' "|Text (*.txt)|*.csv", and "log" gives "|*.log|*.log".
    ''' </summary>
    Private Function __GetExtenstion(ByVal lcExtension As String) As String

        Dim laExtension As String()
        Dim delimStr As Char() = New Char(1) {";"c, "|"c}


        laExtension = lcExtension.Split(delimStr)

        Dim strBuilder As System.Text.StringBuilder = New System.Text.StringBuilder

        Dim cmbDesc As String = ""

        Dim tmpExtension As String

        For i As Integer = 0 To laExtension.Length - 1

            tmpExtension = laExtension(i).Trim


            ' An entry containing '(' is kept as the description of the next pattern, if no
            ' description is already waiting.
            If tmpExtension.IndexOf("(") >= 0 And cmbDesc.Length = 0 Then
                cmbDesc = tmpExtension


            Else

                ' A bare extension gets a wildcard prefix: "csv" becomes "*.csv", while
                ' "*.csv" or ".csv" is left as given.
                If tmpExtension.IndexOf(".") < 0 Then tmpExtension = "*." + tmpExtension

                ' Without a pending description, the pattern itself is used as the label shown
                ' in the dialog.
                If cmbDesc.Length = 0 Then
                    strBuilder.Append("|" + tmpExtension)
                    strBuilder.Append("|" + tmpExtension)

                Else
                    strBuilder.Append("|" + cmbDesc)
                    strBuilder.Append("|" + tmpExtension)

                End If
                ' Clearing the description makes each one apply to exactly one pattern. A
                ' description left pending at the end of the list produces no pair.
                cmbDesc = ""

            End If




        Next

        Return strBuilder.ToString

    End Function


#End Region

#End Region

#Region "Font"

    ''' <summary>
    ''' Shows a modal font dialog preset to oFont; the chosen font is returned, or the original
    ''' object when the user cancels.
    ''' </summary>
    Public Function FontPicker(ByVal oFont As Font) As Font


        Dim fontDialog1 As FontDialog = New FontDialog

        fontDialog1.Font = oFont

        If fontDialog1.ShowDialog <> DialogResult.Cancel Then
            oFont = fontDialog1.Font
        End If

        Return oFont

    End Function

    ''' <summary>
    ''' Builds a Font from a family name and size; the Long size is converted to the Single that
    ''' the Font constructor takes.
    ''' </summary>
    Public Function FontPicker(ByVal cFontName As String, ByVal nFontSize As Long) As Font


        Dim faFont As Font = New Font(cFontName, nFontSize)

        Return FontPicker(faFont)

    End Function

    ''' <summary>
    ''' Uses Arial at size 8 as the dialog's starting font.
    ''' </summary>
    Public Function FontPicker() As Font

        Return FontPicker("Arial", 8)

    End Function

#End Region

#Region " DateTime"

    ''' <summary>
    ''' Maps month 1–3 to 1, 4–6 to 2, 7–9 to 3 and 10–12 to 4.
    ''' </summary>
    Public Function Quarter(ByVal dDate As Date) As Integer
        Dim lnTempMonth As Integer = dDate.Month

        If lnTempMonth <= 3 Then
            Return 1

        ElseIf lnTempMonth >= 4 And lnTempMonth <= 6 Then
            Return 2

        ElseIf lnTempMonth >= 7 And lnTempMonth <= 9 Then
            Return 3

        ElseIf lnTempMonth >= 10 And lnTempMonth <= 12 Then
            Return 4

        Else
            Return 0

        End If

    End Function


    ''' <summary>
    ''' Returns the seconds elapsed since midnight today, with a fractional part, so 01:00:30.5
    ''' gives 3630.5.
    ''' </summary>
    Public Function Seconds() As Double

        Dim loTimeSpan As TimeSpan
        Dim loTimeSpanPrevious As TimeSpan

        ' Subtracting Date.Today from DateTime.Now leaves only the time of day.
        loTimeSpanPrevious = DateTime.Now.Subtract(Date.Today)
        loTimeSpan = loTimeSpanPrevious.Duration()

        Return loTimeSpan.TotalMilliseconds / 1000

    End Function


    ''' <summary>
    ''' Returns the week of the year with week 1 starting on January 1 and each later week
    ''' starting on a Monday. If January 1 is a Sunday, Monday January 2 is already week 2.
    ''' </summary>
    Public Function Week(ByVal tdDate As DateTime) As Integer

        ' A newly constructed DateTimeFormatInfo is culture-independent and uses the Gregorian
        ' calendar, so the result does not depend on the machine's regional settings.
        Dim loFormat As DateTimeFormatInfo = New DateTimeFormatInfo
        Return loFormat.Calendar.GetWeekOfYear(tdDate, CalendarWeekRule.FirstDay, DayOfWeek.Monday)


    End Function
#End Region

#Region "Object"
    ''' <summary>
    ''' Returns True when the object exposes a property or an event with the given name,
    ''' compared case-insensitively. Only TypeDescriptor properties and events are searched.
    ''' </summary>
    Public Function MemberExists(ByVal oObject As Object, ByVal cPropertyEventMethodName As String) As Boolean

        Dim properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(oObject)

        Dim objMember As MemberDescriptor

        ' Properties are checked first; a match returns immediately, so events are scanned
        ' only when no property matches.
        For Each objMember In properties
            If objMember.Name.ToLower = cPropertyEventMethodName.ToLower Then
                Return True
            End If
        Next

        Dim events As EventDescriptorCollection = TypeDescriptor.GetEvents(oObject)

        Dim objEvent As EventDescriptor

        For Each objEvent In events
            If objEvent.Name.ToLower = cPropertyEventMethodName.ToLower Then
                Return True
            End If
        Next

        Return False
    End Function

#End Region

#Region "String"

#Region "Search Replace"

    ' Returns a string with every instance of every character of `cSearchFor` replaced 
    ' with the corresponding character of `cReplaceWith`
    Public Function ReplaceChr(ByVal cSearchIn As String, ByVal cSearchFor As String, ByVal cReplaceWith As String) As String

        Dim lcString As String = cSearchIn
        Dim lnCount As Integer
        Dim lcReplace As String

        ' Replacements run one search character at a time over the already-changed string, so
        ' earlier outputs can be replaced again. ReplaceChr("ab", "ab", "ba") gives "bb" and
        ' then "aa".
        For lnCount = 0 To cSearchFor.Length - 1
            ' Search characters beyond the end of cReplaceWith are replaced with nothing, so
            ' ReplaceChr("abc", "ab", "x") gives "xc".
            If cReplaceWith.Length <= lnCount Then
                lcReplace = ""
            Else
                lcReplace = cReplaceWith.Chars(lnCount).ToString
            End If
            lcString = ReplaceString(lcString, cSearchFor.Chars(lnCount).ToString, lcReplace)
        Next

        Return lcString


    End Function

    ''' <summary>
    ''' Reads the whole file into one string through File.OpenText, which decodes it as UTF-8.
    ''' </summary>
    Public Function FileToString(ByVal cFileName As String) As String
        Dim r As StreamReader


        r = File.OpenText(cFileName)
        Dim Content As String = r.ReadToEnd()
        r.Close()

        Return Content


    End Function

#End Region

#Region "Count"
    ' Returns the number of words in a string or 0 if string is empty
    Public Function GetWordCount(ByVal cString As String) As Long

        Dim lnCount As Integer = 0
        Dim lnStrLen As Integer = cString.Length
        Dim lnWordCount As Long = 0

        ' An empty string has no words, and returning here avoids reading Chars(0).
        If lnStrLen = 0 Then Return 0

        ' A string that does not start with whitespace has a word at position 0 that no
        ' whitespace run would count.
        If Not Char.IsWhiteSpace(cString.Chars(0)) Then
            lnWordCount += 1
        End If

        ' A word is counted at each whitespace-to-non-whitespace change. "  a b " gives 2: the
        ' first run reaches 'a', the next reaches 'b', and the trailing space runs off the
        ' end.
        For lnCount = 0 To lnStrLen - 1
            If Char.IsWhiteSpace(cString.Chars(lnCount)) Then
                ' The inner loop advances the For counter itself past the whitespace run, so
                ' the outer loop resumes after the first character of the word it found.
                Do
                    lnCount = lnCount + 1
                    If lnCount >= lnStrLen Then
                        Exit Do
                    End If
                    If Not Char.IsWhiteSpace(cString.Chars(lnCount)) Then
                        lnWordCount += 1
                        Exit Do
                    End If
                Loop
            End If
        Next

        Return lnWordCount
    End Function

    ' Returns the nth word in a string
    Public Function GetWordNumb(ByVal cString As String, ByVal nWordPosition As Integer) As String

        ' Words are taken as text between single spaces, using the 1-based positions InStrN
        ' gives for the (n-1)th and nth space.
        Dim lnBeginPosition As Integer
        Dim lnEndPosition As Integer

        lnBeginPosition = InStrN(" ", cString, nWordPosition - 1)
        lnEndPosition = InStrN(" ", cString, nWordPosition)
        If lnEndPosition = 0 Then lnEndPosition = cString.Length + 1

        Return cString.Substring(lnBeginPosition, lnEndPosition - 1 - lnBeginPosition)

    End Function

    ''' <summary>
    ''' Counts carriage returns plus one, so "a" + CrLf + "b" gives 2; an empty or
    ''' all-whitespace string gives 0.
    ''' </summary>
    Public Function LinesInString(ByVal tcString As String) As Integer

        If tcString.Trim.Length = 0 Then Return 0

        Return StringCount(vbCr, tcString) + 1

    End Function

    Public Function GetLineFromString(ByVal tcString As String, ByVal tnLineNo As Integer) As String


        Dim loString As String()
        ' Splits on the carriage return, the first character of CrLf; the line feed that follows
        ' it is dropped from the start of the line taken below.
        Dim delimStr As Char() = New Char(0) {Microsoft.VisualBasic.ControlChars.CrLf.Chars(0)}
        Dim lcTextOut As String = ""


        loString = tcString.Split(delimStr)

        Try
            ' tnLineNo is 1-based; a number outside the lines makes the index fail, and the
            ' empty Catch leaves the result as an empty string.
            lcTextOut = loString(tnLineNo - 1)
            If lcTextOut.StartsWith(vbLf, StringComparison.Ordinal) Then lcTextOut = lcTextOut.Substring(1)

        Catch
        End Try

        Return lcTextOut

    End Function


    ' Returns the number of occurrences of a character within an expression
    Public Function StringCount(ByVal tcChar As Char, ByVal cExpression As String) As Integer

        Dim lnCount As Integer
        Dim lnOccurence As Integer = 0

        ' Counts exact, case-sensitive matches of one character, so StringCount("a"c,
        ' "banana") gives 3.
        For lnCount = 0 To cExpression.Length - 1
            If cExpression.Chars(lnCount) = tcChar Then
                lnOccurence += 1
            End If
        Next

        Return lnOccurence

    End Function

    ''' <summary>
    ''' Counts occurrences of cString in cExpression, overlapping ones included, so "aa" in
    ''' "aaaa" gives 3.
    ''' </summary>
    Public Function StringCount(ByVal cString As String, ByVal cExpression As String) As Integer

        Dim lnCount As Integer
        Dim lnPosition As Integer = 0

        Do While True
            lnPosition = cExpression.IndexOf(cString, lnPosition)
            If lnPosition < 0 Then
                Exit Do
            Else
                lnCount += 1
                ' Resuming one character after the start of a match is what makes overlapping
                ' occurrences count.
                lnPosition += 1
            End If

        Loop

        Return lnCount


    End Function


#End Region


#Region "Padding"
    ''' <summary>
    ''' Centres the text within nResultSize characters by padding with spaces, and returns it
    ''' unchanged when it is already that long or longer.
    ''' </summary>
    Public Function PadCenter(ByVal cExpression As String, ByVal nResultSize As Integer) As String

        Dim lnRightPad As Integer = nResultSize - cExpression.Length
        ' CInt rounds halves to even, so 5 spare spaces give 2 on the left and 3 on the right,
        ' while 3 spare give 2 on the left and 1 on the right.
        Dim lnLeftPad As Integer = CInt(lnRightPad / 2)
        Dim lcExpLeftPad As String = PadLeft(cExpression, cExpression.Length + lnLeftPad)

        ' The right-hand padding fills whatever width remains after the left padding.
        Return lcExpLeftPad.PadRight(nResultSize)

    End Function

    ''' <summary>
    ''' Same centring as the overload above, filled with cPaddingChar instead of spaces.
    ''' </summary>
    Public Function PadCenter(ByVal cExpression As String, ByVal nResultSize As Integer, ByVal cPaddingChar As Char) As String

        Dim lnRightPad As Integer = nResultSize - cExpression.Length
        Dim lnLeftPad As Integer = CInt(lnRightPad / 2)
        Dim lcExpLeftPad As String = PadLeft(cExpression, cExpression.Length + lnLeftPad, cPaddingChar)

        Return lcExpLeftPad.PadRight(nResultSize, cPaddingChar)

    End Function

    Public Function PadLeft(ByVal cExpression As String, ByVal nResultSize As Integer) As String

        Return cExpression.PadLeft(nResultSize)

    End Function
    Public Function PadLeft(ByVal cExpression As String, ByVal nResultSize As Integer, ByVal cPaddingChar As Char) As String

        Return cExpression.PadLeft(nResultSize, cPaddingChar)

    End Function
    Public Function PadRight(ByVal cExpression As String, ByVal nResultSize As Integer) As String

        Return cExpression.PadRight(nResultSize)

    End Function

    Public Function PadRight(ByVal cExpression As String, ByVal nResultSize As Integer, ByVal cPaddingChar As Char) As String

        Return cExpression.PadRight(nResultSize, cPaddingChar)

    End Function

#End Region

#Region "Proper Case"
    ''' <summary>
    ''' Lower-cases the string and then upper-cases its first character and each character that
    ''' follows a whitespace character, so "hELLO wORLD" gives "Hello World".
    ''' </summary>
    Public Function ProperCase(ByVal cString As String) As String

        Dim lnCount As Integer
        Dim StrBld As System.Text.StringBuilder = New System.Text.StringBuilder(cString.ToLower)
        Dim lnConvertChark As Integer
        Dim lnLength As Integer

        lnConvertChark = 0
        lnLength = cString.Length

        For lnCount = 0 To lnLength - 1
            ' Index 0 converts the character itself; a whitespace character converts the one
            ' after it.
            If lnCount = 0 Or Char.IsWhiteSpace(cString.Chars(lnCount)) Then
                If lnCount = 0 Then
                    lnConvertChark = lnCount
                Else
                    lnConvertChark = lnCount + 1
                End If

                ' Trailing whitespace would point past the end, so that case is skipped.
                If lnConvertChark < lnLength Then
                    StrBld.Remove(lnConvertChark, 1)
                    ' The upper-case form is taken from the original string, so it does not
                    ' depend on the lower-casing already applied to StrBld.
                    StrBld.Insert(lnConvertChark, Char.ToUpper(cString.Chars(lnConvertChark)))
                End If
            End If
        Next

        Return StrBld.ToString

    End Function

#End Region

#Region "InStr"

    ''' <summary>
    ''' Returns the 1-based position of the first match, or 0 when there is none, so InStrN("c",
    ''' "abc") gives 3.
    ''' </summary>
    Public Function InStrN(ByVal cSearchFor As String, ByVal cSearchIn As String) As Integer

        Return cSearchIn.IndexOf(cSearchFor) + 1

    End Function

    ''' <summary>
    ''' Returns the 1-based position of the nOccurence-th match scanning left to right, or 0
    ''' when there are fewer matches.
    ''' </summary>
    Public Function InStrN(ByVal cSearchFor As String, ByVal cSearchIn As String, ByVal nOccurence As Integer) As Integer

        Return __at(cSearchFor, cSearchIn, nOccurence, 1)


    End Function

    ''' <summary>
    ''' Shared scanner for the nth-occurrence searches: nMode 1 scans forward with IndexOf, any
    ''' other nMode scans backward with LastIndexOf.
    ''' </summary>
    Private Function __at(ByVal cSearchFor As String, ByVal cSearchIn As String, ByVal nOccurence As Integer, ByVal nMode As Integer) As Integer

        Dim lnCount As Integer
        Dim lnOccurence As Integer = 0
        Dim lnPosition As Integer = 0

        If nMode = 1 Then 'it is from left to right
            lnPosition = 0
        Else
            lnPosition = cSearchIn.Length
        End If

        ' An nOccurence below 1 skips the loop, so the result is 0.
        For lnCount = 1 To nOccurence


            If nMode = 1 Then 'it is from left to right
                lnPosition = cSearchIn.IndexOf(cSearchFor, lnPosition)
            Else
                lnPosition = cSearchIn.LastIndexOf(cSearchFor, lnPosition)
            End If

            If lnPosition < 0 Then
                Exit For
            Else

                lnOccurence += 1


                If lnOccurence = nOccurence Then Return lnPosition + 1

                ' Moving one character past the start of each match lets overlapping matches
                ' count, so __at("aa", "aaaa", 2, 1) finds positions 0 and then 1, and returns
                ' 2.
                If nMode = 1 Then 'left to right
                    lnPosition += 1
                Else
                    lnPosition -= 1
                    ' A match at index 0 leaves nothing further back to search.
                    If lnPosition < 0 Then Exit For
                End If

            End If
        Next

        ' Reached when the loop ends before the requested occurrence is found.
        Return 0
    End Function


    ''' <summary>
    ''' Returns the 1-based position of the last match, or 0 when there is none.
    ''' </summary>
    Public Function InStrRevN(ByVal cSearchFor As String, ByVal cSearchIn As String) As Integer

        Return cSearchIn.LastIndexOf(cSearchFor) + 1

    End Function

    ''' <summary>
    ''' Counts occurrences from the end: occurrence 1 is the last match, and the result is still
    ''' a 1-based position measured from the start.
    ''' </summary>
    Public Function InStrRevN(ByVal cSearchFor As String, ByVal cSearchIn As String, ByVal nOccurence As Integer) As Integer

        Return __at(cSearchFor, cSearchIn, nOccurence, 0)

    End Function

#End Region

#Region "Replicate"
    Public Function Replicate(ByVal cExpression As String, ByVal nTimes As Integer) As String

        Dim lobuilder As System.Text.StringBuilder = New System.Text.StringBuilder

        ' Inserting nTimes copies at index 0 builds the repeated string, so Replicate("ab", 3)
        ' gives "ababab" and 0 times gives an empty string.
        lobuilder.Insert(0, cExpression, nTimes)

        Return lobuilder.ToString

    End Function

#End Region

#Region "StringExtract"

    ''' <summary>
    ''' Returns text from the original string that lies between the nBeginOccurence-th begin
    ''' delimiter and the next end delimiter after it, or an empty string when the begin delimiter
    ''' is absent or no end delimiter follows.
    ''' </summary>
    Public Function StringExtract(ByVal cSearchExpression As String, ByVal cBeginDelim As String, ByVal cEndDelim As String, ByVal nBeginOccurence As Integer, ByVal nFlags As Integer) As String

        Dim lnFirstDelim As Integer
        Dim lnSecondDelim As Integer
        Dim lcRetVal As String = ""
        Dim lcOriginal As String = cSearchExpression

        ' With nFlags 1, the search runs on lower-cased copies, but the text itself is cut
        ' from lcOriginal, so its case is kept.
        If nFlags = 1 Then ' case insensitive
            cSearchExpression = cSearchExpression.ToLower
            cBeginDelim = cBeginDelim.ToLower
            cEndDelim = cEndDelim.ToLower
        End If

        ' InStrN gives a 1-based position; plus the delimiter's length less one, that is the
        ' 0-based index just after the delimiter, where the end search starts.
        lnFirstDelim = InStrN(cBeginDelim, cSearchExpression, nBeginOccurence)
        If lnFirstDelim > 0 Then lnFirstDelim += cBeginDelim.Length - 1 Else Return lcRetVal
        lnSecondDelim = cSearchExpression.IndexOf(cEndDelim, lnFirstDelim)


        If lnSecondDelim > lnFirstDelim Then
            lcRetVal = lcOriginal.Substring(lnFirstDelim, lnSecondDelim - lnFirstDelim)
        End If

        Return lcRetVal


    End Function

    ' extract string from given string starting exactly after the first occurence of the delimeter.
    Public Function StringExtract(ByVal cSearchExpression As String, ByVal cBeginDelim As String) As String

        Dim lnOccurence As Integer

        ' The 1-based position plus the delimiter's length less one is the 0-based index just
        ' after it, so ("key=value", "=") gives "value".
        lnOccurence = InStrN(cBeginDelim, cSearchExpression)
        If lnOccurence > 0 Then lnOccurence += cBeginDelim.Length - 1

        ' When the delimiter is absent, InStrN gives 0 and the whole string is returned.
        Return cSearchExpression.Substring(lnOccurence)

    End Function

    ' extract the string between the first occurence of begin delimeter and from there to the end delimeter
    Public Function StringExtract(ByVal cSearchExpression As String, ByVal cBeginDelim As String, ByVal cEndDelim As String) As String


        Return StringExtract(cSearchExpression, cBeginDelim, cEndDelim, 1, 0)


    End Function

    ' extract the string between the n-th occurence of begin delimeter and the end delimter
    Public Function StringExtract(ByVal cSearchExpression As String, ByVal cBeginDelim As String, ByVal cEndDelim As String, ByVal nBeginOccurence As Integer) As String

        Return StringExtract(cSearchExpression, cBeginDelim, cEndDelim, nBeginOccurence, 0)

    End Function
#End Region

#Region "Strtofile"

    ''' <summary>
    ''' Writes cExpression as the file's entire content, deleting any existing file first so
    ''' nothing of the old content remains.
    ''' </summary>
    Public Sub StringToFile(ByVal cExpression As String, ByVal cFileName As String)

        Dim fs As FileStream
        Dim w As StreamWriter


        If File.Exists(cFileName) Then
            File.Delete(cFileName)
        End If

        ' FileMode.CreateNew fails if the file exists, which is why the delete above must come
        ' first.
        fs = New FileStream(cFileName, FileMode.CreateNew, FileAccess.ReadWrite)
        w = New StreamWriter(fs)

        w.Write(cExpression)

        w.Flush()
        w.Close()
        fs.Close()

    End Sub

    ''' <summary>
    ''' Appends cExpression to the end of the file when lAdditive is True, and otherwise replaces
    ''' the file's content; the file is created when it does not exist.
    ''' </summary>
    Public Sub StringToFile(ByVal cExpression As String, ByVal cFileName As String, ByVal lAdditive As Boolean)

        Dim fs As FileStream
        Dim w As StreamWriter


        fs = New FileStream(cFileName, If(lAdditive, FileMode.OpenOrCreate, FileMode.Create), FileAccess.ReadWrite)
        w = New StreamWriter(fs)

        ' Seeking to the end before writing keeps the existing content; OpenOrCreate alone
        ' would start writing at offset 0. Create has emptied the file, so the end is offset 0.
        w.BaseStream.Seek(0, SeekOrigin.End)
        w.Write(cExpression)

        w.Flush()
        w.Close()
        fs.Close()


    End Sub


#End Region

#Region "Others"

    ''' <summary>
    ''' Replaces every occurrence of cSearchFor with a single space.
    ''' </summary>
    Public Function ReplaceString(ByVal cSearchIn As String, ByVal cSearchFor As String) As String

        Dim sbrSearchIn As System.Text.StringBuilder = New System.Text.StringBuilder(cSearchIn)
        Return sbrSearchIn.Replace(cSearchFor, " ").ToString

    End Function

    Public Function ReplaceString(ByVal cSearchIn As String, ByVal cSearchFor As String, ByVal cReplaceWith As String) As String

        Dim sbrSearchIn As System.Text.StringBuilder = New System.Text.StringBuilder(cSearchIn)
        Return sbrSearchIn.Replace(cSearchFor, cReplaceWith).ToString

    End Function

    Public Function ReplaceString(ByVal cSearchIn As String, ByVal cSearchFor As String, ByVal cReplaceWith As String, ByVal nStartoccurence As Integer, ByVal nCount As Integer) As String

        Dim sbrSearchIn As System.Text.StringBuilder = New System.Text.StringBuilder(cSearchIn)
        Return sbrSearchIn.Replace(cSearchFor, cReplaceWith, nStartoccurence, nCount).ToString

    End Function


    ''' <summary>
    ''' Removes nCharactersReplaced characters starting at the 1-based position
    ''' nStartReplacement, then inserts cReplacement there. StuffString("abcdef", 2, 3, "XY")
    ''' gives "aXYef".
    ''' </summary>
    Public Function StuffString(ByVal cExpression As String, ByVal nStartReplacement As Integer, ByVal nCharactersReplaced As Integer, ByVal cReplacement As String) As String

        Dim sbr As System.Text.StringBuilder = New System.Text.StringBuilder(cExpression)

        ' A count of 0 turns the call into a pure insertion at that position.
        If nCharactersReplaced <> 0 Then
            sbr.Remove(nStartReplacement - 1, nCharactersReplaced)
        End If

        sbr.Insert(nStartReplacement - 1, cReplacement)

        Return sbr.ToString

    End Function

#End Region 'Others

#End Region 'String

End Module
