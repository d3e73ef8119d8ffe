Public Class frmBitDifMap

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the text box and window layout; without InitializeComponent, txtBitDifmap stays
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

End Class
