Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks that a folder and an extension were entered and that the extension has no leading
    ''' period, then gives each file in the folder the new extension by copying it and deleting
    ''' the original. For example, with extension "bak", "C:\s\a.txt" is copied to "C:\s\a.bak"
    ''' and then deleted.
    ''' </summary>
    Public Function ReplaceExt()
        Dim files() As String
        Dim newExtension, baseName, fileExtension, CurDir As String
        Dim rFile As Object
        'Get user input
        CurDir = buttonEdit2.TextBox.Text
        newExtension = ExtTextBox.Text

        If buttonEdit2.TextBox.Text = "" Then
            MsgBox("You must a directory first!")
            Exit Function
        End If
        If ExtTextBox.Text = "" Then
            MsgBox("You must enter a file extension first!")
            Exit Function
        End If

        ' The code adds the period itself, so ".bak" would produce "a..bak".
        If ExtTextBox.Text.StartsWith(".") Then
            MsgBox("Remove the period ""."", Only the extension is required! ")
            Exit Function
        End If
        'Get selected directories files' full path and name
        Try
            ' GetFiles returns full paths for files directly in this folder only, so
            ' subfolders are not touched. A file is skipped when its current extension ends
            ' with the typed text, so with "xt" a ".txt" file is also left alone.
            files = System.IO.Directory.GetFiles(CurDir)

            'Loop through the select directory
            For Each rFile In files
                'Get file with extension only
                fileExtension = System.IO.Path.GetExtension(rFile)
                'Get File with out extension only
                baseName = System.IO.Path.GetFileNameWithoutExtension(rFile)

                'Check if file is  = newExtension
                If fileExtension.EndsWith(newExtension) Then
                    'if file is = newExtension skip and go to the next file
                Else

                    'Copy file with new extension
                    System.IO.File.Copy(rFile, CurDir & "\" & baseName & "." & newExtension, False)

                    'Delete old file
                    FileSystem.Kill(rFile)
                End If
            Next rFile
        Catch ex As System.Exception
            ' Any error stops the loop, but files already renamed keep their new extension.
            MsgBox("ERROR: " & ex.Message & "  All file extensions in the selected directory may not have been changed")
            Exit Function
        End Try

        MsgBox("All file extensions have been successfully renamed to" & newExtension)
    End Function

    Private Sub ButtonRenameExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRenameExt.Click
        ReplaceExt()
    End Sub

    Private Sub LicXLicenseComponent1_EvaluationLicenseUsed(ByVal sender As Object, ByVal e As licX.EvaluationLicenseUsedEventArgs) Handles LicXLicenseComponent1.EvaluationLicenseUsed
        RegStartValue = False
        KillDate()
    End Sub

    Private Sub LicXLicenseComponent1_LicenseCheckFailed(ByVal sender As Object, ByVal e As licX.LicenseCheckFailedEventArgs) Handles LicXLicenseComponent1.LicenseCheckFailed
        ' The file name is built from Appath and a fixed relative name.
        Dim LicFile As String = Appath & ".\VeldaZa.MainForm.lic"
        ' OpenOrCreate creates the file if it does not exist, and Close flushes the text to
        ' disk.
        Dim Writer As New System.IO.StreamWriter(New System.IO.FileStream(LicFile, System.IO.FileMode.OpenOrCreate))
        Writer.Write("LICENSE-KEY-PLACEHOLDER")
        Writer.Close()
        MsgBox("License Number is invalid!")
    End Sub

End Class
