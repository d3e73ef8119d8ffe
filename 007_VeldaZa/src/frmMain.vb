Imports System.IO

''' <summary>
''' Main form that drives the comparison. The browse handlers set the two FileInfo fields. start()
''' then loops fillBuffer and compareBuffers chunk by chunk over shared buffers and position fields,
''' and the map handlers turn the runs collected in cArlBitDifMap into text. Long loops call
''' Application.DoEvents, so other handlers can run in the middle of an inspection; the cBlnStarted
''' and cBlnStop flags are what keep that re-entry in check.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ' ---------------------------
    ' Class-level form variables
    ' ---------------------------

    ' File input / output variables
    Private cFioFileA As FileInfo
    ''' <summary>
    ''' Both are Nothing until a file is picked with a browse button, and the start handlers refuse
    ''' to run while either is Nothing.
    ''' </summary>
    Private cFioFileB As FileInfo

    ' Data buffers and buffer position trackers
    Private cBytFileABuffer As Byte()
    ''' <summary>
    ''' Reallocated by reset() before every inspection. fillBuffer writes from index 0 each time, so
    ''' only the first cIntFileABytesLastRead or cIntFileBBytesLastRead bytes belong to the current
    ''' chunk.
    ''' </summary>
    Private cBytFileBBuffer As Byte()
    ''' <summary>
    ''' Byte offset in each file that the next fillBuffer call seeks to. It advances by the count
    ''' actually read and keeps its final value after an inspection, which the map handlers read.
    ''' </summary>
    Private cIntFileAPos As Integer
    Private cIntFileBPos As Integer
    ''' <summary>
    ''' Number of bytes the last read put into each buffer; compareBuffers uses the smaller of the
    ''' two to set the span it checks.
    ''' </summary>
    Private cIntFileABytesLastRead As Integer
    Private cIntFileBBytesLastRead As Integer
    ''' <summary>
    ''' Length of the shorter file, set in reset(). The read loop in start() stops once either
    ''' position reaches it, and it is the total progress bar's maximum.
    ''' </summary>
    Private cIntEndPos As Integer

    ' Inspection vars
    Private cBlnStarted As Boolean
    ''' <summary>
    ''' cBlnStarted marks a running inspection. cBlnStop is raised when start() is entered again
    ''' during one; both the read loop and the byte loop poll it, and it is cleared when start()
    ''' finishes.
    ''' </summary>
    Private cBlnStop As Boolean
    ''' <summary>
    ''' Runs of matching and differing bytes as clsBitDif entries, in file order; reset() replaces
    ''' it with a new list.
    ''' </summary>
    Private cArlBitDifMap As New ArrayList
    ''' <summary>
    ''' Set as soon as any chunk differs and not cleared until the next reset(), so it reports the
    ''' whole inspection rather than just the last chunk.
    ''' </summary>
    Private cBlnDifferent As Boolean


    ' --------------------
    ' Private subroutines
    ' --------------------

    Private Function browseForFile() As String
        ' Displays a file dialog and prompts the user for a filename.  If a filename
        ' is selected, it is passed back as a string

        ' OUT:  sPath as String - the full path to the selected filename
        ' IN:  Nill

        Dim fdlFileBrowse As New OpenFileDialog

        ' Configure the dialog
        With fdlFileBrowse
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .Filter = "All files (*.*)|*.*"
            .Multiselect = False
            .ShowReadOnly = True
            .Title = "fileInspector - Browse for file"
        End With

        ' Display the dialog
        If fdlFileBrowse.ShowDialog = DialogResult.OK Then
            browseForFile = fdlFileBrowse.FileName
        Else
            ' Callers compare the result against the literal text "NULL" to detect a cancelled
            ' dialog.
            browseForFile = "NULL"
        End If

    End Function


    ''' <summary>
    ''' Opens a fresh read stream on every call, seeks to iFilePos and reads up to gIntBufferSize *
    ''' gBumBufferMulti bytes into the buffer from index 0, then moves iFilePos forward by the count
    ''' read. For example, with a chunk of 4096 and a 10000-byte file, three calls read 4096, 4096
    ''' and 1808 bytes, and a fourth returns False because the position has reached the length.
    ''' False also comes back when the stream cannot be read, and start() treats either False as end
    ''' of file.
    ''' </summary>
    Private Function fillBuffer(ByRef iBuffer As Byte(), ByVal iFile As FileInfo, ByRef iBytesRead As Integer, ByRef iFilePos As Integer) As Boolean
        ' Attempted to fill the supplied buffer with data from the supplied file data stream

        ' OUT: iBuffer as Byte() - buffer to be filled with data
        '      iBytesRead as integer - number of bytes last read
        '      iFilePos as Integer - position in the file last read from
        ' IN:  iFile as FileInfo - FileInfo object that references the file to read from
        ' IN OUT:  iBuffer as Byte() - buffer to be filled
        '          iBytesRead as integer - pointer to variable containing the number of bytes read
        '          iFilePos as Integer - pointer to variable containing the position read from in the file 

        ' Check to see if the end of the file has  been reached
        If iFilePos >= iFile.Length Then
            Return False
        End If

        ' Create a file stream to read data from
        Dim fosFileOut As FileStream = iFile.OpenRead()

        With fosFileOut

            ' If the file is stream can be read
            If .CanRead Then

                ' Position the file stream position
                .Position = iFilePos

                ' Read data from the file stream into the buffer (starting at iFilePos into the buffer)
                iBytesRead = .Read(iBuffer, 0, gIntBufferSize * gBumBufferMulti)
                ' The position advances by what Read returned rather than by the requested size,
                ' so a short final read leaves it exactly at the file length.
                iFilePos += iBytesRead

                ' Close the file stream
                .Close()

                ' Return success
                Return True

            Else

                Return False

            End If

        End With
    End Function


    ''' <summary>
    ''' The mode depends on gBlnDispBitDifMap. When it is set, both whole buffers are hashed with
    ''' MD5 and only cBlnDifferent can change; otherwise the buffers are walked byte by byte and
    ''' run-length entries are appended to cArlBitDifMap. Runs are tracked only within one call, so
    ''' a run that crosses a chunk boundary is recorded as two entries.
    ''' </summary>
    Private Sub compareBuffers(ByRef iBufferA As Byte(), ByRef iBufferB As Byte())
        ' Compares to data buffers byte by byte.  This routine can use either byte by byte comparison or
        ' an MD5 hash comparison checking, depending on the mode of difference checking set

        ' OUT: nill
        ' IN: iBufferA() as Byte() - data buffer to be compared
        '     iBufferB() as Byte() - data buffer to be compared
        
        Dim iLastMode As Integer = -1
        ' iLastMode is -1 before the first byte, 1 during a run of equal bytes and 0 during a run
        ' of differing bytes; iChangeIndex holds the length of the current run.
        Dim iChangeIndex As Integer
        proCompareProgress.Value = 0
        proCompareProgress.Maximum = Math.Min(cIntFileABytesLastRead, cIntFileBBytesLastRead)

        ' Check to see which difference checking mode is set
        If gBlnDispBitDifMap Then

            ' Determine if the buffers differ using an MD5 hash comparison
            Dim iMD5HashA As Byte() = (New System.Security.Cryptography.MD5CryptoServiceProvider()).ComputeHash(iBufferA)
            Dim iMD5HashB As Byte() = (New System.Security.Cryptography.MD5CryptoServiceProvider()).ComputeHash(iBufferB)

            ' Check the hashes against each other
            For iHashIndex As Integer = 0 To 15
                ' The 16 iterations cover the full MD5 digest, and any mismatching byte marks the
                ' chunk as different.
                If Not iMD5HashA(iHashIndex) = iMD5HashB(iHashIndex) Then
                    cBlnDifferent = True
                    ' Leaving early only skips the rest of the digest; with stop-on-difference
                    ' set, start() ends its read loop after this call returns.
                    If gBlnStopOnDif Or cBlnStop Then Exit For
                End If
            Next

        Else

            ' Display a bit different map

            ' Check the buffers using a byte by byte comparison
            For iCheckIndex As Integer = 0 To Math.Min(cIntFileABytesLastRead, cIntFileBBytesLastRead) - 1
                ' Update the progress indicator
                proCompareProgress.Value = iCheckIndex

                ' Carry out the comparison
                If iBufferA(iCheckIndex) = iBufferB(iCheckIndex) Then

                    ' ** The bytes are the same **

                    ' If the last mode was a match
                    If iLastMode = 1 Then

                        ' Increment the change index
                        iChangeIndex += 1

                    ElseIf iLastMode = 0 Then

                        ' Add the last bit data to the bit difference array list
                        cArlBitDifMap.Add(New clsBitDif(False, iChangeIndex))

                        ' Reset the change index
                        iChangeIndex = 1

                        ' Set the current mode
                        iLastMode = 1

                    Else

                        ' Reset the change index
                        iChangeIndex = 1

                        ' Set the current mode
                        iLastMode = 1

                    End If

                Else

                    ' ** The bytes differ **

                    ' Set the different flag
                    cBlnDifferent = True

                    ' If the last mode was a difference
                    If iLastMode = 0 Then

                        ' Increment the change index
                        iChangeIndex += 1

                    ElseIf iLastMode = 1 Then

                        ' Add the last bit data to the bit difference array list
                        cArlBitDifMap.Add(New clsBitDif(True, iChangeIndex))

                        ' Reset the change index
                        iChangeIndex = 1

                        ' Set the current mode
                        iLastMode = 0
                    Else

                        ' Reset the change index
                        iChangeIndex = 1

                        ' Set the current mode
                        iLastMode = 0

                    End If

                End If

                ' Check to see if a comparison abort has been requested
                If (gBlnStopOnDif And cBlnDifferent) Or cBlnStop Then Exit For

                ' Prevent form freezing during the inspection process
                Application.DoEvents()

            Next iCheckIndex

        End If

        ' Catch any remaining data in the buffers
        If Not gBlnDispBitDifMap Then

            ' The last run is still open when the byte loop ends, so it is flushed here. Example:
            ' bytes equal, equal, differ, equal give (True, 2) and (False, 1) inside the loop and
            ' (True, 1) here.
            If iChangeIndex > 0 Then

                If iLastMode = 0 Then

                    cArlBitDifMap.Add(New clsBitDif(False, iChangeIndex))

                ElseIf iLastMode = 1 Then

                    cArlBitDifMap.Add(New clsBitDif(True, iChangeIndex))

                End If

            End If

        End If
    End Sub


    ''' <summary>
    ''' Joins the ToString text of every clsBitDif entry in list order, with DoEvents keeping the
    ''' form responsive on long lists. The string starts as Nothing, which VB concatenation treats
    ''' as an empty string.
    ''' </summary>
    Private Function createBitDifferenceMap() As String
        ' Creates a bit different map from the clsBitDif class objects stored in
        ' the bit difference array list

        ' OUT: createBitDifferenceMap as String - generated bit difference map string
        ' IN : nill

        Dim iDifMap As String

        ' If the array list contains no data
        If cArlBitDifMap.Count = 0 Then Return ""

        ' Create the bit difference map
        For iMapIndex As Integer = 0 To cArlBitDifMap.Count - 1
            iDifMap += cArlBitDifMap.Item(iMapIndex).ToString
            Application.DoEvents()
        Next

        Return iDifMap
    End Function


    ''' <summary>
    ''' Must run before every inspection. It sizes both buffers and both buffer progress bars from
    ''' the current settings, rewinds both positions, recomputes cIntEndPos from the chosen files,
    ''' and empties the map and the difference flag. Both FileInfo fields must already be set, since
    ''' it reads their lengths.
    ''' </summary>
    Private Sub reset()
        ' Resets the individual file (buffer) progress bars, along with
        ' the total progress bar
        proFileABuffer.Value = 0
        proFileABuffer.Maximum = gIntBufferSize * gBumBufferMulti
        proFileBBuffer.Value = 0
        proFileBBuffer.Maximum = gIntBufferSize * gBumBufferMulti

        ' Reset the buffers
        ReDim cBytFileABuffer(gIntBufferSize * gBumBufferMulti)
        ReDim cBytFileBBuffer(gIntBufferSize * gBumBufferMulti)

        cIntFileAPos = 0
        cIntFileBPos = 0
        cIntEndPos = Math.Min(cFioFileA.Length, cFioFileB.Length)

        ' Update the total progress bar
        proTotalProgress.Value = 0
        proTotalProgress.Maximum = cIntEndPos

        ' Update the compare progress bar
        proCompareProgress.Value = 0

        ' Reset the bit difference map
        cArlBitDifMap = New ArrayList

        ' Reset the different flag
        cBlnDifferent = False
    End Sub


    ''' <summary>
    ''' Also acts as a stop toggle. A Start click while the loop is pumping events through DoEvents
    ''' lands here with cBlnStarted set, raises cBlnStop and returns, and the running call then
    ''' leaves its loop.
    ''' </summary>
    Private Sub start()
        ' Starts the comparison process

        ' ** Protect against simultaneous file comparisons

        ' If an inspection is already in progress
        If cBlnStarted Then
            cBlnStop = True
            Exit Sub
        End If

        ' Set the started flag
        cBlnStarted = True
        tlbToolbarStart.ToolTipText = "Stop inspection"

        ' Reset buffers
        reset()

        ' *** Start file comparison process

        While (cIntFileAPos < cIntEndPos And cIntFileBPos < cIntEndPos) And cBlnStop = False

            ' Try to fill buffer a with data from file a
            If fillBuffer(cBytFileABuffer, cFioFileA, cIntFileABytesLastRead, cIntFileAPos) Then

                ' Update the buffer A and file A progress bar
                proFileABuffer.Value = cIntFileABytesLastRead
                ' The maximum of this bar is the file length set at browse time, and fillBuffer
                ' never moves the position past that length.
                proFileAProgress.Value = cIntFileAPos

            Else

                ' We've reached the end of file A
                proFileABuffer.Value = 0
                ' A False from either read ends the inspection without comparing a partly filled
                ' pair.
                Exit While

            End If

            ' Try to fill buffer B with data from file B
            If fillBuffer(cBytFileBBuffer, cFioFileB, cIntFileBBytesLastRead, cIntFileBPos) Then

                ' Update the buffer B and file B progress bar
                proFileBBuffer.Value = cIntFileBBytesLastRead
                proFileBProgress.Value = cIntFileBPos

            Else

                ' We've reached the end of file B
                proFileBBuffer.Value = 0
                Exit While

            End If

            ' Compare the buffers
            compareBuffers(cBytFileABuffer, cBytFileBBuffer)

            ' Update the total progress bar
            proTotalProgress.Value = Math.Min(cIntFileAPos, cIntFileBPos)

            ' If the stop on inspection failure option is set, and the bytes differed
            If gBlnStopOnDif And cBlnDifferent Then Exit While

            ' Prevent form freezing during the inspection process
            Application.DoEvents()

        End While

        ' Check the differences flag and alert the user to the outcome of the file inspection
        If cBlnDifferent Then
            ' A difference is reported even when the user stopped the run, while a stopped run
            ' that found no difference shows no message at all.
            MessageBox.Show("The files do not match")
        ElseIf cBlnDifferent = False And cBlnStop = False Then
            MessageBox.Show("The files match")
        End If

        ' Reset inspection flags
        cBlnStop = False
        ' Clearing both flags makes the next Start click begin a new inspection instead of
        ' stopping one.
        cBlnStarted = False
        tlbToolbarStart.ToolTipText = "Start inspection"

    End Sub


    ' -------------------
    ' Menu and Tlb Alpha
    ' -------------------
    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuFileExit.Click
        ' Menu -- File -- Exit

        ' Exit fileInspector
        Me.Close()

    End Sub


    Private Sub mnuFileSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuFileSettings.Click
        ' Menu -- File -- Settings
        displaySettings()
    End Sub


    ''' <summary>
    ''' Dispatches on the button's Tag string, "start" or "map", which the designer assigns; the two
    ''' branches mirror ButtonStart_Click and ButtonDiffer_Click.
    ''' </summary>
    Private Sub tlbToolbar_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) _
    Handles tlbToolbar.ButtonClick
        ' Toolbar

        Select Case e.Button.Tag

            Case "start"

                ' Start -- Start inspection

                ' Check that there are files loaded in both the files A and B
                If txtFileAPath.Text.Length <= 0 Or txtFileBPath.Text.Length <= 0 Or cFioFileA Is Nothing Or cFioFileB Is Nothing Then Exit Sub

                ' Start inspection
                start()

            Case "map"

                ' Find -- Display bit difference map

                ' Check that an inspection is not already in progress, that the inspection has been carried out,
                ' and see if the array list is empty

                If cBlnStarted Then Exit Select
                ' cIntFileAPos still holds the last inspection's read position, so zero means no
                ' data has been read yet. An empty list means no byte-by-byte runs were recorded,
                ' as after a hash-mode run.
                If cIntFileAPos <= 0 Or cArlBitDifMap.Count <= 0 Then Exit Select

                ' Create and display a bit difference map

                If MessageBox.Show("The difference map contains " & cIntFileAPos & " bytes of data.  Displaying it may take some time, depending on the speed of your system.", _
                    "Display bit difference map", MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then
                    Exit Select
                End If

                ' The map form is shown modeless, so the main form stays usable while it is open.
                Dim iFrmTemp As New frmBitDifMap
                iFrmTemp.txtBitDifmap.Text = createBitDifferenceMap()
                iFrmTemp.Show()

        End Select

    End Sub


    ' -------------------------------------
    ' Form-level constructor/destructor
    ' -------------------------------------

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        loadSettings()
    End Sub


    ' ---------------------------------
    ' Control-level form functionality
    ' ---------------------------------


    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ButtonStart.Click
        ' Start -- Start inspection

        ' Check that there are files loaded in both the files A and B
        If txtFileAPath.Text.Length <= 0 Or txtFileBPath.Text.Length <= 0 Or cFioFileA Is Nothing Or cFioFileB Is Nothing Then Exit Sub

        ' Start inspection
        start()

    End Sub

    Private Sub ButtonSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ButtonSettings.Click
        displaySettings()
    End Sub
    
    Private Sub ButtonDiffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ButtonDiffer.Click

        ' Find -- Display bit difference map

        ' Check that an inspection is not already in progress, that the inspection has been carried out,
        ' and see if the array list is empty

        If cBlnStarted Then Exit Sub
        ' Same checks and confirmation prompt as the toolbar's map branch, leaving with Exit Sub
        ' instead of Exit Select.
        If cIntFileAPos <= 0 Or cArlBitDifMap.Count <= 0 Then Exit Sub

        ' Create and display a bit difference map

        If MessageBox.Show("The difference map contains " & cIntFileAPos & " bytes of data.  Displaying it may take some time, depending on the speed of your system.", _
            "Display bit difference map", MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then
            Exit Sub
        End If

        Dim iFrmTemp As New frmBitDifMap
        iFrmTemp.txtBitDifmap.Text = createBitDifferenceMap()
        iFrmTemp.Show()

    End Sub

   
    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ButtonClose.Click
        Me.Close()
    End Sub


    Private Sub butFileABrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles butFileABrowse.Click
        Dim iFilePath As String

        iFilePath = browseForFile()

        ' Only a confirmed dialog replaces file A; cancelling keeps the previous file and progress
        ' bar.
        If Not iFilePath = "NULL" Then
            cFioFileA = New FileInfo(iFilePath)
            ' The box shows only the file name, while the FileInfo keeps the full path used for
            ' reading; the start handlers only check that the box is not empty.
            txtFileAPath.Text = cFioFileA.Name
            proFileAProgress.Value = 0
            ' The read-progress maximum is the file length, which matches the positions start()
            ' later assigns to Value.
            proFileAProgress.Maximum = cFioFileA.Length
        End If

    End Sub

    
    Private Sub butFileBBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles butFileBBrowse.Click

        Dim iFilePath As String

        iFilePath = browseForFile()

        If Not iFilePath = "NULL" Then
            ' The full path shown here is immediately replaced by the bare name, matching what the
            ' file A handler displays.
            txtFileBPath.Text = iFilePath
            cFioFileB = New FileInfo(iFilePath)

            txtFileBPath.Text = cFioFileB.Name
            proFileBProgress.Value = 0
            proFileBProgress.Maximum = cFioFileB.Length
        End If

    End Sub
End Class
