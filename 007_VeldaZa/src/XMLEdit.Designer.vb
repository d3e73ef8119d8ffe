Partial Class XMLEdit

    Dim components As System.ComponentModel.IContainer

    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents dg1 As System.Windows.Forms.DataGrid
    Friend WithEvents ToolBarXML As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonXMLExit As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSaveXML As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SyntaxDocument1 As Compona.SourceCode.SyntaxDocument
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonReadXSD As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonReadXML As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents txtSchema As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu

    '
    ' 使用されているリソースに後処理を実行します。
    '
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows フォーム デザイナで生成されたコード "

    '
    ' デザイナ サポートに必要なメソッドです。
    ' このメソッドの内容をコード エディタで変更しないでください。
    '
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(XMLEdit))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.SyntaxDocument1 = New Compona.SourceCode.SyntaxDocument(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtSchema = New Compona.Windows.Forms.SyntaxBoxControl
        Me.ToolBarXML = New System.Windows.Forms.ToolBar
        Me.ToolBarButtonReadXML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonReadXSD = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSaveXML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonXMLExit = New System.Windows.Forms.ToolBarButton
        Me.dg1 = New System.Windows.Forms.DataGrid
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2})
        Me.MenuItem1.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem1.Text = "File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.MergeOrder = 14
        Me.MenuItem2.Text = "Close"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem4, Me.MenuItem5, Me.MenuItem6})
        Me.MenuItem3.MergeOrder = 9
        Me.MenuItem3.Text = "XML"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 0
        Me.MenuItem4.Text = "Read XML"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.Text = "Read XSD"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "Save XML"
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "XML Documents(.XML)|*.xml"
        '
        'dlgSave
        '
        Me.dlgSave.FileName = "doc1"
        Me.dlgSave.Filter = "XML Documents(.XML)|*.xml"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13})
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.Text = "Copy"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "Cut"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "Paste"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 3
        Me.MenuItem10.Text = "Delete"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Text = "Select All"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 5
        Me.MenuItem12.Text = "-"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 6
        Me.MenuItem13.Text = "Close XML Editor"
        '
        'SyntaxDocument1
        '
        Me.SyntaxDocument1.Lines = New String() {""}
        Me.SyntaxDocument1.MaxUndoBufferSize = 1000
        Me.SyntaxDocument1.Modified = False
        Me.SyntaxDocument1.UndoStep = 0
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtSchema
        '
        Me.txtSchema.ActiveView = Compona.Windows.Forms.SyntaxBox.ActiveView.BottomRight
        Me.txtSchema.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSchema.AutoListAutoSelect = True
        Me.txtSchema.AutoListPosition = Nothing
        Me.txtSchema.AutoListSelectedText = "a123"
        Me.txtSchema.AutoListVisible = False
        Me.txtSchema.BackColor = System.Drawing.Color.White
        Me.txtSchema.BorderStyle = Compona.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSchema.ContextMenu = Me.ContextMenu1
        Me.txtSchema.CopyAsRTF = False
        Me.txtSchema.Document = Me.SyntaxDocument1
        Me.txtSchema.FontName = "Courier new"
        Me.txtSchema.GutterMarginColor = System.Drawing.Color.Lavender
        Me.txtSchema.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txtSchema.InfoTipCount = 1
        Me.txtSchema.InfoTipImage = Nothing
        Me.txtSchema.InfoTipPosition = Nothing
        Me.txtSchema.InfoTipSelectedIndex = 1
        Me.txtSchema.InfoTipText = ""
        Me.txtSchema.InfoTipVisible = False
        Me.txtSchema.Location = New System.Drawing.Point(0, 264)
        Me.txtSchema.LockCursorUpdate = False
        Me.txtSchema.Name = "txtSchema"
        Me.txtSchema.Size = New System.Drawing.Size(656, 220)
        Me.txtSchema.SmoothScroll = False
        Me.txtSchema.SplitviewH = -4
        Me.txtSchema.SplitviewV = -4
        Me.txtSchema.TabGuideColor = System.Drawing.Color.FromArgb(CType(244, Byte), CType(243, Byte), CType(234, Byte))
        Me.txtSchema.TabIndex = 12
        Me.txtSchema.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'ToolBarXML
        '
        Me.ToolBarXML.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarXML.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolBarXML.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonReadXML, Me.ToolBarButtonReadXSD, Me.ToolBarButton1, Me.ToolBarButtonSaveXML, Me.ToolBarButtonXMLExit})
        Me.ToolBarXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolBarXML.DropDownArrows = True
        Me.ToolBarXML.ImageList = Me.ImageList1
        Me.ToolBarXML.Name = "ToolBarXML"
        Me.ToolBarXML.ShowToolTips = True
        Me.ToolBarXML.Size = New System.Drawing.Size(656, 25)
        Me.ToolBarXML.TabIndex = 13
        '
        'ToolBarButtonReadXML
        '
        Me.ToolBarButtonReadXML.ImageIndex = 0
        Me.ToolBarButtonReadXML.ToolTipText = "Open XML"
        '
        'ToolBarButtonReadXSD
        '
        Me.ToolBarButtonReadXSD.ImageIndex = 1
        Me.ToolBarButtonReadXSD.ToolTipText = "Read XSD"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonSaveXML
        '
        Me.ToolBarButtonSaveXML.ImageIndex = 2
        Me.ToolBarButtonSaveXML.ToolTipText = "Save XML File"
        '
        'ToolBarButtonXMLExit
        '
        Me.ToolBarButtonXMLExit.ImageIndex = 3
        Me.ToolBarButtonXMLExit.ToolTipText = "Close XML Editor"
        '
        'dg1
        '
        Me.dg1.AllowDrop = True
        Me.dg1.AlternatingBackColor = System.Drawing.Color.GhostWhite
        Me.dg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dg1.BackColor = System.Drawing.Color.GhostWhite
        Me.dg1.BackgroundColor = System.Drawing.Color.Lavender
        Me.dg1.CaptionBackColor = System.Drawing.Color.RoyalBlue
        Me.dg1.CaptionForeColor = System.Drawing.Color.White
        Me.dg1.DataMember = ""
        Me.dg1.FlatMode = True
        Me.dg1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.dg1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.dg1.GridLineColor = System.Drawing.Color.RoyalBlue
        Me.dg1.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.dg1.HeaderFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.dg1.HeaderForeColor = System.Drawing.Color.Lavender
        Me.dg1.LinkColor = System.Drawing.Color.Teal
        Me.dg1.Location = New System.Drawing.Point(0, 28)
        Me.dg1.Name = "dg1"
        Me.dg1.ParentRowsBackColor = System.Drawing.Color.Lavender
        Me.dg1.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
        Me.dg1.PreferredColumnWidth = 100
        Me.dg1.SelectionBackColor = System.Drawing.Color.Teal
        Me.dg1.SelectionForeColor = System.Drawing.Color.PaleGreen
        Me.dg1.Size = New System.Drawing.Size(656, 236)
        Me.dg1.TabIndex = 22
        '
        'XMLEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(656, 481)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtSchema, Me.dg1, Me.ToolBarXML})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "XMLEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "XML Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
