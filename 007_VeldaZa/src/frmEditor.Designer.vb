Partial Class frmEditor
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblTypes As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbTypes As System.Windows.Forms.ComboBox
    Protected WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblModifiers As System.Windows.Forms.Label
    Protected WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents cbModifiers As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEditor))
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.cbTypes = New System.Windows.Forms.ComboBox()
        Me.lblTypes = New System.Windows.Forms.Label()
        Me.lblModifiers = New System.Windows.Forms.Label()
        Me.cbModifiers = New System.Windows.Forms.ComboBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(24, 88)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(112, 16)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "&Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(24, 104)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(144, 20)
        Me.txtName.TabIndex = 3
        Me.txtName.Text = ""
        '
        'cbTypes
        '
        Me.cbTypes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTypes.Location = New System.Drawing.Point(216, 104)
        Me.cbTypes.Name = "cbTypes"
        Me.cbTypes.Size = New System.Drawing.Size(144, 21)
        Me.cbTypes.TabIndex = 5
        '
        'lblTypes
        '
        Me.lblTypes.Location = New System.Drawing.Point(216, 88)
        Me.lblTypes.Name = "lblTypes"
        Me.lblTypes.Size = New System.Drawing.Size(128, 16)
        Me.lblTypes.TabIndex = 4
        Me.lblTypes.Text = "&Type"
        '
        'lblModifiers
        '
        Me.lblModifiers.Location = New System.Drawing.Point(24, 16)
        Me.lblModifiers.Name = "lblModifiers"
        Me.lblModifiers.Size = New System.Drawing.Size(128, 16)
        Me.lblModifiers.TabIndex = 0
        Me.lblModifiers.Text = "&Modifiers"
        '
        'cbModifiers
        '
        Me.cbModifiers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModifiers.Location = New System.Drawing.Point(24, 32)
        Me.cbModifiers.Name = "cbModifiers"
        Me.cbModifiers.Size = New System.Drawing.Size(144, 21)
        Me.cbModifiers.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.Color.Lavender
        Me.btnOk.Location = New System.Drawing.Point(160, 144)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(56, 24)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Lavender
        Me.btnCancel.Location = New System.Drawing.Point(232, 144)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Lavender
        Me.btnApply.Location = New System.Drawing.Point(80, 144)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(64, 24)
        Me.btnApply.TabIndex = 6
        Me.btnApply.Text = "&Apply "
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "As"
        '
        'frmEditor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(410, 178)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.btnApply, Me.btnCancel, Me.btnOk, Me.cbModifiers, Me.lblModifiers, Me.lblTypes, Me.cbTypes, Me.txtName, Me.lblName})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editor "
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
