Partial Class ClassGen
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
    Friend WithEvents lblClassName As System.Windows.Forms.Label
    Friend WithEvents gbDataMembers As System.Windows.Forms.GroupBox
    Friend WithEvents lblProperties As System.Windows.Forms.Label
    Friend WithEvents lblFields As System.Windows.Forms.Label
    Friend WithEvents lbProperties As System.Windows.Forms.ListBox
    Friend WithEvents lbFields As System.Windows.Forms.ListBox
    Friend WithEvents btnEditField As System.Windows.Forms.Button
    Friend WithEvents txtClassName As System.Windows.Forms.TextBox
    Friend WithEvents btnNewField As System.Windows.Forms.Button
    Friend WithEvents cbModifiers As System.Windows.Forms.ComboBox
    Friend WithEvents lblModifiers As System.Windows.Forms.Label
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents SaveClass As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSaveFile As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ClassGen))
        Me.txtClassName = New System.Windows.Forms.TextBox
        Me.lblClassName = New System.Windows.Forms.Label
        Me.gbDataMembers = New System.Windows.Forms.GroupBox
        Me.btnEditField = New System.Windows.Forms.Button
        Me.btnNewField = New System.Windows.Forms.Button
        Me.lblProperties = New System.Windows.Forms.Label
        Me.lblFields = New System.Windows.Forms.Label
        Me.lbProperties = New System.Windows.Forms.ListBox
        Me.lbFields = New System.Windows.Forms.ListBox
        Me.cbModifiers = New System.Windows.Forms.ComboBox
        Me.lblModifiers = New System.Windows.Forms.Label
        Me.btnSaveFile = New System.Windows.Forms.Button
        Me.SaveClass = New System.Windows.Forms.SaveFileDialog
        Me.btnQuit = New System.Windows.Forms.Button
        Me.gbDataMembers.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtClassName
        '
        Me.txtClassName.Location = New System.Drawing.Point(24, 88)
        Me.txtClassName.Name = "txtClassName"
        Me.txtClassName.Size = New System.Drawing.Size(216, 20)
        Me.txtClassName.TabIndex = 3
        Me.txtClassName.Text = ""
        '
        'lblClassName
        '
        Me.lblClassName.Location = New System.Drawing.Point(28, 72)
        Me.lblClassName.Name = "lblClassName"
        Me.lblClassName.Size = New System.Drawing.Size(140, 16)
        Me.lblClassName.TabIndex = 2
        Me.lblClassName.Text = "&Class Name"
        '
        'gbDataMembers
        '
        Me.gbDataMembers.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.gbDataMembers.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnEditField, Me.btnNewField, Me.lblProperties, Me.lblFields, Me.lbProperties, Me.lbFields})
        Me.gbDataMembers.Location = New System.Drawing.Point(16, 136)
        Me.gbDataMembers.Name = "gbDataMembers"
        Me.gbDataMembers.Size = New System.Drawing.Size(480, 256)
        Me.gbDataMembers.TabIndex = 4
        Me.gbDataMembers.TabStop = False
        Me.gbDataMembers.Text = "Data Members"
        '
        'btnEditField
        '
        Me.btnEditField.BackColor = System.Drawing.Color.Lavender
        Me.btnEditField.Location = New System.Drawing.Point(116, 112)
        Me.btnEditField.Name = "btnEditField"
        Me.btnEditField.Size = New System.Drawing.Size(88, 20)
        Me.btnEditField.TabIndex = 3
        Me.btnEditField.Text = "&Edit Selected"
        '
        'btnNewField
        '
        Me.btnNewField.BackColor = System.Drawing.Color.Lavender
        Me.btnNewField.Location = New System.Drawing.Point(16, 112)
        Me.btnNewField.Name = "btnNewField"
        Me.btnNewField.Size = New System.Drawing.Size(88, 20)
        Me.btnNewField.TabIndex = 2
        Me.btnNewField.Text = "&New"
        '
        'lblProperties
        '
        Me.lblProperties.Location = New System.Drawing.Point(16, 152)
        Me.lblProperties.Name = "lblProperties"
        Me.lblProperties.Size = New System.Drawing.Size(144, 16)
        Me.lblProperties.TabIndex = 5
        Me.lblProperties.Text = "&Properties"
        '
        'lblFields
        '
        Me.lblFields.Location = New System.Drawing.Point(16, 28)
        Me.lblFields.Name = "lblFields"
        Me.lblFields.Size = New System.Drawing.Size(144, 16)
        Me.lblFields.TabIndex = 0
        Me.lblFields.Text = "&Fields"
        '
        'lbProperties
        '
        Me.lbProperties.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.lbProperties.Location = New System.Drawing.Point(16, 168)
        Me.lbProperties.Name = "lbProperties"
        Me.lbProperties.Size = New System.Drawing.Size(444, 69)
        Me.lbProperties.TabIndex = 6
        Me.lbProperties.TabStop = False
        '
        'lbFields
        '
        Me.lbFields.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right)
        Me.lbFields.Location = New System.Drawing.Point(16, 44)
        Me.lbFields.Name = "lbFields"
        Me.lbFields.Size = New System.Drawing.Size(444, 56)
        Me.lbFields.TabIndex = 1
        '
        'cbModifiers
        '
        Me.cbModifiers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbModifiers.Location = New System.Drawing.Point(24, 28)
        Me.cbModifiers.Name = "cbModifiers"
        Me.cbModifiers.Size = New System.Drawing.Size(216, 21)
        Me.cbModifiers.TabIndex = 1
        '
        'lblModifiers
        '
        Me.lblModifiers.Location = New System.Drawing.Point(28, 12)
        Me.lblModifiers.Name = "lblModifiers"
        Me.lblModifiers.Size = New System.Drawing.Size(124, 16)
        Me.lblModifiers.TabIndex = 0
        Me.lblModifiers.Text = "&Modifiers"
        '
        'btnSaveFile
        '
        Me.btnSaveFile.BackColor = System.Drawing.Color.Lavender
        Me.btnSaveFile.Location = New System.Drawing.Point(32, 400)
        Me.btnSaveFile.Name = "btnSaveFile"
        Me.btnSaveFile.Size = New System.Drawing.Size(80, 20)
        Me.btnSaveFile.TabIndex = 5
        Me.btnSaveFile.Text = "&Save Class"
        '
        'SaveClass
        '
        Me.SaveClass.FileName = "MyClass"
        Me.SaveClass.Filter = """VB .Net""|*.vb"
        Me.SaveClass.Title = "Save the class"
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.Color.Lavender
        Me.btnQuit.Location = New System.Drawing.Point(32, 436)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(80, 20)
        Me.btnQuit.TabIndex = 6
        Me.btnQuit.Text = "&Quit"
        '
        'ClassGen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(508, 470)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnQuit, Me.btnSaveFile, Me.cbModifiers, Me.lblModifiers, Me.gbDataMembers, Me.lblClassName, Me.txtClassName})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ClassGen"
        Me.Text = "VB.Net Class Generator"
        Me.gbDataMembers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
