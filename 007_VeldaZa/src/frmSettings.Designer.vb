Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents mnuMBytes As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuKBytes As System.Windows.Forms.MenuItem
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents mnuBytes As System.Windows.Forms.MenuItem
    Friend WithEvents chkDispBitMap As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopOnDiff As System.Windows.Forms.CheckBox
    Friend WithEvents mnuBufferMulti As System.Windows.Forms.ContextMenu
    Friend WithEvents numBufferSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lnkBufferMulti As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSettings))
        Me.butOK = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.numBufferSize = New System.Windows.Forms.NumericUpDown
        Me.chkDispBitMap = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkStopOnDiff = New System.Windows.Forms.CheckBox
        Me.lnkBufferMulti = New System.Windows.Forms.LinkLabel
        Me.mnuBufferMulti = New System.Windows.Forms.ContextMenu
        Me.mnuBytes = New System.Windows.Forms.MenuItem
        Me.mnuKBytes = New System.Windows.Forms.MenuItem
        Me.mnuMBytes = New System.Windows.Forms.MenuItem
        CType(Me.numBufferSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butOK
        '
        Me.butOK.BackColor = System.Drawing.Color.Lavender
        Me.butOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOK.Location = New System.Drawing.Point(72, 128)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(76, 24)
        Me.butOK.TabIndex = 0
        Me.butOK.Text = "OK"
        '
        'butCancel
        '
        Me.butCancel.BackColor = System.Drawing.Color.Lavender
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(152, 128)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(76, 24)
        Me.butCancel.TabIndex = 1
        Me.butCancel.Text = "Cancel"
        '
        'numBufferSize
        '
        Me.numBufferSize.Location = New System.Drawing.Point(112, 40)
        Me.numBufferSize.Name = "numBufferSize"
        Me.numBufferSize.Size = New System.Drawing.Size(116, 20)
        Me.numBufferSize.TabIndex = 11
        '
        'chkDispBitMap
        '
        Me.chkDispBitMap.Location = New System.Drawing.Point(8, 100)
        Me.chkDispBitMap.Name = "chkDispBitMap"
        Me.chkDispBitMap.Size = New System.Drawing.Size(292, 16)
        Me.chkDispBitMap.TabIndex = 9
        Me.chkDispBitMap.Text = "Disable bit difference mapping"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Buffer size"
        '
        'chkStopOnDiff
        '
        Me.chkStopOnDiff.Location = New System.Drawing.Point(8, 72)
        Me.chkStopOnDiff.Name = "chkStopOnDiff"
        Me.chkStopOnDiff.Size = New System.Drawing.Size(292, 16)
        Me.chkStopOnDiff.TabIndex = 8
        Me.chkStopOnDiff.Text = "Stop when a difference is detected"
        '
        'lnkBufferMulti
        '
        Me.lnkBufferMulti.Location = New System.Drawing.Point(228, 44)
        Me.lnkBufferMulti.Name = "lnkBufferMulti"
        Me.lnkBufferMulti.Size = New System.Drawing.Size(72, 16)
        Me.lnkBufferMulti.TabIndex = 12
        Me.lnkBufferMulti.TabStop = True
        Me.lnkBufferMulti.Text = "M/Bytes"
        '
        'mnuBufferMulti
        '
        Me.mnuBufferMulti.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBytes, Me.mnuKBytes, Me.mnuMBytes})
        '
        'mnuBytes
        '
        Me.mnuBytes.Index = 0
        Me.mnuBytes.Text = "Bytes"
        '
        'mnuKBytes
        '
        Me.mnuKBytes.Index = 1
        Me.mnuKBytes.Text = "K/Bytes"
        '
        'mnuMBytes
        '
        Me.mnuMBytes.Index = 2
        Me.mnuMBytes.Text = "M/Bytes"
        '
        'frmSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(306, 160)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lnkBufferMulti, Me.numBufferSize, Me.chkDispBitMap, Me.Label1, Me.chkStopOnDiff, Me.butCancel, Me.butOK})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.Text = "Compare File - Settings"
        CType(Me.numBufferSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
