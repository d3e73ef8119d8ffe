Imports System.Windows.Forms

Public Class RecentFiles

#Region "Nested Classes"

	''' <summary>
	''' ArrayList whose IndexOf ignores case for strings, so paths that differ only in case count as
	''' the same file in Add and Remove.
	''' </summary>
	Public Class StringList
		Inherits System.Collections.ArrayList

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal c As System.Collections.ICollection)
			MyBase.New(c)
		End Sub

		Public Sub New(ByVal capacity As Integer)
			MyBase.New(capacity)
		End Sub

		Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
			Return IndexOf(value, 0, Count)
		End Function

		Public Overloads Overrides Function IndexOf(ByVal value As Object, ByVal startIndex As Integer) As Integer
			Return IndexOf(value, startIndex, Count - startIndex)
		End Function

		Public Overloads Overrides Function IndexOf(ByVal value As Object, ByVal startIndex As Integer, ByVal count As Integer) As Integer
			' Non-string values and empty ranges fall through to the base ArrayList search; for
			' strings, both sides are lowercased, so "C:\A.vbs" matches "c:\a.VBS".
			If (TypeOf value Is String) AndAlso (count > 0) Then
				'lowercase the compare-string
				Dim compString As String = CType(value, String).ToLower()
				Dim i As Integer

				'loop through to the end of the array (count + starting index)
				For i = startIndex To startIndex + count - 1
					If compString.Equals(CType(Me(i), String).ToLower()) Then
						Return i
					End If
				Next
				Return -1
			Else
				Return MyBase.IndexOf(value, startIndex, count)
			End If
		End Function
	End Class

#End Region	'Nested Classes

#Region "Declarations"

	Private m_Count As Integer
	Private m_MaxCount As Integer
	''' <summary>
	''' Holds the entries newest first; index 0 is the most recent file.
	''' </summary>
	Private m_FileList As New StringList()
	''' <summary>
	''' FullPath shows whole paths in the menu; FileName shows only the part after the last
	''' backslash.
	''' </summary>
	Private m_Format As DataFormat = DataFormat.FullPath
	Private m_ShowNumbers As Boolean = True
	Private m_EmptyMessage As String = "NONE"

    ''' <summary>
    ''' How is the data in the list stored (full path or filename only)
    ''' </summary>
    Public Enum DataFormat
        FullPath
        FileName
    End Enum

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Initialise a new recent files list
    ''' </summary>
	Public Sub New()
        MaxCount = 10
    End Sub

    ''' <summary>
    ''' Initialise a new recent files list
    ''' </summary>
	Public Sub New(ByVal MaxCount As Integer)
		' A non-positive size throws ArgumentException after the limit has been set to 10.
		If (MaxCount > 0) Then
			Me.MaxCount = MaxCount
		Else
			Me.MaxCount = 10
			Throw (New ArgumentException())
		End If
	End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Maximum number of entries to store
    ''' </summary>
	Public Property MaxCount() As Integer
		Get
			Return m_MaxCount
		End Get
		Set(ByVal Value As Integer)
            ' Rejects zero and negative limits; the list is not trimmed when the limit changes,
            ' but the next Add of a new file drops the oldest entries down to the limit.
            If (Value > 0) Then
                m_MaxCount = Value
            Else
                Throw (New ArgumentException())
            End If
		End Set
	End Property

    ''' <summary>
    ''' Get or set the format of the stored data
    ''' </summary>
	Public Property Format() As DataFormat
		Get
			Return m_Format
		End Get
		Set(ByVal Value As DataFormat)
			m_Format = Value
		End Set
	End Property

    ''' <summary>
    ''' Get or set whether to show Cardinal numbers when building the menu
    ''' </summary>
	Public Property ShowNumbers() As Boolean
		Get
			Return m_ShowNumbers
		End Get
		Set(ByVal Value As Boolean)
			m_ShowNumbers = Value
		End Set
	End Property

    ''' <summary>
    ''' Get the number of items currently storede
    ''' </summary>
	Public ReadOnly Property Count() As Integer
		Get
			Return m_FileList.Count
		End Get
	End Property

    ''' <summary>
    ''' array accessor to the list (String)
    ''' </summary>
    ''' <param name="Index">array index number</param>
	Default Public ReadOnly Property Item(ByVal Index As Integer) As String
		Get
            ' Index must be from 0 to Count-1, otherwise ArrayList throws.
            Return CType(m_FileList(Index), String)
		End Get
	End Property

    ''' <summary>
    ''' Gets or sets the message to display when there are no items in the menu
    ''' </summary>
	Public Property EmptyMessage() As String
		Get
			Return m_EmptyMessage
		End Get
		Set(ByVal Value As String)
            If (Value Is Nothing) Then
                Throw (New ArgumentNullException())
            End If
			m_EmptyMessage = Value
		End Set
	End Property

    ''' <summary>
    ''' Gets the underlying StringList instance.
    ''' </summary>
	Private ReadOnly Property FileList() As StringList
		Get
			Return m_FileList
		End Get
	End Property

#End Region	' Properties

#Region "Methods"

#Region "Internal list manipulation"

    ''' <summary>
    ''' Add a new file to the list
    ''' </summary>
    ''' <param name="Filename">New item to add</param>
	Public Sub Add(ByVal Filename As String)
        ' Nothing and empty names throw, so the list never holds blank entries.
        If (Filename Is Nothing) Then
            Throw (New ArgumentNullException())
        End If
        If (Filename = "") Then
            Throw (New ArgumentException())
        End If
        ' With MaxCount 3 and the list [a, b, c], adding "B" finds index 1, removes it and inserts
        ' at the front, giving [B, a, c] with the new spelling; adding "d" finds nothing, the list
        ' is full, so c is dropped and the result is [d, a, b].
        Dim Index As Integer = FileList.IndexOf(Filename)
        If (Index = -1) Then
            While (Count >= MaxCount)
                FileList.RemoveAt(Count - 1)
            End While
        Else
            FileList.RemoveAt(Index)
        End If
		FileList.Insert(0, Filename)
    End Sub

    ''' <summary>
    ''' Remove the first instance of an item from the list
    ''' </summary>
    ''' <param name="Filename">Item to remove</param>
	Public Sub Remove(ByVal Filename As String)
        If (Filename Is Nothing) Then
            Throw (New ArgumentNullException())
        End If
        If (Filename = "") Then
            Throw (New ArgumentException())
        End If
		' Unlike in Add, a name that is not in the list is an error here rather than being
		' ignored.
		Dim Index As Integer = FileList.IndexOf(Filename)
		If (Index = -1) Then
			Throw (New ArgumentException())
		End If
        RemoveAt(Index)
    End Sub

    ''' <summary>
    ''' Remove an item from the list
    ''' </summary>
    ''' <param name="Index">Index of the item to remove</param>
	Public Sub RemoveAt(ByVal Index As Integer)
		FileList.RemoveAt(Index)
    End Sub

    ''' <summary>
    ''' Clear the list entirely
    ''' </summary>
	Public Sub Clear()
		FileList.Clear()
    End Sub

#End Region	'Internal list manipulation

#Region "External dialogue support"

    ''' <summary>
    ''' Build this list as a Drop-down menu
    ''' </summary>
    ''' <param name="ParentMenu">Menu to populate</param>
    ''' <param name="Handler">OnClick event handler</param>
    Public Sub BuildMenu(ByVal ParentMenu As System.Windows.Forms.Menu, ByVal Handler As EventHandler)
        If (ParentMenu Is Nothing) Then
            Throw (New ArgumentNullException())
        End If
        ' Old items are cleared first, so calling this after each Add or Remove rebuilds the menu
        ' to match the list.
        ParentMenu.MenuItems.Clear()		' Clear out old entries
		Dim sLabel As String
        ' Every item gets the same Handler, so the handler has to tell entries apart by the
        ' sender; labels look like "1. C:\x\y.vbs", or "1. y.vbs" in FileName format.
        For Index As Integer = 0 To Count - 1
            ' An item that fails to build is skipped silently, so the loop always finishes.
            Try
                If ShowNumbers Then
                    sLabel = (Index + 1).ToString() & ". "
                Else
                    sLabel = ""
                End If
                If Format = DataFormat.FullPath Then
                    sLabel &= Item(Index)
                Else
                    sLabel &= GetFileTitle(Item(Index))
                End If
                ParentMenu.MenuItems.Add(New System.Windows.Forms.MenuItem(sLabel, Handler))
            Catch
            End Try
        Next Index
        ' The placeholder is added only for an empty list and is disabled, so clicking it never
        ' reaches Handler.
        If (Count = 0) Then
			Dim menuItem As New System.Windows.Forms.MenuItem(EmptyMessage)
			menuItem.Enabled = False
			ParentMenu.MenuItems.Add(menuItem)
		End If
    End Sub

    ''' <summary>
    ''' Save List to user registry
    ''' </summary>
    ''' <param name="RegKey">Registry Key to save at</param>
    Public Sub Save(ByVal RegKey As Microsoft.Win32.RegistryKey)
        If (RegKey Is Nothing) Then
            Throw (New ArgumentNullException())
        End If
        ' Entries are stored as File0, File1 and so on in list order, newest first, followed by
        ' FileCount; values past FileCount left from a longer earlier list stay in the key but
        ' Restore never reads them.
        For Index As Integer = 0 To Count - 1
            Try
                RegKey.SetValue("File" & Index.ToString(), Item(Index))
            Catch
            End Try
        Next Index
        Try
            RegKey.SetValue("FileCount", Count)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Restore the list from the user registry
    ''' </summary>
    ''' <param name="RegKey">Registry Key to restore from</param>
    Public Sub Restore(ByVal RegKey As Microsoft.Win32.RegistryKey)
        If (RegKey Is Nothing) Then
            Throw (New ArgumentNullException())
        End If
        ' This local Count hides the Count property inside this method.
        Dim Index As Integer, Count As Integer
        Try
            ' If FileCount cannot be read or converted, the restore stops and the list stays as it
            ' was.
            Count = CInt(RegKey.GetValue("FileCount", 0))
        Catch
            Return
        End Try
        ' Walks from the oldest entry up to File0 because Add inserts at the front, so File0=a and
        ' File1=b add b and then a, giving [a, b] as saved; a missing value comes back as "", and
        ' Add's exception for it is swallowed; Add also removes duplicates and keeps to MaxCount.
        For Index = Count - 1 To 0 Step -1
            Try
                Add(CType(RegKey.GetValue("File" & Index.ToString(), ""), String))
            Catch
            End Try
        Next Index
    End Sub

    ''' <summary>
    ''' Simple function to strip the file-title from a filename and return it
    ''' </summary>
    ''' <param name="Filename">Filename to split</param>
    ''' <returns>the filename after the last backslash</returns>
    Private Overloads Function GetFileTitle(ByVal Filename As String) As String
        ' Splits on backslash and returns the last part: "C:\x\y.vbs" gives "y.vbs", a name with
        ' no backslash comes back whole, and a trailing backslash gives an empty string.
        If (Filename Is Nothing) Then Return ""
        Dim Parts() As String = Filename.Split("\"c)
        Return Parts(Parts.Length - 1)
	End Function

#End Region

#End Region

End Class
