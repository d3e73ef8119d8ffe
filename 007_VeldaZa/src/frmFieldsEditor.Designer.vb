Partial Class frmFieldsEditor
    Inherits VeldaZa.frmEditor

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
    Friend WithEvents RbYesProperty As System.Windows.Forms.RadioButton
    Friend WithEvents RbNoProperty As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RbNoProperty = New System.Windows.Forms.RadioButton()
        Me.RbYesProperty = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Visible = True
        '
        'btnApply
        '
        Me.btnApply.Visible = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RbNoProperty, Me.RbYesProperty})
        Me.GroupBox1.Location = New System.Drawing.Point(216, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 72)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Create Property?"
        '
        'RbNoProperty
        '
        Me.RbNoProperty.Location = New System.Drawing.Point(8, 40)
        Me.RbNoProperty.Name = "RbNoProperty"
        Me.RbNoProperty.TabIndex = 1
        Me.RbNoProperty.Text = "No"
        '
        'RbYesProperty
        '
        Me.RbYesProperty.Checked = True
        Me.RbYesProperty.Location = New System.Drawing.Point(8, 16)
        Me.RbYesProperty.Name = "RbYesProperty"
        Me.RbYesProperty.Size = New System.Drawing.Size(128, 24)
        Me.RbYesProperty.TabIndex = 0
        Me.RbYesProperty.TabStop = True
        Me.RbYesProperty.Text = "Yes"
        '
        'frmFieldsEditor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(410, 178)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnOk, Me.btnApply, Me.GroupBox1})
        Me.Name = "frmFieldsEditor"
        Me.Text = "Fields Editor"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
