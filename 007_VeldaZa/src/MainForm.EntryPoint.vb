Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point of the program. STAThread puts the UI thread in a single-threaded COM apartment,
    ''' which Windows Forms needs for common dialogs such as SaveFileDialog, for the clipboard and
    ''' for drag and drop; without it those calls fail at run time. Application.Run shows the new
    ''' form, pumps its messages on this thread and returns only when the form closes, which ends
    ''' the program.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        Application.Run(New MainForm)
    End Sub

    ''' <summary>
    ''' This field is Private, unlike the controls, so only this class can reach it. While it holds
    ''' Nothing, no events reach its handlers.
    ''' </summary>
    Private WithEvents myFileSystem As FileWorx.FileSystem

End Class
