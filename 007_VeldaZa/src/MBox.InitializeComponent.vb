Partial Public Class MBox
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MBox))
        Me.grbMessage = New System.Windows.Forms.GroupBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.grbStyle = New System.Windows.Forms.GroupBox
        Me.rdoAbortRetryIgnore = New System.Windows.Forms.RadioButton
        Me.rdoRetryCancel = New System.Windows.Forms.RadioButton
        Me.rdoYesNoCancel = New System.Windows.Forms.RadioButton
        Me.rdoYesNo = New System.Windows.Forms.RadioButton
        Me.rdoOkCancel = New System.Windows.Forms.RadioButton
        Me.rdoOkOnly = New System.Windows.Forms.RadioButton
        Me.grbDefault = New System.Windows.Forms.GroupBox
        Me.rdoButton3 = New System.Windows.Forms.RadioButton
        Me.rdoButton2 = New System.Windows.Forms.RadioButton
        Me.rdoButton1 = New System.Windows.Forms.RadioButton
        Me.chkTop = New System.Windows.Forms.CheckBox
        Me.chkClose = New System.Windows.Forms.CheckBox
        Me.grbMessageStyle = New System.Windows.Forms.GroupBox
        Me.rdoSelectCase = New System.Windows.Forms.RadioButton
        Me.rdoBasicMessage = New System.Windows.Forms.RadioButton
        Me.grbTitleStyle = New System.Windows.Forms.GroupBox
        Me.rdoApplicationName = New System.Windows.Forms.RadioButton
        Me.rdoCustomTitle = New System.Windows.Forms.RadioButton
        Me.grbIcon = New System.Windows.Forms.GroupBox
        Me.picQuestion = New System.Windows.Forms.PictureBox
        Me.picInformation = New System.Windows.Forms.PictureBox
        Me.picExclamation = New System.Windows.Forms.PictureBox
        Me.picError = New System.Windows.Forms.PictureBox
        Me.rdoNone = New System.Windows.Forms.RadioButton
        Me.rdoInformation = New System.Windows.Forms.RadioButton
        Me.rdoQuestion = New System.Windows.Forms.RadioButton
        Me.rdoExclamation = New System.Windows.Forms.RadioButton
        Me.rdoError = New System.Windows.Forms.RadioButton
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.tabMessageBox = New System.Windows.Forms.TabPage
        Me.btnExit = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnReset = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnPreview = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnCopy = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.chkWWtxtMessage = New System.Windows.Forms.CheckBox
        Me.grbOptions = New System.Windows.Forms.GroupBox
        Me.rdoOptionsNone = New System.Windows.Forms.RadioButton
        Me.rdoServiceNotification = New System.Windows.Forms.RadioButton
        Me.rdoRtlReading = New System.Windows.Forms.RadioButton
        Me.rdoRightAlign = New System.Windows.Forms.RadioButton
        Me.rdoDefaultDesktopOnly = New System.Windows.Forms.RadioButton
        Me.chkProperCase = New System.Windows.Forms.CheckBox
        Me.grbTitle = New System.Windows.Forms.GroupBox
        Me.tabInput = New System.Windows.Forms.TabPage
        Me.btnInputExit = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnInputReset = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnInputPreview = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.btnInputCopy = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.chkWWInputMessage = New System.Windows.Forms.CheckBox
        Me.grbDefalutValue = New System.Windows.Forms.GroupBox
        Me.txtDefaultValue = New System.Windows.Forms.TextBox
        Me.grbDeskTop = New System.Windows.Forms.GroupBox
        Me.chkPosition = New System.Windows.Forms.CheckBox
        Me.txtYAxis = New System.Windows.Forms.TextBox
        Me.txtXAxis = New System.Windows.Forms.TextBox
        Me.lblYTop = New System.Windows.Forms.Label
        Me.lblXLeft = New System.Windows.Forms.Label
        Me.grbReturnValue = New System.Windows.Forms.GroupBox
        Me.txtReturnValue = New System.Windows.Forms.TextBox
        Me.chkInputClose = New System.Windows.Forms.CheckBox
        Me.grbInputMessage = New System.Windows.Forms.GroupBox
        Me.txtInputMessage = New System.Windows.Forms.TextBox
        Me.chkInputProperCase = New System.Windows.Forms.CheckBox
        Me.grbInputTitle = New System.Windows.Forms.GroupBox
        Me.txtInputTitle = New System.Windows.Forms.TextBox
        Me.chkInputOnTop = New System.Windows.Forms.CheckBox
        Me.tabCodeView = New System.Windows.Forms.TabPage
        Me.btnCopyView = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.grbCode = New System.Windows.Forms.GroupBox
        Me.txtCode = New Compona.Windows.Forms.SyntaxBoxControl
        Me.SyntaxDocument1 = New Compona.SourceCode.SyntaxDocument(Me.components)
        Me.imgTab = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.imgStyle = New System.Windows.Forms.ImageList(Me.components)
        Me.SyntaxBoxControl1 = New Compona.Windows.Forms.SyntaxBoxControl
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.grbMessage.SuspendLayout()
        Me.grbStyle.SuspendLayout()
        Me.grbDefault.SuspendLayout()
        Me.grbMessageStyle.SuspendLayout()
        Me.grbTitleStyle.SuspendLayout()
        Me.grbIcon.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabMessageBox.SuspendLayout()
        Me.grbOptions.SuspendLayout()
        Me.grbTitle.SuspendLayout()
        Me.tabInput.SuspendLayout()
        Me.grbDefalutValue.SuspendLayout()
        Me.grbDeskTop.SuspendLayout()
        Me.grbReturnValue.SuspendLayout()
        Me.grbInputMessage.SuspendLayout()
        Me.grbInputTitle.SuspendLayout()
        Me.tabCodeView.SuspendLayout()
        Me.grbCode.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbMessage
        '
        Me.grbMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtMessage})
        Me.grbMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbMessage.Location = New System.Drawing.Point(360, 72)
        Me.grbMessage.Name = "grbMessage"
        Me.grbMessage.Size = New System.Drawing.Size(320, 232)
        Me.grbMessage.TabIndex = 7
        Me.grbMessage.TabStop = False
        Me.grbMessage.Text = "Message"
        Me.ToolTip.SetToolTip(Me.grbMessage, "enter the message to display in message box")
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(8, 24)
        Me.txtMessage.MaxLength = 1024
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMessage.Size = New System.Drawing.Size(304, 192)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Text = ""
        '
        'txtTitle
        '
        Me.txtTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(8, 24)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(304, 20)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.Text = ""
        '
        'grbStyle
        '
        Me.grbStyle.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoAbortRetryIgnore, Me.rdoRetryCancel, Me.rdoYesNoCancel, Me.rdoYesNo, Me.rdoOkCancel, Me.rdoOkOnly})
        Me.grbStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbStyle.Location = New System.Drawing.Point(8, 168)
        Me.grbStyle.Name = "grbStyle"
        Me.grbStyle.Size = New System.Drawing.Size(336, 72)
        Me.grbStyle.TabIndex = 3
        Me.grbStyle.TabStop = False
        Me.grbStyle.Text = "Button Style"
        '
        'rdoAbortRetryIgnore
        '
        Me.rdoAbortRetryIgnore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoAbortRetryIgnore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAbortRetryIgnore.Location = New System.Drawing.Point(216, 48)
        Me.rdoAbortRetryIgnore.Name = "rdoAbortRetryIgnore"
        Me.rdoAbortRetryIgnore.Size = New System.Drawing.Size(112, 16)
        Me.rdoAbortRetryIgnore.TabIndex = 5
        Me.rdoAbortRetryIgnore.Text = "Abort Retry Ignore"
        Me.ToolTip.SetToolTip(Me.rdoAbortRetryIgnore, "show Abort, Retry, Ignore buttons")
        '
        'rdoRetryCancel
        '
        Me.rdoRetryCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoRetryCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRetryCancel.Location = New System.Drawing.Point(216, 24)
        Me.rdoRetryCancel.Name = "rdoRetryCancel"
        Me.rdoRetryCancel.Size = New System.Drawing.Size(104, 16)
        Me.rdoRetryCancel.TabIndex = 4
        Me.rdoRetryCancel.Text = "Retry Cancel"
        Me.ToolTip.SetToolTip(Me.rdoRetryCancel, "show Retry, Cancel buttons")
        '
        'rdoYesNoCancel
        '
        Me.rdoYesNoCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoYesNoCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoYesNoCancel.Location = New System.Drawing.Point(112, 48)
        Me.rdoYesNoCancel.Name = "rdoYesNoCancel"
        Me.rdoYesNoCancel.Size = New System.Drawing.Size(96, 16)
        Me.rdoYesNoCancel.TabIndex = 3
        Me.rdoYesNoCancel.Text = "Yes No Cancel"
        Me.ToolTip.SetToolTip(Me.rdoYesNoCancel, "show Yes, No, Cancel buttons")
        '
        'rdoYesNo
        '
        Me.rdoYesNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoYesNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoYesNo.Location = New System.Drawing.Point(112, 24)
        Me.rdoYesNo.Name = "rdoYesNo"
        Me.rdoYesNo.Size = New System.Drawing.Size(96, 16)
        Me.rdoYesNo.TabIndex = 2
        Me.rdoYesNo.Text = "Yes No"
        Me.ToolTip.SetToolTip(Me.rdoYesNo, "show Yes, No buttons")
        '
        'rdoOkCancel
        '
        Me.rdoOkCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOkCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOkCancel.Location = New System.Drawing.Point(16, 48)
        Me.rdoOkCancel.Name = "rdoOkCancel"
        Me.rdoOkCancel.Size = New System.Drawing.Size(80, 16)
        Me.rdoOkCancel.TabIndex = 1
        Me.rdoOkCancel.Text = "Ok  Cancel"
        Me.ToolTip.SetToolTip(Me.rdoOkCancel, "show Ok, Cancel buttons")
        '
        'rdoOkOnly
        '
        Me.rdoOkOnly.Checked = True
        Me.rdoOkOnly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOkOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOkOnly.Location = New System.Drawing.Point(16, 24)
        Me.rdoOkOnly.Name = "rdoOkOnly"
        Me.rdoOkOnly.Size = New System.Drawing.Size(80, 16)
        Me.rdoOkOnly.TabIndex = 0
        Me.rdoOkOnly.TabStop = True
        Me.rdoOkOnly.Text = "Ok Only"
        Me.ToolTip.SetToolTip(Me.rdoOkOnly, "show Ok only button")
        '
        'grbDefault
        '
        Me.grbDefault.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoButton3, Me.rdoButton2, Me.rdoButton1})
        Me.grbDefault.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbDefault.Location = New System.Drawing.Point(8, 248)
        Me.grbDefault.Name = "grbDefault"
        Me.grbDefault.Size = New System.Drawing.Size(336, 48)
        Me.grbDefault.TabIndex = 4
        Me.grbDefault.TabStop = False
        Me.grbDefault.Text = "Default Button"
        '
        'rdoButton3
        '
        Me.rdoButton3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoButton3.Location = New System.Drawing.Point(216, 24)
        Me.rdoButton3.Name = "rdoButton3"
        Me.rdoButton3.Size = New System.Drawing.Size(96, 16)
        Me.rdoButton3.TabIndex = 3
        Me.rdoButton3.Text = "Button Three"
        '
        'rdoButton2
        '
        Me.rdoButton2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoButton2.Location = New System.Drawing.Point(112, 24)
        Me.rdoButton2.Name = "rdoButton2"
        Me.rdoButton2.Size = New System.Drawing.Size(80, 16)
        Me.rdoButton2.TabIndex = 2
        Me.rdoButton2.Text = "Button Two"
        '
        'rdoButton1
        '
        Me.rdoButton1.Checked = True
        Me.rdoButton1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoButton1.Location = New System.Drawing.Point(16, 24)
        Me.rdoButton1.Name = "rdoButton1"
        Me.rdoButton1.Size = New System.Drawing.Size(80, 16)
        Me.rdoButton1.TabIndex = 1
        Me.rdoButton1.TabStop = True
        Me.rdoButton1.Text = "Ok"
        '
        'chkTop
        '
        Me.chkTop.Checked = True
        Me.chkTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTop.Location = New System.Drawing.Point(368, 352)
        Me.chkTop.Name = "chkTop"
        Me.chkTop.Size = New System.Drawing.Size(80, 16)
        Me.chkTop.TabIndex = 11
        Me.chkTop.Text = "Keep on top"
        Me.ToolTip.SetToolTip(Me.chkTop, "keep on top of other windows")
        '
        'chkClose
        '
        Me.chkClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClose.Location = New System.Drawing.Point(368, 376)
        Me.chkClose.Name = "chkClose"
        Me.chkClose.Size = New System.Drawing.Size(112, 16)
        Me.chkClose.TabIndex = 12
        Me.chkClose.Text = "Close after coping"
        Me.ToolTip.SetToolTip(Me.chkClose, "close after coping code for message box")
        '
        'grbMessageStyle
        '
        Me.grbMessageStyle.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoSelectCase, Me.rdoBasicMessage})
        Me.grbMessageStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbMessageStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbMessageStyle.Location = New System.Drawing.Point(8, 8)
        Me.grbMessageStyle.Name = "grbMessageStyle"
        Me.grbMessageStyle.Size = New System.Drawing.Size(160, 72)
        Me.grbMessageStyle.TabIndex = 0
        Me.grbMessageStyle.TabStop = False
        Me.grbMessageStyle.Text = "Message Style"
        '
        'rdoSelectCase
        '
        Me.rdoSelectCase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoSelectCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSelectCase.Location = New System.Drawing.Point(16, 48)
        Me.rdoSelectCase.Name = "rdoSelectCase"
        Me.rdoSelectCase.Size = New System.Drawing.Size(128, 16)
        Me.rdoSelectCase.TabIndex = 2
        Me.rdoSelectCase.Text = "Select Case Result"
        Me.ToolTip.SetToolTip(Me.rdoSelectCase, "create a select case with result message box")
        '
        'rdoBasicMessage
        '
        Me.rdoBasicMessage.Checked = True
        Me.rdoBasicMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoBasicMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBasicMessage.Location = New System.Drawing.Point(16, 24)
        Me.rdoBasicMessage.Name = "rdoBasicMessage"
        Me.rdoBasicMessage.Size = New System.Drawing.Size(128, 16)
        Me.rdoBasicMessage.TabIndex = 1
        Me.rdoBasicMessage.TabStop = True
        Me.rdoBasicMessage.Text = "Basic Message Box"
        Me.ToolTip.SetToolTip(Me.rdoBasicMessage, "create a basic message box")
        '
        'grbTitleStyle
        '
        Me.grbTitleStyle.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoApplicationName, Me.rdoCustomTitle})
        Me.grbTitleStyle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbTitleStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTitleStyle.Location = New System.Drawing.Point(176, 8)
        Me.grbTitleStyle.Name = "grbTitleStyle"
        Me.grbTitleStyle.Size = New System.Drawing.Size(168, 72)
        Me.grbTitleStyle.TabIndex = 1
        Me.grbTitleStyle.TabStop = False
        Me.grbTitleStyle.Text = "Title Style"
        '
        'rdoApplicationName
        '
        Me.rdoApplicationName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoApplicationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoApplicationName.Location = New System.Drawing.Point(16, 48)
        Me.rdoApplicationName.Name = "rdoApplicationName"
        Me.rdoApplicationName.Size = New System.Drawing.Size(104, 16)
        Me.rdoApplicationName.TabIndex = 3
        Me.rdoApplicationName.Text = "Application Name"
        Me.ToolTip.SetToolTip(Me.rdoApplicationName, "use application name for title")
        '
        'rdoCustomTitle
        '
        Me.rdoCustomTitle.Checked = True
        Me.rdoCustomTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoCustomTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCustomTitle.Location = New System.Drawing.Point(16, 24)
        Me.rdoCustomTitle.Name = "rdoCustomTitle"
        Me.rdoCustomTitle.Size = New System.Drawing.Size(96, 16)
        Me.rdoCustomTitle.TabIndex = 2
        Me.rdoCustomTitle.TabStop = True
        Me.rdoCustomTitle.Text = "Custom Title"
        Me.ToolTip.SetToolTip(Me.rdoCustomTitle, "use a custom title for message box")
        '
        'grbIcon
        '
        Me.grbIcon.Controls.AddRange(New System.Windows.Forms.Control() {Me.picQuestion, Me.picInformation, Me.picExclamation, Me.picError, Me.rdoNone, Me.rdoInformation, Me.rdoQuestion, Me.rdoExclamation, Me.rdoError})
        Me.grbIcon.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbIcon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbIcon.Location = New System.Drawing.Point(8, 88)
        Me.grbIcon.Name = "grbIcon"
        Me.grbIcon.Size = New System.Drawing.Size(336, 72)
        Me.grbIcon.TabIndex = 2
        Me.grbIcon.TabStop = False
        Me.grbIcon.Text = "Icon Style"
        '
        'picQuestion
        '
        Me.picQuestion.Image = CType(resources.GetObject("picQuestion.Image"), System.Drawing.Bitmap)
        Me.picQuestion.Location = New System.Drawing.Point(296, 32)
        Me.picQuestion.Name = "picQuestion"
        Me.picQuestion.Size = New System.Drawing.Size(16, 16)
        Me.picQuestion.TabIndex = 9
        Me.picQuestion.TabStop = False
        Me.picQuestion.Visible = False
        '
        'picInformation
        '
        Me.picInformation.Image = CType(resources.GetObject("picInformation.Image"), System.Drawing.Bitmap)
        Me.picInformation.Location = New System.Drawing.Point(296, 32)
        Me.picInformation.Name = "picInformation"
        Me.picInformation.Size = New System.Drawing.Size(16, 16)
        Me.picInformation.TabIndex = 8
        Me.picInformation.TabStop = False
        Me.picInformation.Visible = False
        '
        'picExclamation
        '
        Me.picExclamation.Image = CType(resources.GetObject("picExclamation.Image"), System.Drawing.Bitmap)
        Me.picExclamation.Location = New System.Drawing.Point(296, 32)
        Me.picExclamation.Name = "picExclamation"
        Me.picExclamation.Size = New System.Drawing.Size(16, 16)
        Me.picExclamation.TabIndex = 7
        Me.picExclamation.TabStop = False
        Me.picExclamation.Visible = False
        '
        'picError
        '
        Me.picError.Image = CType(resources.GetObject("picError.Image"), System.Drawing.Bitmap)
        Me.picError.Location = New System.Drawing.Point(296, 32)
        Me.picError.Name = "picError"
        Me.picError.Size = New System.Drawing.Size(16, 16)
        Me.picError.TabIndex = 6
        Me.picError.TabStop = False
        '
        'rdoNone
        '
        Me.rdoNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNone.Location = New System.Drawing.Point(216, 24)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.Size = New System.Drawing.Size(48, 16)
        Me.rdoNone.TabIndex = 5
        Me.rdoNone.Text = "None"
        Me.ToolTip.SetToolTip(Me.rdoNone, "show without an icon")
        '
        'rdoInformation
        '
        Me.rdoInformation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInformation.Location = New System.Drawing.Point(112, 48)
        Me.rdoInformation.Name = "rdoInformation"
        Me.rdoInformation.Size = New System.Drawing.Size(80, 16)
        Me.rdoInformation.TabIndex = 4
        Me.rdoInformation.Text = "Information"
        Me.ToolTip.SetToolTip(Me.rdoInformation, "add information icon")
        '
        'rdoQuestion
        '
        Me.rdoQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoQuestion.Location = New System.Drawing.Point(16, 48)
        Me.rdoQuestion.Name = "rdoQuestion"
        Me.rdoQuestion.Size = New System.Drawing.Size(80, 16)
        Me.rdoQuestion.TabIndex = 3
        Me.rdoQuestion.Text = "Question"
        Me.ToolTip.SetToolTip(Me.rdoQuestion, "add question icon")
        '
        'rdoExclamation
        '
        Me.rdoExclamation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoExclamation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoExclamation.Location = New System.Drawing.Point(112, 24)
        Me.rdoExclamation.Name = "rdoExclamation"
        Me.rdoExclamation.Size = New System.Drawing.Size(80, 16)
        Me.rdoExclamation.TabIndex = 2
        Me.rdoExclamation.Text = "Exclamation"
        Me.ToolTip.SetToolTip(Me.rdoExclamation, "add exclamation icon")
        '
        'rdoError
        '
        Me.rdoError.Checked = True
        Me.rdoError.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoError.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoError.Location = New System.Drawing.Point(16, 24)
        Me.rdoError.Name = "rdoError"
        Me.rdoError.Size = New System.Drawing.Size(80, 16)
        Me.rdoError.TabIndex = 1
        Me.rdoError.TabStop = True
        Me.rdoError.Text = "Error"
        Me.ToolTip.SetToolTip(Me.rdoError, "add error icon")
        '
        'tabMain
        '
        Me.tabMain.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tabMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabMessageBox, Me.tabInput, Me.tabCodeView})
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMain.HotTrack = True
        Me.tabMain.ImageList = Me.imgTab
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(696, 438)
        Me.tabMain.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.tabMain, "copy message box code to clipboard")
        '
        'tabMessageBox
        '
        Me.tabMessageBox.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabMessageBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabMessageBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnExit, Me.btnReset, Me.btnPreview, Me.btnCopy, Me.chkWWtxtMessage, Me.grbOptions, Me.grbDefault, Me.grbIcon, Me.grbMessageStyle, Me.grbStyle, Me.grbTitleStyle, Me.chkClose, Me.grbMessage, Me.chkProperCase, Me.grbTitle, Me.chkTop})
        Me.tabMessageBox.ImageIndex = 0
        Me.tabMessageBox.Location = New System.Drawing.Point(4, 28)
        Me.tabMessageBox.Name = "tabMessageBox"
        Me.tabMessageBox.Size = New System.Drawing.Size(688, 406)
        Me.tabMessageBox.TabIndex = 0
        Me.tabMessageBox.Text = "Message Box"
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(608, 312)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnExit.Size = New System.Drawing.Size(72, 24)
        Me.btnExit.TabIndex = 20
        Me.btnExit.Text = "Exit"
        Me.btnExit.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnReset
        '
        Me.btnReset.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(528, 312)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnReset.Size = New System.Drawing.Size(72, 24)
        Me.btnReset.TabIndex = 19
        Me.btnReset.Text = "Reset"
        Me.btnReset.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnPreview
        '
        Me.btnPreview.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(368, 312)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnPreview.Size = New System.Drawing.Size(72, 24)
        Me.btnPreview.TabIndex = 18
        Me.btnPreview.Text = "Preview"
        Me.btnPreview.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnCopy
        '
        Me.btnCopy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(448, 312)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnCopy.Size = New System.Drawing.Size(72, 24)
        Me.btnCopy.TabIndex = 17
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'chkWWtxtMessage
        '
        Me.chkWWtxtMessage.Checked = True
        Me.chkWWtxtMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWWtxtMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWWtxtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWWtxtMessage.Location = New System.Drawing.Point(528, 376)
        Me.chkWWtxtMessage.Name = "chkWWtxtMessage"
        Me.chkWWtxtMessage.Size = New System.Drawing.Size(144, 16)
        Me.chkWWtxtMessage.TabIndex = 15
        Me.chkWWtxtMessage.Text = "Word Wrap Message"
        '
        'grbOptions
        '
        Me.grbOptions.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoOptionsNone, Me.rdoServiceNotification, Me.rdoRtlReading, Me.rdoRightAlign, Me.rdoDefaultDesktopOnly})
        Me.grbOptions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbOptions.Location = New System.Drawing.Point(8, 304)
        Me.grbOptions.Name = "grbOptions"
        Me.grbOptions.Size = New System.Drawing.Size(336, 96)
        Me.grbOptions.TabIndex = 5
        Me.grbOptions.TabStop = False
        Me.grbOptions.Text = "Button Options"
        '
        'rdoOptionsNone
        '
        Me.rdoOptionsNone.Checked = True
        Me.rdoOptionsNone.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoOptionsNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoOptionsNone.Location = New System.Drawing.Point(16, 24)
        Me.rdoOptionsNone.Name = "rdoOptionsNone"
        Me.rdoOptionsNone.Size = New System.Drawing.Size(112, 16)
        Me.rdoOptionsNone.TabIndex = 6
        Me.rdoOptionsNone.TabStop = True
        Me.rdoOptionsNone.Text = "None"
        Me.ToolTip.SetToolTip(Me.rdoOptionsNone, "no options")
        '
        'rdoServiceNotification
        '
        Me.rdoServiceNotification.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoServiceNotification.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoServiceNotification.Location = New System.Drawing.Point(176, 48)
        Me.rdoServiceNotification.Name = "rdoServiceNotification"
        Me.rdoServiceNotification.Size = New System.Drawing.Size(120, 16)
        Me.rdoServiceNotification.TabIndex = 5
        Me.rdoServiceNotification.Text = "Service Notification"
        Me.ToolTip.SetToolTip(Me.rdoServiceNotification, "show as a service notification")
        '
        'rdoRtlReading
        '
        Me.rdoRtlReading.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoRtlReading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRtlReading.Location = New System.Drawing.Point(16, 72)
        Me.rdoRtlReading.Name = "rdoRtlReading"
        Me.rdoRtlReading.Size = New System.Drawing.Size(136, 16)
        Me.rdoRtlReading.TabIndex = 4
        Me.rdoRtlReading.Text = "Right to Left Reading"
        Me.ToolTip.SetToolTip(Me.rdoRtlReading, "show with message reading from right to left")
        '
        'rdoRightAlign
        '
        Me.rdoRightAlign.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoRightAlign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRightAlign.Location = New System.Drawing.Point(16, 48)
        Me.rdoRightAlign.Name = "rdoRightAlign"
        Me.rdoRightAlign.Size = New System.Drawing.Size(112, 16)
        Me.rdoRightAlign.TabIndex = 3
        Me.rdoRightAlign.Text = "Right Alignment"
        Me.ToolTip.SetToolTip(Me.rdoRightAlign, "show message with right alignment")
        '
        'rdoDefaultDesktopOnly
        '
        Me.rdoDefaultDesktopOnly.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdoDefaultDesktopOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDefaultDesktopOnly.Location = New System.Drawing.Point(176, 24)
        Me.rdoDefaultDesktopOnly.Name = "rdoDefaultDesktopOnly"
        Me.rdoDefaultDesktopOnly.Size = New System.Drawing.Size(128, 16)
        Me.rdoDefaultDesktopOnly.TabIndex = 2
        Me.rdoDefaultDesktopOnly.Text = "Default Desktop Only"
        Me.ToolTip.SetToolTip(Me.rdoDefaultDesktopOnly, "show as default desktop only")
        '
        'chkProperCase
        '
        Me.chkProperCase.Checked = True
        Me.chkProperCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProperCase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkProperCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProperCase.Location = New System.Drawing.Point(528, 352)
        Me.chkProperCase.Name = "chkProperCase"
        Me.chkProperCase.Size = New System.Drawing.Size(136, 16)
        Me.chkProperCase.TabIndex = 13
        Me.chkProperCase.Text = "Proper Case Title"
        Me.ToolTip.SetToolTip(Me.chkProperCase, "proper case title when coping")
        '
        'grbTitle
        '
        Me.grbTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbTitle.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtTitle})
        Me.grbTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTitle.Location = New System.Drawing.Point(360, 8)
        Me.grbTitle.Name = "grbTitle"
        Me.grbTitle.Size = New System.Drawing.Size(320, 56)
        Me.grbTitle.TabIndex = 6
        Me.grbTitle.TabStop = False
        Me.grbTitle.Text = "Title"
        Me.ToolTip.SetToolTip(Me.grbTitle, "enter a title for message box")
        '
        'tabInput
        '
        Me.tabInput.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabInput.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnInputExit, Me.btnInputReset, Me.btnInputPreview, Me.btnInputCopy, Me.chkWWInputMessage, Me.grbDefalutValue, Me.grbDeskTop, Me.grbReturnValue, Me.chkInputClose, Me.grbInputMessage, Me.chkInputProperCase, Me.grbInputTitle, Me.chkInputOnTop})
        Me.tabInput.ImageIndex = 1
        Me.tabInput.Location = New System.Drawing.Point(4, 28)
        Me.tabInput.Name = "tabInput"
        Me.tabInput.Size = New System.Drawing.Size(688, 406)
        Me.tabInput.TabIndex = 3
        Me.tabInput.Text = "Input Box"
        '
        'btnInputExit
        '
        Me.btnInputExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInputExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputExit.Location = New System.Drawing.Point(608, 312)
        Me.btnInputExit.Name = "btnInputExit"
        Me.btnInputExit.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnInputExit.Size = New System.Drawing.Size(72, 24)
        Me.btnInputExit.TabIndex = 16
        Me.btnInputExit.Text = "Exit"
        Me.btnInputExit.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnInputReset
        '
        Me.btnInputReset.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInputReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputReset.Location = New System.Drawing.Point(528, 312)
        Me.btnInputReset.Name = "btnInputReset"
        Me.btnInputReset.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnInputReset.Size = New System.Drawing.Size(72, 24)
        Me.btnInputReset.TabIndex = 15
        Me.btnInputReset.Text = "Reset"
        Me.btnInputReset.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnInputPreview
        '
        Me.btnInputPreview.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInputPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputPreview.Location = New System.Drawing.Point(368, 312)
        Me.btnInputPreview.Name = "btnInputPreview"
        Me.btnInputPreview.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnInputPreview.Size = New System.Drawing.Size(72, 24)
        Me.btnInputPreview.TabIndex = 14
        Me.btnInputPreview.Text = "Preview"
        Me.btnInputPreview.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'btnInputCopy
        '
        Me.btnInputCopy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnInputCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInputCopy.Location = New System.Drawing.Point(448, 312)
        Me.btnInputCopy.Name = "btnInputCopy"
        Me.btnInputCopy.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnInputCopy.Size = New System.Drawing.Size(72, 24)
        Me.btnInputCopy.TabIndex = 13
        Me.btnInputCopy.Text = "Copy"
        Me.btnInputCopy.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'chkWWInputMessage
        '
        Me.chkWWInputMessage.Checked = True
        Me.chkWWInputMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWWInputMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkWWInputMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWWInputMessage.Location = New System.Drawing.Point(528, 376)
        Me.chkWWInputMessage.Name = "chkWWInputMessage"
        Me.chkWWInputMessage.Size = New System.Drawing.Size(144, 16)
        Me.chkWWInputMessage.TabIndex = 12
        Me.chkWWInputMessage.Text = "Word Wrap Message"
        '
        'grbDefalutValue
        '
        Me.grbDefalutValue.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtDefaultValue})
        Me.grbDefalutValue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbDefalutValue.Location = New System.Drawing.Point(8, 72)
        Me.grbDefalutValue.Name = "grbDefalutValue"
        Me.grbDefalutValue.Size = New System.Drawing.Size(336, 56)
        Me.grbDefalutValue.TabIndex = 1
        Me.grbDefalutValue.TabStop = False
        Me.grbDefalutValue.Text = "Default Value"
        '
        'txtDefaultValue
        '
        Me.txtDefaultValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultValue.Location = New System.Drawing.Point(8, 24)
        Me.txtDefaultValue.Name = "txtDefaultValue"
        Me.txtDefaultValue.Size = New System.Drawing.Size(320, 20)
        Me.txtDefaultValue.TabIndex = 0
        Me.txtDefaultValue.Text = ""
        '
        'grbDeskTop
        '
        Me.grbDeskTop.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkPosition, Me.txtYAxis, Me.txtXAxis, Me.lblYTop, Me.lblXLeft})
        Me.grbDeskTop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbDeskTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbDeskTop.Location = New System.Drawing.Point(8, 136)
        Me.grbDeskTop.Name = "grbDeskTop"
        Me.grbDeskTop.Size = New System.Drawing.Size(336, 80)
        Me.grbDeskTop.TabIndex = 2
        Me.grbDeskTop.TabStop = False
        Me.grbDeskTop.Text = "Display Position"
        '
        'chkPosition
        '
        Me.chkPosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPosition.Location = New System.Drawing.Point(16, 24)
        Me.chkPosition.Name = "chkPosition"
        Me.chkPosition.Size = New System.Drawing.Size(160, 16)
        Me.chkPosition.TabIndex = 0
        Me.chkPosition.Text = "Use absolute positioning"
        Me.ToolTip.SetToolTip(Me.chkPosition, "set display position for Input box")
        '
        'txtYAxis
        '
        Me.txtYAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYAxis.Location = New System.Drawing.Point(272, 48)
        Me.txtYAxis.Name = "txtYAxis"
        Me.txtYAxis.Size = New System.Drawing.Size(48, 20)
        Me.txtYAxis.TabIndex = 3
        Me.txtYAxis.Text = "300"
        '
        'txtXAxis
        '
        Me.txtXAxis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXAxis.Location = New System.Drawing.Point(272, 24)
        Me.txtXAxis.Name = "txtXAxis"
        Me.txtXAxis.Size = New System.Drawing.Size(48, 20)
        Me.txtXAxis.TabIndex = 2
        Me.txtXAxis.Text = "300"
        '
        'lblYTop
        '
        Me.lblYTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYTop.Location = New System.Drawing.Point(208, 51)
        Me.lblYTop.Name = "lblYTop"
        Me.lblYTop.Size = New System.Drawing.Size(40, 16)
        Me.lblYTop.TabIndex = 1
        Me.lblYTop.Text = "Y Top"
        Me.ToolTip.SetToolTip(Me.lblYTop, "set top position for Input box")
        '
        'lblXLeft
        '
        Me.lblXLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXLeft.Location = New System.Drawing.Point(208, 27)
        Me.lblXLeft.Name = "lblXLeft"
        Me.lblXLeft.Size = New System.Drawing.Size(40, 16)
        Me.lblXLeft.TabIndex = 0
        Me.lblXLeft.Text = "X Left"
        Me.ToolTip.SetToolTip(Me.lblXLeft, "set left position for Input box")
        '
        'grbReturnValue
        '
        Me.grbReturnValue.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtReturnValue})
        Me.grbReturnValue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbReturnValue.Location = New System.Drawing.Point(8, 8)
        Me.grbReturnValue.Name = "grbReturnValue"
        Me.grbReturnValue.Size = New System.Drawing.Size(336, 56)
        Me.grbReturnValue.TabIndex = 0
        Me.grbReturnValue.TabStop = False
        Me.grbReturnValue.Text = "Return Value"
        '
        'txtReturnValue
        '
        Me.txtReturnValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnValue.Location = New System.Drawing.Point(8, 24)
        Me.txtReturnValue.Name = "txtReturnValue"
        Me.txtReturnValue.Size = New System.Drawing.Size(320, 20)
        Me.txtReturnValue.TabIndex = 0
        Me.txtReturnValue.Text = ""
        '
        'chkInputClose
        '
        Me.chkInputClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkInputClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInputClose.Location = New System.Drawing.Point(368, 376)
        Me.chkInputClose.Name = "chkInputClose"
        Me.chkInputClose.Size = New System.Drawing.Size(112, 16)
        Me.chkInputClose.TabIndex = 9
        Me.chkInputClose.Text = "Close after coping"
        Me.ToolTip.SetToolTip(Me.chkInputClose, "close after coping code for message box")
        '
        'grbInputMessage
        '
        Me.grbInputMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbInputMessage.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtInputMessage})
        Me.grbInputMessage.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbInputMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbInputMessage.Location = New System.Drawing.Point(360, 72)
        Me.grbInputMessage.Name = "grbInputMessage"
        Me.grbInputMessage.Size = New System.Drawing.Size(320, 232)
        Me.grbInputMessage.TabIndex = 4
        Me.grbInputMessage.TabStop = False
        Me.grbInputMessage.Text = "Message"
        Me.ToolTip.SetToolTip(Me.grbInputMessage, "enter the message to display in message box")
        '
        'txtInputMessage
        '
        Me.txtInputMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputMessage.Location = New System.Drawing.Point(8, 24)
        Me.txtInputMessage.MaxLength = 1024
        Me.txtInputMessage.Multiline = True
        Me.txtInputMessage.Name = "txtInputMessage"
        Me.txtInputMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInputMessage.Size = New System.Drawing.Size(304, 192)
        Me.txtInputMessage.TabIndex = 1
        Me.txtInputMessage.Text = ""
        '
        'chkInputProperCase
        '
        Me.chkInputProperCase.Checked = True
        Me.chkInputProperCase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInputProperCase.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkInputProperCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInputProperCase.Location = New System.Drawing.Point(528, 352)
        Me.chkInputProperCase.Name = "chkInputProperCase"
        Me.chkInputProperCase.Size = New System.Drawing.Size(136, 16)
        Me.chkInputProperCase.TabIndex = 10
        Me.chkInputProperCase.Text = "Proper Case Title"
        Me.ToolTip.SetToolTip(Me.chkInputProperCase, "proper case title when coping")
        '
        'grbInputTitle
        '
        Me.grbInputTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbInputTitle.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtInputTitle})
        Me.grbInputTitle.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbInputTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbInputTitle.Location = New System.Drawing.Point(360, 8)
        Me.grbInputTitle.Name = "grbInputTitle"
        Me.grbInputTitle.Size = New System.Drawing.Size(320, 56)
        Me.grbInputTitle.TabIndex = 3
        Me.grbInputTitle.TabStop = False
        Me.grbInputTitle.Text = "Title"
        Me.ToolTip.SetToolTip(Me.grbInputTitle, "enter a title for message box")
        '
        'txtInputTitle
        '
        Me.txtInputTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputTitle.Location = New System.Drawing.Point(8, 24)
        Me.txtInputTitle.Name = "txtInputTitle"
        Me.txtInputTitle.Size = New System.Drawing.Size(304, 20)
        Me.txtInputTitle.TabIndex = 0
        Me.txtInputTitle.Text = ""
        '
        'chkInputOnTop
        '
        Me.chkInputOnTop.Checked = True
        Me.chkInputOnTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInputOnTop.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkInputOnTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInputOnTop.Location = New System.Drawing.Point(368, 352)
        Me.chkInputOnTop.Name = "chkInputOnTop"
        Me.chkInputOnTop.Size = New System.Drawing.Size(80, 16)
        Me.chkInputOnTop.TabIndex = 8
        Me.chkInputOnTop.Text = "Keep on top"
        Me.ToolTip.SetToolTip(Me.chkInputOnTop, "keep on top of other windows")
        '
        'tabCodeView
        '
        Me.tabCodeView.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tabCodeView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabCodeView.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnCopyView, Me.grbCode})
        Me.tabCodeView.ImageIndex = 2
        Me.tabCodeView.Location = New System.Drawing.Point(4, 28)
        Me.tabCodeView.Name = "tabCodeView"
        Me.tabCodeView.Size = New System.Drawing.Size(688, 406)
        Me.tabCodeView.TabIndex = 2
        Me.tabCodeView.Text = "Code View"
        '
        'btnCopyView
        '
        Me.btnCopyView.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopyView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyView.Location = New System.Drawing.Point(8, 376)
        Me.btnCopyView.Name = "btnCopyView"
        Me.btnCopyView.Shape = NineRays.Windows.Forms.Magnetic.ShapeKinds.RoundedRectangle
        Me.btnCopyView.Size = New System.Drawing.Size(80, 24)
        Me.btnCopyView.TabIndex = 8
        Me.btnCopyView.Text = "Copy"
        Me.btnCopyView.Text3D = New NineRays.Windows.Forms.Magnetic.Text3D(True, True, System.Drawing.Color.DarkGray, System.Drawing.Color.White)
        '
        'grbCode
        '
        Me.grbCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbCode.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtCode})
        Me.grbCode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grbCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbCode.Location = New System.Drawing.Point(4, 4)
        Me.grbCode.Name = "grbCode"
        Me.grbCode.Size = New System.Drawing.Size(674, 364)
        Me.grbCode.TabIndex = 0
        Me.grbCode.TabStop = False
        Me.grbCode.Text = "Message Box Code"
        '
        'txtCode
        '
        Me.txtCode.ActiveView = Compona.Windows.Forms.SyntaxBox.ActiveView.BottomRight
        Me.txtCode.AllowBreakPoints = False
        Me.txtCode.AutoListAutoSelect = True
        Me.txtCode.AutoListPosition = Nothing
        Me.txtCode.AutoListSelectedText = "a123"
        Me.txtCode.AutoListVisible = False
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.BracketBorderColor = System.Drawing.Color.Red
        Me.txtCode.BracketMatching = False
        Me.txtCode.ContextMenu = Me.ContextMenu1
        Me.txtCode.CopyAsRTF = False
        Me.txtCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCode.Document = Me.SyntaxDocument1
        Me.txtCode.FontName = "Courier new"
        Me.txtCode.GutterMarginColor = System.Drawing.Color.LightSteelBlue
        Me.txtCode.GutterMarginWidth = 22
        Me.txtCode.HighLightActiveLine = True
        Me.txtCode.HighLightedLineColor = System.Drawing.Color.PaleGoldenrod
        Me.txtCode.Indent = Compona.Windows.Forms.SyntaxBox.IndentStyle.None
        Me.txtCode.InfoTipCount = 1
        Me.txtCode.InfoTipImage = Nothing
        Me.txtCode.InfoTipPosition = Nothing
        Me.txtCode.InfoTipSelectedIndex = 1
        Me.txtCode.InfoTipText = ""
        Me.txtCode.InfoTipVisible = False
        Me.txtCode.Location = New System.Drawing.Point(3, 18)
        Me.txtCode.LockCursorUpdate = False
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ScopeIndicatorColor = System.Drawing.Color.DarkBlue
        Me.txtCode.ShowTabGuides = True
        Me.txtCode.Size = New System.Drawing.Size(668, 343)
        Me.txtCode.SmoothScroll = True
        Me.txtCode.SmoothScrollSpeed = 100
        Me.txtCode.SplitviewH = -4
        Me.txtCode.SplitviewV = -4
        Me.txtCode.TabGuideColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.txtCode.TabIndex = 1
        Me.txtCode.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'SyntaxDocument1
        '
        Me.SyntaxDocument1.Lines = New String() {""}
        Me.SyntaxDocument1.MaxUndoBufferSize = 1000
        Me.SyntaxDocument1.Modified = False
        Me.SyntaxDocument1.UndoStep = 0
        '
        'imgTab
        '
        Me.imgTab.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgTab.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgTab.TransparentColor = System.Drawing.Color.LightSteelBlue
        '
        'imgStyle
        '
        Me.imgStyle.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgStyle.ImageSize = New System.Drawing.Size(32, 32)
        Me.imgStyle.TransparentColor = System.Drawing.Color.Transparent
        '
        'SyntaxBoxControl1
        '
        Me.SyntaxBoxControl1.ActiveView = Compona.Windows.Forms.SyntaxBox.ActiveView.BottomRight
        Me.SyntaxBoxControl1.AutoListAutoSelect = True
        Me.SyntaxBoxControl1.AutoListPosition = Nothing
        Me.SyntaxBoxControl1.AutoListSelectedText = "a123"
        Me.SyntaxBoxControl1.AutoListVisible = False
        Me.SyntaxBoxControl1.BackColor = System.Drawing.Color.White
        Me.SyntaxBoxControl1.CopyAsRTF = False
        Me.SyntaxBoxControl1.FontName = "Courier new"
        Me.SyntaxBoxControl1.InfoTipCount = 1
        Me.SyntaxBoxControl1.InfoTipImage = Nothing
        Me.SyntaxBoxControl1.InfoTipPosition = Nothing
        Me.SyntaxBoxControl1.InfoTipSelectedIndex = 1
        Me.SyntaxBoxControl1.InfoTipText = ""
        Me.SyntaxBoxControl1.InfoTipVisible = False
        Me.SyntaxBoxControl1.Location = New System.Drawing.Point(8, 24)
        Me.SyntaxBoxControl1.LockCursorUpdate = False
        Me.SyntaxBoxControl1.Name = "SyntaxBoxControl1"
        Me.SyntaxBoxControl1.Size = New System.Drawing.Size(664, 128)
        Me.SyntaxBoxControl1.SmoothScroll = False
        Me.SyntaxBoxControl1.SplitviewH = -4
        Me.SyntaxBoxControl1.SplitviewV = -4
        Me.SyntaxBoxControl1.TabGuideColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.SyntaxBoxControl1.TabIndex = 0
        Me.SyntaxBoxControl1.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem8, Me.MenuItem7, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "Copy"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 3
        Me.MenuItem2.Text = "Cut"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "Paste"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 7
        Me.MenuItem4.Text = "Select All"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Undo"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Text = "Delete"
        '
        'MBox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(696, 438)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabMain})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MBox"
        Me.Text = "Message Box Builder"
        Me.grbMessage.ResumeLayout(False)
        Me.grbStyle.ResumeLayout(False)
        Me.grbDefault.ResumeLayout(False)
        Me.grbMessageStyle.ResumeLayout(False)
        Me.grbTitleStyle.ResumeLayout(False)
        Me.grbIcon.ResumeLayout(False)
        Me.tabMain.ResumeLayout(False)
        Me.tabMessageBox.ResumeLayout(False)
        Me.grbOptions.ResumeLayout(False)
        Me.grbTitle.ResumeLayout(False)
        Me.tabInput.ResumeLayout(False)
        Me.grbDefalutValue.ResumeLayout(False)
        Me.grbDeskTop.ResumeLayout(False)
        Me.grbReturnValue.ResumeLayout(False)
        Me.grbInputMessage.ResumeLayout(False)
        Me.grbInputTitle.ResumeLayout(False)
        Me.tabCodeView.ResumeLayout(False)
        Me.grbCode.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
