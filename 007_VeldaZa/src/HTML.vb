Partial Public Class HTML

    ''' <summary>
    ''' Builds the editor and source tabs and all menus; those controls are unset until this runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
