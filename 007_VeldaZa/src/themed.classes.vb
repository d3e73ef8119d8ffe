Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinStatusBar
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Infragistics.Win

''' <summary>
''' Keeps a pair of a match flag and a count, and renders it as that many repeated "1" or "0"
''' characters. The FileIcons class fills a list view with a folder's files and builds a shared
''' FileTypes table of distinct icon sources. It asks the shell for each source's icon through
''' SHGetFileInfo and adds the icons to image lists in table order. Each table row remembers its
''' image position, and ShowAllIcons then looks items up by full path or by extension to set their
''' ImageIndex. GetUniqueFileTypes must run before any lookup, because it rebuilds the table that
''' FileTypeImageIndex searches, and every list item must carry its full path in Tag.
''' </summary>
Public Class clsBitDif
    Private cBlnMatch As Boolean
    Private cIntCount As Integer

    Public Property match() As Boolean
        Get
            Return cBlnMatch
        End Get
        Set(ByVal Value As Boolean)
            cBlnMatch = Value
        End Set
    End Property
    Public Property count() As Integer
        Get
            Return cIntCount
        End Get
        Set(ByVal Value As Integer)
            cIntCount = Value
        End Set
    End Property

    Public Sub New(ByVal iMatch As Boolean, ByVal iCount As Integer)
        cBlnMatch = iMatch
        cIntCount = iCount
    End Sub
    ''' <summary>
    ''' IIf yields an Object, which is converted to the Char that the String constructor repeats;
    ''' for example, match True with count 3 gives "111", and a negative count makes the constructor
    ''' throw.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return New String(IIf(cBlnMatch, "1", "0"), cIntCount)
    End Function

End Class

#Region "File Icons"
Public Class FileIcons
    '*************************************************************
    ' Retrieve file type icons.
    '*************************************************************
    Private Structure SHFileInfo
        ''' <summary>
        ''' Field order and the marshalled string sizes mirror the native SHFILEINFO record, because
        ''' Marshal.SizeOf of this structure is passed as the buffer size and the shell writes into
        ''' it directly.
        ''' </summary>
        Public hIcon As IntPtr ' : icon
        Public iIcon As Integer ' : icoIndex
        Public dwAttributes As Integer ' : SFGAO_ flags
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> _
        Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> _
        Public szTypeName As String
    End Structure

    Private Enum ItemType
        Directory = 1
        File = 2
    End Enum

    ''' <summary>
    ''' One row per icon source: Ext is the lowercased extension used for ordinary files, Filename
    ''' is the lowercased full path whose icon is loaded and is the lookup key for .exe, .ico and
    ''' .lnk files, and ImageIndex is the row's position in the image lists.
    ''' </summary>
    Private Structure typFileType
        Dim Ext As String
        Dim Filename As String ' : Small/Large filename
        Dim ImageIndex As Integer
    End Structure

    Enum IconSize
        Large = 1
        Small = 2
    End Enum

    ''' <summary>
    ''' Declare Auto picks the ANSI or Unicode entry point, and the ByValTStr fields follow the same
    ''' character set; when SHGFI_ICON is set, the icon handle comes back in the hIcon field of
    ''' psfi.
    ''' </summary>
    Private Declare Auto Function SHGetFileInfo Lib "shell32.dll" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFileInfo, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As IntPtr
    Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

    Private FileTypes() As typFileType

    ''' <summary>
    ''' SHGFI_ICON asks for an icon handle; SHGFI_SMALLICON is or'ed in for the small icon, and
    ''' SHGFI_LARGEICON is zero, so SHGFI_ICON alone yields the large one.
    ''' </summary>
    Const SHGFI_ICON = &H100
    Const SHGFI_SMALLICON = &H1
    Const SHGFI_LARGEICON = &H0

#Region ""
    Public Function GetFileIcon(ByVal Filename As String, ByVal ISize As IconSize) As Icon
        Return GetIcon(Filename, ISize)
    End Function
    ''' <summary>
    ''' Adds every file directly in strPath, without subfolders, to lvwFiles and builds one image
    ''' list at the chosen size. Items already in the view are kept, so they also take part in the
    ''' type scan.
    ''' </summary>
    Public Sub GetFileIcons(ByVal strPath As String, ByRef lvwFiles As ListView, ByVal ISize As IconSize)
        Dim I As Long, File As String
        Dim lstExt As ListBox, Max As Integer
        Dim iml As New ImageList, lvwItem As ListViewItem

        ' This ListBox is not sorted, so GetUniqueFileTypes sees the entries in list-view order.
        lstExt = New ListBox()

        ' Any other IconSize value leaves the ImageList at its default size and colour depth.
        If ISize = IconSize.Small Then
            iml.ImageSize = New Size(16, 16)

            iml.ColorDepth = ColorDepth.Depth32Bit
        ElseIf ISize = IconSize.Large Then
            iml.ImageSize = New Size(32, 32)
            iml.ColorDepth = ColorDepth.Depth32Bit
        End If

        Dim astrFiles(), strFile As String
        'Add the files of the folder to the passed listview.
        astrFiles = System.IO.Directory.GetFiles(strPath)
        ' Text holds only the file name for display; Tag keeps the full path, which
        ' GetUniqueFileTypes and the per-file lookup depend on.
        For Each strFile In astrFiles
            lvwItem = lvwFiles.Items.Add(System.IO.Path.GetFileName(strFile))
            lvwItem.Tag = strFile
        Next

        GetUniqueFileTypes(lvwFiles, lstExt)

        ' With only the placeholder slot, the method returns before any image list is attached,
        ' although the items added above remain in the view.
        Max = UBound(FileTypes)
        If Max = 0 Then Exit Sub

        For I = 1 To Max
            File = FileTypes(I).Filename ' : Get an icon for the file type
            iml.Images.Add(GetIcon(File, ISize)) ' : Add it to the list
            FileTypes(I).ImageIndex = I - 1 ' : Give the file type the icon file index within the ImageList
        Next I

        ShowAllIcons(lvwFiles, iml, ISize) ' : Process via single image list

    End Sub

    ''' <summary>
    ''' Same folder scan, but it loads both sizes for each row and attaches both lists, so the view
    ''' can switch between small and large modes.
    ''' </summary>
    Public Sub GetFileIcons(ByVal strPath As String, ByRef lvwFiles As ListView)
        Dim I As Long, File As String
        Dim lstExt As ListBox, Max As Integer
        Dim imlS As New ImageList, imlL As New ImageList, lvwItem As ListViewItem

        ' Sorting the "extension,path" strings puts equal extensions next to each other, which
        ' lets GetUniqueFileTypes keep one row per extension.
        lstExt = New ListBox() : lstExt.Sorted = True
        imlS.ImageSize = New Size(16, 16)
        imlL.ImageSize = New Size(32, 32)
        imlS.ColorDepth = ColorDepth.Depth32Bit
        imlL.ColorDepth = ColorDepth.Depth32Bit

        Dim astrFiles(), strFile As String

        'Add the files of the folder to the passed listview.
        astrFiles = System.IO.Directory.GetFiles(strPath)
        For Each strFile In astrFiles
            lvwItem = lvwFiles.Items.Add(System.IO.Path.GetFileName(strFile))
            lvwItem.Tag = strFile
        Next

        GetUniqueFileTypes(lvwFiles, lstExt)

        Max = UBound(FileTypes)
        If Max = 0 Then Exit Sub

        ' Example: a.txt, b.txt, c.exe and d.doc sort into rows .doc, .exe and .txt (from a.txt),
        ' which land at image positions 0, 1 and 2.
        For I = 1 To Max
            File = FileTypes(I).Filename ' : Get an icon for the file type
            imlS.Images.Add(GetIcon(File, IconSize.Small)) ' : Add it to the list
            imlL.Images.Add(GetIcon(File, IconSize.Large)) ' : Add it to the list
            FileTypes(I).ImageIndex = I - 1 ' : Give the file type the icon file index within the ImageList
        Next I

        ' Both lists are filled in the same order, so one ImageIndex per item selects the matching
        ' icon in either list.
        ShowAllIcons(lvwFiles, imlS, imlL) ' : Process via dual image list

    End Sub

    ''' <summary>
    ''' Works on the items already in lvwFiles without reading a folder; each item's Text must end
    ''' in its extension, and its Tag must hold the full path.
    ''' </summary>
    Public Sub GetFileIcons(ByRef lvwFiles As ListView)
        Dim I As Long, File As String
        Dim lstExt As ListBox, Max As Integer
        Dim imlS As New ImageList, imlL As New ImageList

        lstExt = New ListBox() : lstExt.Sorted = True
        imlS.ImageSize = New Size(16, 16)
        imlL.ImageSize = New Size(32, 32)
        imlS.ColorDepth = ColorDepth.Depth32Bit
        imlL.ColorDepth = ColorDepth.Depth32Bit

        GetUniqueFileTypes(lvwFiles, lstExt)

        Max = UBound(FileTypes)
        If Max = 0 Then Exit Sub

        For I = 1 To Max
            File = FileTypes(I).Filename ' : Get an icon for the file type
            imlS.Images.Add(GetIcon(File, IconSize.Small)) ' : Add it to the list
            imlL.Images.Add(GetIcon(File, IconSize.Large)) ' : Add it to the list
            FileTypes(I).ImageIndex = I - 1 ' : Give the file type the icon file index within the ImageList
        Next I

        ShowAllIcons(lvwFiles, imlS, imlL) ' : Process via dual image list

    End Sub
#End Region

    ''' <summary>
    ''' Each item becomes a lowercased "extension,path" string in lst, and the list is then walked
    ''' in its own order. .exe, .ico and .lnk files carry their own icons, so each of them gets a
    ''' row keyed by its path. Any other extension gets a row only when it differs from the previous
    ''' entry's, and the first file of that run becomes the icon source.
    ''' </summary>
    Private Sub GetUniqueFileTypes(ByRef lvw As ListView, ByRef lst As ListBox)
        Dim vListFileTypes As Object, I As Integer, lvwItem As ListViewItem
        Dim LastExt As String, Flag As Integer

        ' A starting value that no real extension equals, so the first ordinary file always opens
        ' a row.
        LastExt = "***"

        lst.Items.Clear() ' : Clear out previous contents
        ' Discards the previous table and leaves only the empty slot 0.
        ReDim FileTypes(0)

        For Each lvwItem In lvw.Items
            lst.Items.Add(LCase(System.IO.Path.GetExtension(lvwItem.Text)) & "," & LCase(lvwItem.Tag))
        Next

        For I = 0 To lst.Items.Count - 1
            ' Element 0 is the extension and element 1 is the path, in the order they were joined
            ' above.
            vListFileTypes = Split(LCase(lst.Items(I)), ",", 2)
            If vListFileTypes(0) = ".exe" Or vListFileTypes(0) = ".ico" Or vListFileTypes(0) = ".lnk" Then

                Flag = UBound(FileTypes) + 1 ' : new filetype to add
                ReDim Preserve FileTypes(Flag) ' : add an entry in the filetype array
                FileTypes(Flag).Ext = vListFileTypes(0) ' : Get the file extension (For FileTypeImageIndex / select icon already read in)
                FileTypes(Flag).Filename = vListFileTypes(1) ' : which icon to load for this file type (filename(s))
                LastExt = vListFileTypes(0) ' : force to lid of 3rd condition

            Else

                If vListFileTypes(0) <> LastExt Then ' : New file type to process
                    Flag = UBound(FileTypes) + 1 ' : new filetype to add
                    ReDim Preserve FileTypes(Flag) ' : add an entry in the filetype array
                    FileTypes(Flag).Ext = vListFileTypes(0) ' : Get the file extension (For FileTypeImageIndex / select icon already read in)
                    FileTypes(Flag).Filename = vListFileTypes(1) ' : which icon to load for this file type (filename(s))
                    LastExt = vListFileTypes(0) ' : force to lid of 3rd condition

                End If
            End If
        Next I
    End Sub

    ''' <summary>
    ''' Attaches the single image list to the slot that matches ISize. Per-file types are looked up
    ''' by Tag path and other types by extension; when an item's extension equals the last ordinary
    ''' item's, the last index found is reused without a lookup.
    ''' </summary>
    Private Sub ShowAllIcons(ByRef lvw As ListView, ByVal iml As ImageList, ByVal ISize As IconSize)
        Dim strExt As String, strLastExt As String, lvwItem As ListViewItem, ImgIndex As Integer

        With lvw
            If ISize = IconSize.Large Then
                .LargeImageList = iml
            ElseIf ISize = IconSize.Small Then
                .SmallImageList = iml
            End If

            For Each lvwItem In .Items
                strExt = System.IO.Path.GetExtension(LCase(lvwItem.Text))

                If strExt = ".exe" Or strExt = ".ico" Or strExt = ".lnk" Then
                    ImgIndex = FileTypeImageIndex(lvwItem.Tag, "file")
                    lvwItem.ImageIndex = ImgIndex
                Else
                    If strExt = strLastExt Then
                        lvwItem.ImageIndex = ImgIndex
                    Else
                        ImgIndex = FileTypeImageIndex(strExt, "ext")
                        lvwItem.ImageIndex = ImgIndex
                    End If

                    strLastExt = strExt
                End If
            Next
        End With
    End Sub


    Private Sub ShowAllIcons(ByRef lvw As ListView, ByVal imlS As ImageList, ByVal imlL As ImageList)
        Dim strExt As String, strLastExt As String, lvwItem As ListViewItem
        Dim ImgIndex As Integer

        ' Any runtime error below skips to the next statement, so a failing item does not stop the
        ' loop over the rest.
        On Error Resume Next

        With lvw
            .LargeImageList = imlL
            .SmallImageList = imlS

            For Each lvwItem In .Items
                strExt = System.IO.Path.GetExtension(LCase(lvwItem.Text))

                If strExt = ".exe" Or strExt = ".ico" Or strExt = ".lnk" Then
                    ImgIndex = FileTypeImageIndex(lvwItem.Tag, "file")
                    lvwItem.ImageIndex = ImgIndex
                Else
                    If strExt = strLastExt Then
                        lvwItem.ImageIndex = ImgIndex
                    Else
                        ImgIndex = FileTypeImageIndex(strExt, "ext")
                        lvwItem.ImageIndex = ImgIndex
                    End If

                    strLastExt = strExt
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Searches linearly, comparing case-insensitively with Filename for "file" (from slot 0) or
    ''' with Ext for "ext" (from slot 1, past the empty placeholder); the first match wins, and no
    ''' match or any other SearchType returns -1, which leaves the item without an image.
    ''' </summary>
    Private Function FileTypeImageIndex(ByVal strSearch As String, ByVal SearchType As String) As Integer
        Dim x As Integer

        If SearchType = "file" Then 'filename
            For x = LBound(FileTypes) To UBound(FileTypes)
                If LCase(strSearch) = LCase(FileTypes(x).Filename) Then
                    Return FileTypes(x).ImageIndex
                End If
            Next
        ElseIf SearchType = "ext" Then 'file extension
            For x = LBound(FileTypes) + 1 To UBound(FileTypes)
                If LCase(strSearch) = LCase(FileTypes(x).Ext) Then
                    Return FileTypes(x).ImageIndex
                End If
            Next
        End If
        Return -1
    End Function

    Private Function GetIcon(ByVal Filename As String, ByVal iSize As IconSize) As Icon
        '=========================================================================
        ' : Purpose: Get a file type icon. Determine icon index in an imagelist
        ' :   Large = Source icon file (*.ICO), which icon to fetch within source
        ' :   Flags others needed for Listview. Return filename of Small icon file

        Dim Info As SHFileInfo ' : SHFILEINFO struct
        '=========================================================================

        If iSize = IconSize.Small Then
            ' The flags ask for an icon handle at the requested size; the shell resolves the icon
            ' from the file itself, so .exe and .ico files give their own embedded icon.
            SHGetFileInfo(Filename, 0, Info, System.Runtime.InteropServices.Marshal.SizeOf(Info), SHGFI_ICON Or SHGFI_SMALLICON) ' : But pass required flags to be used for Listviews
        ElseIf iSize = IconSize.Large Then
            SHGetFileInfo(Filename, 0, Info, System.Runtime.InteropServices.Marshal.SizeOf(Info), SHGFI_ICON Or SHGFI_LARGEICON) ' : But pass required flags to be used for Listviews
        End If

        Dim myIcon As Icon
        ' The shell returns the icon as a handle in Info.hIcon; a managed copy is kept for the
        ' image lists and the shell's handle is then destroyed.
        myIcon = CType(Icon.FromHandle(Info.hIcon).Clone(), Icon)
        DestroyIcon(Info.hIcon)
        Return myIcon
    End Function

End Class
#End Region
