Public Class frmSettings

    ''' <summary>
    ''' Each member's value is the number of bytes in one unit of that size: 1, 1024 and 1024000.
    ''' </summary>
    Public Enum bufferMulti
        bufferMultiBytes = 1
        bufferMultiKBytes = 1024
        bufferMultiMBytes = 1024000
    End Enum

    ''' <summary>
    ''' Holds the chosen unit and is set only by the three menu handlers. As an enum field it holds
    ''' 0, which matches no member, until one of them runs.
    ''' </summary>
    Public pBumBufferMulti As bufferMulti

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub lnkBufferMulti_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBufferMulti.LinkClicked
        ' Opens the unit menu at the link's top-left corner. Choosing an item runs one of the
        ' handlers below.
        mnuBufferMulti.Show(lnkBufferMulti, New Point(0, 0))
    End Sub

    Private Sub mnuBytes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBytes.Click
        ' Each menu handler sets the stored unit and the link caption together, so the two always
        ' show the same unit.
        pBumBufferMulti = bufferMulti.bufferMultiBytes
        lnkBufferMulti.Text = "Bytes"
    End Sub

    Private Sub mnuKBytes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKBytes.Click
        pBumBufferMulti = bufferMulti.bufferMultiKBytes
        lnkBufferMulti.Text = "K/Bytes"
    End Sub

    Private Sub mnuMBytes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMBytes.Click
        pBumBufferMulti = bufferMulti.bufferMultiMBytes
        lnkBufferMulti.Text = "M/Bytes"
    End Sub


    Private Sub chkDispBitMap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDispBitMap.CheckedChanged
        ' The box is labelled as disabling mapping, so checking it forces stop-on-difference on
        ' and locks it.
        If chkDispBitMap.Checked Then
            chkStopOnDiff.Checked = True
            chkStopOnDiff.Enabled = False
        Else
            ' Unchecking only unlocks the stop box. It stays checked until the user clears it.
            chkStopOnDiff.Enabled = True
        End If
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
