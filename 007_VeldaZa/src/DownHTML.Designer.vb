Partial Class DownHTML
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region " Controls etc. "
    Friend WithEvents MagneticGroupBox1 As NineRays.Windows.Forms.Magnetic.MagneticGroupBox

    Friend WithEvents txtProxyPort As System.Windows.Forms.TextBox
    Friend WithEvents ButtonTransfer As System.Windows.Forms.Button
    Friend WithEvents ButtonSaveHTML As System.Windows.Forms.Button
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents lblProxyPort As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents SyntaxDocument1 As Compona.SourceCode.SyntaxDocument
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents lblDomain As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents AutoComplete1 As Syncfusion.Windows.Forms.Tools.AutoComplete
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtProxyAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtHTML As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkUseProxy As System.Windows.Forms.CheckBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents lblProxy As System.Windows.Forms.Label
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DownHTML))
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.btnGo = New System.Windows.Forms.Button
        Me.lblProxy = New System.Windows.Forms.Label
        Me.chkUseProxy = New System.Windows.Forms.CheckBox
        Me.txtProxyAddress = New System.Windows.Forms.TextBox
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblUserName = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblDomain = New System.Windows.Forms.Label
        Me.txtDomain = New System.Windows.Forms.TextBox
        Me.lblProxyPort = New System.Windows.Forms.Label
        Me.txtProxyPort = New System.Windows.Forms.TextBox
        Me.MagneticGroupBox1 = New NineRays.Windows.Forms.Magnetic.MagneticGroupBox
        Me.AutoComplete1 = New Syncfusion.Windows.Forms.Tools.AutoComplete
        Me.ButtonTransfer = New System.Windows.Forms.Button
        Me.ButtonSaveHTML = New System.Windows.Forms.Button
        Me.txtHTML = New Compona.Windows.Forms.SyntaxBoxControl
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.SyntaxDocument1 = New Compona.SourceCode.SyntaxDocument(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.MagneticGroupBox1.SuspendLayout()
        CType(Me.AutoComplete1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtAddress
        '
        Me.txtAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.AutoComplete1.SetAutoComplete(Me.txtAddress, CType(3, Syncfusion.Windows.Forms.Tools.AutoCompleteModes))
        Me.txtAddress.AutoSize = False
        Me.txtAddress.Location = New System.Drawing.Point(8, 60)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(384, 20)
        Me.txtAddress.TabIndex = 0
        Me.txtAddress.Text = "http://"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(12, 44)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(49, 13)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.Text = "Address:"
        '
        'btnGo
        '
        Me.btnGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGo.BackColor = System.Drawing.Color.Lavender
        Me.btnGo.Location = New System.Drawing.Point(408, 60)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(84, 20)
        Me.btnGo.TabIndex = 2
        Me.btnGo.Text = "Get HTML"
        '
        'lblProxy
        '
        Me.lblProxy.AutoSize = True
        Me.lblProxy.Location = New System.Drawing.Point(20, 56)
        Me.lblProxy.Name = "lblProxy"
        Me.lblProxy.Size = New System.Drawing.Size(80, 13)
        Me.lblProxy.TabIndex = 4
        Me.lblProxy.Text = "Proxy address:"
        Me.lblProxy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkUseProxy
        '
        Me.chkUseProxy.Location = New System.Drawing.Point(20, 28)
        Me.chkUseProxy.Name = "chkUseProxy"
        Me.chkUseProxy.Size = New System.Drawing.Size(80, 16)
        Me.chkUseProxy.TabIndex = 5
        Me.chkUseProxy.Text = "Use proxy"
        '
        'txtProxyAddress
        '
        Me.AutoComplete1.SetAutoComplete(Me.txtProxyAddress, CType(2, Syncfusion.Windows.Forms.Tools.AutoCompleteModes))
        Me.txtProxyAddress.Location = New System.Drawing.Point(20, 72)
        Me.txtProxyAddress.Name = "txtProxyAddress"
        Me.txtProxyAddress.Size = New System.Drawing.Size(272, 20)
        Me.txtProxyAddress.TabIndex = 6
        Me.txtProxyAddress.Text = ""
        '
        'txtUserName
        '
        Me.txtUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.AutoComplete1.SetAutoComplete(Me.txtUserName, CType(2, Syncfusion.Windows.Forms.Tools.AutoCompleteModes))
        Me.txtUserName.Location = New System.Drawing.Point(308, 72)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(308, 20)
        Me.txtUserName.TabIndex = 7
        Me.txtUserName.Text = ""
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(308, 116)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.Size = New System.Drawing.Size(308, 20)
        Me.txtPassword.TabIndex = 8
        Me.txtPassword.Text = ""
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(308, 56)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(60, 13)
        Me.lblUserName.TabIndex = 9
        Me.lblUserName.Text = "Username:"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(312, 100)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(57, 13)
        Me.lblPassword.TabIndex = 10
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDomain
        '
        Me.lblDomain.AutoSize = True
        Me.lblDomain.Location = New System.Drawing.Point(20, 100)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(46, 13)
        Me.lblDomain.TabIndex = 11
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDomain
        '
        Me.AutoComplete1.SetAutoComplete(Me.txtDomain, CType(2, Syncfusion.Windows.Forms.Tools.AutoCompleteModes))
        Me.txtDomain.Location = New System.Drawing.Point(20, 116)
        Me.txtDomain.Name = "txtDomain"
        Me.txtDomain.Size = New System.Drawing.Size(272, 20)
        Me.txtDomain.TabIndex = 12
        Me.txtDomain.Text = ""
        '
        'lblProxyPort
        '
        Me.lblProxyPort.AutoSize = True
        Me.lblProxyPort.Location = New System.Drawing.Point(184, 32)
        Me.lblProxyPort.Name = "lblProxyPort"
        Me.lblProxyPort.Size = New System.Drawing.Size(28, 13)
        Me.lblProxyPort.TabIndex = 14
        Me.lblProxyPort.Text = "Port:"
        '
        'txtProxyPort
        '
        Me.txtProxyPort.Location = New System.Drawing.Point(216, 28)
        Me.txtProxyPort.Name = "txtProxyPort"
        Me.txtProxyPort.Size = New System.Drawing.Size(76, 20)
        Me.txtProxyPort.TabIndex = 15
        Me.txtProxyPort.Text = ""
        '
        'MagneticGroupBox1
        '
        Me.MagneticGroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Right Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.MagneticGroupBox1.BevelStyle = CType(1, NineRays.Windows.Forms.Magnetic.BevelStyles)
        Me.MagneticGroupBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MagneticGroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblProxyPort, Me.txtUserName, Me.txtDomain, Me.txtPassword, Me.txtProxyPort, Me.lblProxy, Me.lblUserName, Me.lblPassword, Me.chkUseProxy, Me.txtProxyAddress, Me.lblDomain})
        Me.MagneticGroupBox1.ExpandSize = New System.Drawing.Size(636, 144)
        Me.MagneticGroupBox1.IsCollapsed = True
        Me.MagneticGroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.MagneticGroupBox1.Name = "MagneticGroupBox1"
        Me.MagneticGroupBox1.Size = New System.Drawing.Size(636, 17)
        Me.MagneticGroupBox1.TabIndex = 16
        Me.MagneticGroupBox1.TabStop = True
        Me.MagneticGroupBox1.Text = "Proxy Settings"
        '
        'AutoComplete1
        '
        Me.AutoComplete1.AccessibleDescription = Nothing
        Me.AutoComplete1.AccessibleName = Nothing
        Me.AutoComplete1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoComplete1.AdjustHeightToItemCount = True
        Me.AutoComplete1.AutoAddItem = True
        Me.AutoComplete1.AutoSerialize = True
        Me.AutoComplete1.CategoryName = ""
        Me.AutoComplete1.ParentForm = Me
        Me.AutoComplete1.PreferredHeight = 200
        '
        'ButtonTransfer
        '
        Me.ButtonTransfer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonTransfer.BackColor = System.Drawing.Color.Lavender
        Me.ButtonTransfer.Location = New System.Drawing.Point(248, 32)
        Me.ButtonTransfer.Name = "ButtonTransfer"
        Me.ButtonTransfer.Size = New System.Drawing.Size(112, 20)
        Me.ButtonTransfer.TabIndex = 17
        Me.ButtonTransfer.Text = "Open in Editor"
        Me.ButtonTransfer.Visible = False
        '
        'ButtonSaveHTML
        '
        Me.ButtonSaveHTML.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveHTML.BackColor = System.Drawing.Color.Lavender
        Me.ButtonSaveHTML.Image = CType(resources.GetObject("ButtonSaveHTML.Image"), System.Drawing.Bitmap)
        Me.ButtonSaveHTML.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSaveHTML.Location = New System.Drawing.Point(608, 48)
        Me.ButtonSaveHTML.Name = "ButtonSaveHTML"
        Me.ButtonSaveHTML.Size = New System.Drawing.Size(36, 32)
        Me.ButtonSaveHTML.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.ButtonSaveHTML, "Saves Imported HTML")
        '
        'txtHTML
        '
        Me.txtHTML.ActiveView = Compona.Windows.Forms.SyntaxBox.ActiveView.BottomRight
        Me.txtHTML.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHTML.AutoListAutoSelect = False
        Me.txtHTML.AutoListPosition = Nothing
        Me.txtHTML.AutoListSelectedText = "a123"
        Me.txtHTML.AutoListVisible = False
        Me.txtHTML.BackColor = System.Drawing.Color.White
        Me.txtHTML.BorderStyle = CType(7, Compona.Windows.Forms.BorderStyle)
        Me.txtHTML.ContextMenu = Me.ContextMenu1
        Me.txtHTML.Document = Me.SyntaxDocument1
        Me.txtHTML.FontName = "Courier new"
        Me.txtHTML.GutterMarginColor = System.Drawing.Color.Lavender
        Me.txtHTML.InfoTipCount = 1
        Me.txtHTML.InfoTipImage = CType(resources.GetObject("txtHTML.InfoTipImage"), System.Drawing.Bitmap)
        Me.txtHTML.InfoTipPosition = Nothing
        Me.txtHTML.InfoTipSelectedIndex = 1
        Me.txtHTML.InfoTipText = "Use the ""Extract HTML"" option in the Tools Toolbar to load HTML into an Editor "
        Me.txtHTML.InfoTipVisible = False
        Me.txtHTML.Location = New System.Drawing.Point(0, 88)
        Me.txtHTML.LockCursorUpdate = False
        Me.txtHTML.Name = "txtHTML"
        Me.txtHTML.ShowGutterMargin = False
        Me.txtHTML.Size = New System.Drawing.Size(660, 456)
        Me.txtHTML.SmoothScroll = False
        Me.txtHTML.SplitviewH = -4
        Me.txtHTML.SplitviewV = -4
        Me.txtHTML.TabGuideColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.txtHTML.TabIndex = 19
        Me.txtHTML.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3, Me.MenuItem2, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Copy"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Cut"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "Paste"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Delete"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Select All"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "Close HTML Importer"
        '
        'SyntaxDocument1
        '
        Me.SyntaxDocument1.Lines = New String() {""}
        Me.SyntaxDocument1.MaxUndoBufferSize = 1000
        Me.SyntaxDocument1.Modified = False
        Me.SyntaxDocument1.UndoStep = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Lavender
        Me.Button1.Location = New System.Drawing.Point(508, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 20)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Close"
        '
        'DownHTML
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(660, 541)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.MagneticGroupBox1, Me.Button1, Me.ButtonSaveHTML, Me.ButtonTransfer, Me.lblAddress, Me.btnGo, Me.txtAddress, Me.txtHTML})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DownHTML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "HTML Importer"
        Me.MagneticGroupBox1.ResumeLayout(False)
        CType(Me.AutoComplete1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
