Imports System
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace FileWorx
    Public Class FileSystem

        ''' <summary>
        ''' Raised once for every file passed to ProcessFile, whether it was rewritten, left
        ''' unchanged or failed; the argument is the path exactly as received.
        ''' </summary>
        Public Event UpdateDisplay(ByVal file As String)

        ''' <summary>
        ''' Pattern and replacement passed straight to Regex; if the pattern was never set, every
        ''' file fails and shows the error in a message box.
        ''' </summary>
        Private mstrSearch As String
        Private mstrReplace As String
        Private mblnMatchCase As Boolean
        Private mblnSearchSubdirectories As Boolean
        ''' <summary>
        ''' An existing file is processed alone, and an existing folder goes to ProcessDirectory;
        ''' any other path returns False with nothing touched. True does not mean every file
        ''' succeeded.
        ''' </summary>
        Public Function Replace(ByVal filePath As String) As Boolean
            If File.Exists(filePath) Then
                Me.ProcessFile(filePath)
                Return True
            ElseIf Directory.Exists(filePath) Then
                Me.ProcessDirectory(filePath)
                Return True
            Else
                Return False
            End If
        End Function
        Public WriteOnly Property SearchString() As String
            Set(ByVal Value As String)
                mstrSearch = Value
            End Set
        End Property
        Public WriteOnly Property MatchCase() As Boolean
            Set(ByVal Value As Boolean)
                mblnMatchCase = Value
            End Set
        End Property
        Public WriteOnly Property SearchSubdirectories() As Boolean
            Set(ByVal Value As Boolean)
                mblnSearchSubdirectories = Value
            End Set
        End Property
        Public WriteOnly Property ReplaceString() As String
            Set(ByVal Value As String)
                mstrReplace = Value
            End Set
        End Property
        ''' <summary>
        ''' Each folder's own files are handled before its subfolders, so files are reported
        ''' depth-first with the parent's files first. Errors from listing a folder are not caught
        ''' here.
        ''' </summary>
        Public Sub ProcessDirectory(ByVal targetDirectory As String)

            ' Process the list of files found in the directory. 
            Dim fileNames As String() = Directory.GetFiles(targetDirectory)
            Dim fileName As String
            For Each fileName In fileNames
                Me.ProcessFile(fileName)
            Next

            ' When the flag is off, only the top folder's files are searched.
            If mblnSearchSubdirectories Then
                ' Recurse into subdirectories of this directory. 
                Dim subdirectoryEntries As String() = Directory.GetDirectories(targetDirectory)
                Dim subdirectory As String
                For Each subdirectory In subdirectoryEntries
                    Me.ProcessDirectory(subdirectory)
                Next
            End If
        End Sub

        Public Sub ProcessFile(ByVal path As String)
            Try
                Dim enc As Encoding = DetectEncoding(path)
                Dim sr As StreamReader = New StreamReader(path, enc, True)
                Dim input As String = sr.ReadToEnd
                sr.Close()
                Dim search As Regex
                Dim options As RegexOptions = Nothing
                ' With MatchCase False the pattern "abc" also matches "ABC"; with True it matches
                ' only "abc".
                If mblnMatchCase Then
                    options = RegexOptions.None
                Else
                    options = RegexOptions.IgnoreCase
                End If
                search = New Regex(mstrSearch, options)
                ' A file is written only when at least one match exists, so files without a match
                ' keep their content. A matched file is overwritten whole.
                If Regex.IsMatch(input, mstrSearch, options) Then
                    Dim result As String = Regex.Replace(input, mstrSearch, mstrReplace, options)
                    Dim sw As StreamWriter = New StreamWriter(path, False, enc)
                    sw.Write(result)
                    sw.Close()
                End If
            Catch e As Exception
                ' An invalid pattern or an unreadable file shows the full exception, and the
                ' caller's loop moves on to the next file.
                MsgBox(e.ToString)
            End Try
            RaiseEvent UpdateDisplay(path)
        End Sub

        Private Shared Function DetectEncoding(ByVal fileName As String) As Encoding
            Try
                Using reader As New StreamReader(fileName, New UTF8Encoding(False, True), True)
                    reader.ReadToEnd()
                    Return reader.CurrentEncoding
                End Using
            Catch ex As DecoderFallbackException
                Return Encoding.GetEncoding(System.Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage)
            End Try
        End Function


    End Class
End Namespace
