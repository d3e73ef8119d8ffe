Partial Class RegWiz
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
  Friend WithEvents TextBoxReg As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Shape3DButton1 As NineRays.Windows.Forms.Magnetic.Shape3DButton
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegWiz))
		Me.TextBoxReg = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Shape3DButton1 = New NineRays.Windows.Forms.Magnetic.Shape3DButton
		Me.SuspendLayout()
		'
		'TextBoxReg
		'
		Me.TextBoxReg.Location = New System.Drawing.Point(24, 56)
		Me.TextBoxReg.Name = "TextBoxReg"
		Me.TextBoxReg.Size = New System.Drawing.Size(376, 20)
		Me.TextBoxReg.TabIndex = 0
		Me.TextBoxReg.Text = ""
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(376, 20)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Enter a Valid VeldaZa License Number"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Shape3DButton1
		'
		Me.Shape3DButton1.Location = New System.Drawing.Point(152, 88)
		Me.Shape3DButton1.Name = "Shape3DButton1"
		Me.Shape3DButton1.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.FlatPush
		Me.Shape3DButton1.Size = New System.Drawing.Size(112, 24)
		Me.Shape3DButton1.TabIndex = 2
		Me.Shape3DButton1.Text = "Register"
		Me.Shape3DButton1.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
		'
		'RegWiz
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ClientSize = New System.Drawing.Size(420, 122)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Shape3DButton1, Me.Label1, Me.TextBoxReg})
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "RegWiz"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "VeldaZa Registration Wizard"
		Me.ResumeLayout(False)

	End Sub

End Class
