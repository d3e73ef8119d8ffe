Partial Class DHTML
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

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
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonBack As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonRefresh As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents AxDHTMLEdit1 As AxDHTMLEDLib.AxDHTMLEdit
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents CommandBarController1 As Syncfusion.Windows.Forms.Tools.CommandBarController
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonFontSizeUp As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonFontSizeDown As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents FontComboBox1 As Syncfusion.Windows.Forms.Tools.FontComboBox
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonUnLink As System.Windows.Forms.ToolBarButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColorDropDownControl1 As Compona.Windows.Forms.ColorDropDownControl
    Friend WithEvents ImageListDHTML As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuDHTML As System.Windows.Forms.ContextMenu
    Friend WithEvents MainMenuDHTML As System.Windows.Forms.MainMenu
    Friend WithEvents ToolBarButtonFind As System.Windows.Forms.ToolBarButton
    Friend WithEvents CommandBar1 As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents ToolBarDHTML As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonDetails As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonHTMLNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonHTMLOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonHTMLSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonLink As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCut As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonUndo As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonBackward As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonRedo As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonLeft As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCenter As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonRight As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonBold As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonItalic As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonUnderline As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonFront As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonORDERLIST As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonUNORDERLIST As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonTextBackColor As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPicture As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPreview As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonColor As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonCodeView As System.Windows.Forms.ToolBarButton
    Friend WithEvents CommandBar2 As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar2 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonFoward As System.Windows.Forms.ToolBarButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DHTML))
        Me.AxDHTMLEdit1 = New AxDHTMLEDLib.AxDHTMLEdit()
        Me.ImageListDHTML = New System.Windows.Forms.ImageList(Me.components)
        Me.ContextMenuDHTML = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MainMenuDHTML = New System.Windows.Forms.MainMenu()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.CommandBarController1 = New Syncfusion.Windows.Forms.Tools.CommandBarController(Me.components)
        Me.CommandBar1 = New Syncfusion.Windows.Forms.Tools.CommandBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ColorDropDownControl1 = New Compona.Windows.Forms.ColorDropDownControl()
        Me.ToolBarDHTML = New System.Windows.Forms.ToolBar()
        Me.ToolBarButtonHTMLNew = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonHTMLOpen = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonHTMLSave = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCut = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCopy = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPaste = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonDelete = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonUndo = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonRedo = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonLeft = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonCenter = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonRight = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonBold = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonItalic = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonUnderline = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonORDERLIST = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonUNORDERLIST = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPicture = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonPreview = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonTextBackColor = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonColor = New System.Windows.Forms.ToolBarButton()
        Me.CommandBar2 = New Syncfusion.Windows.Forms.Tools.CommandBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FontComboBox1 = New Syncfusion.Windows.Forms.Tools.FontComboBox()
        Me.ToolBar2 = New System.Windows.Forms.ToolBar()
        Me.ToolBarButtonCodeView = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFoward = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFront = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonBackward = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonBack = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonLink = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonUnLink = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFind = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonDetails = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton15 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonRefresh = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton14 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFontSizeUp = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButtonFontSizeDown = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton16 = New System.Windows.Forms.ToolBarButton()
        CType(Me.AxDHTMLEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommandBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CommandBar1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.CommandBar2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxDHTMLEdit1
        '
        Me.AxDHTMLEdit1.AllowDrop = True
        Me.AxDHTMLEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxDHTMLEdit1.Enabled = True
        Me.AxDHTMLEdit1.Location = New System.Drawing.Point(0, 52)
        Me.AxDHTMLEdit1.Name = "AxDHTMLEdit1"
        Me.AxDHTMLEdit1.OcxState = CType(resources.GetObject("AxDHTMLEdit1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxDHTMLEdit1.Size = New System.Drawing.Size(740, 282)
        Me.AxDHTMLEdit1.TabIndex = 0
        '
        'ImageListDHTML
        '
        Me.ImageListDHTML.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListDHTML.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListDHTML.ImageStream = CType(resources.GetObject("ImageListDHTML.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListDHTML.TransparentColor = System.Drawing.Color.Transparent
        '
        'ContextMenuDHTML
        '
        Me.ContextMenuDHTML.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem22, Me.MenuItem23, Me.MenuItem24, Me.MenuItem25})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Cut"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Copy"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Paste"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Delete"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 4
        Me.MenuItem22.Text = "Select All"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 5
        Me.MenuItem23.Text = "-"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 6
        Me.MenuItem24.Text = "Insert Picture"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 7
        Me.MenuItem25.Text = "Hyperlink"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem10, Me.MenuItem11})
        Me.MenuItem5.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem5.Text = "File"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItem9.Text = "&Save"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.MergeOrder = 4
        Me.MenuItem10.Text = "Save &As..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.MergeOrder = 14
        Me.MenuItem11.Text = "&Close"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem12, Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem21, Me.MenuItem19, Me.MenuItem20})
        Me.MenuItem6.MergeOrder = 1
        Me.MenuItem6.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem6.Text = "Edit"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 0
        Me.MenuItem12.MergeOrder = 1
        Me.MenuItem12.Text = "Undo"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 1
        Me.MenuItem13.MergeOrder = 2
        Me.MenuItem13.Text = "Redo"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 2
        Me.MenuItem14.MergeOrder = 3
        Me.MenuItem14.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 3
        Me.MenuItem15.MergeOrder = 4
        Me.MenuItem15.Text = "Cut"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 4
        Me.MenuItem16.MergeOrder = 5
        Me.MenuItem16.Text = "Copy"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 5
        Me.MenuItem17.MergeOrder = 6
        Me.MenuItem17.Text = "Paste"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 6
        Me.MenuItem18.MergeOrder = 7
        Me.MenuItem18.Text = "Delete"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 7
        Me.MenuItem21.MergeOrder = 8
        Me.MenuItem21.Text = "Select All"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 8
        Me.MenuItem19.MergeOrder = 9
        Me.MenuItem19.Text = "-"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 9
        Me.MenuItem20.MergeOrder = 10
        Me.MenuItem20.Text = "Find"
        '
        'MainMenuDHTML
        '
        Me.MainMenuDHTML.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8})
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.MergeOrder = 2
        Me.MenuItem7.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem7.Text = "View"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 3
        Me.MenuItem8.MergeOrder = 3
        Me.MenuItem8.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem8.Text = "Tools"
        '
        'CommandBarController1
        '
        Me.CommandBarController1.CommandBars.Add(Me.CommandBar1)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBar2)
        Me.CommandBarController1.HostForm = Me
        '
        'CommandBar1
        '
        Me.CommandBar1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.CommandBar1.DisableFloating = True
        Me.CommandBar1.DockModeWrapping = True
        Me.CommandBar1.DockState = CType(1, Syncfusion.Windows.Forms.Tools.CommandBarDockState)
        Me.CommandBar1.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.CommandBar1.HideChevron = True
        Me.CommandBar1.HideDropDownButton = True
        Me.CommandBar1.HideGripper = True
        Me.CommandBar1.MaxLength = 200
        Me.CommandBar1.MinHeight = 26
        Me.CommandBar1.MinLength = 50
        Me.CommandBar1.Name = "CommandBar1"
        Me.CommandBar1.OccupyFullRow = True
        Me.CommandBar1.RowIndex = 0
        Me.CommandBar1.RowOffset = 0
        Me.CommandBar1.ShowDockModeText = False
        Me.CommandBar1.TabIndex = 0
        Me.CommandBar1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.ColorDropDownControl1, Me.ToolBarDHTML})
        Me.Panel1.Location = New System.Drawing.Point(2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(736, 24)
        Me.Panel1.TabIndex = 18
        '
        'ColorDropDownControl1
        '
        Me.ColorDropDownControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorDropDownControl1.BorderColor = System.Drawing.Color.White
        Me.ColorDropDownControl1.BorderStyle = CType(7, Compona.Windows.Forms.BorderStyle)
        Me.ColorDropDownControl1.ButtonColor = System.Drawing.SystemColors.Control
        Me.ColorDropDownControl1.DisplayMember = ""
        Me.ColorDropDownControl1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ColorDropDownControl1.DrawStyle = CType(1, Compona.Windows.Forms.ColorListControls.DrawStyle)
        Me.ColorDropDownControl1.DropDownStyle = CType(1, Compona.Windows.Forms.ComboBox.DropDownStyle)
        Me.ColorDropDownControl1.DropDownWidth = 0
        Me.ColorDropDownControl1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ColorDropDownControl1.ImageAlign = CType(0, Compona.Windows.Forms.ImageAlign)
        Me.ColorDropDownControl1.ImageList = Nothing
        Me.ColorDropDownControl1.ImageMember = Nothing
        Me.ColorDropDownControl1.ItemHeight = 14
        Me.ColorDropDownControl1.Location = New System.Drawing.Point(548, 4)
        Me.ColorDropDownControl1.MaxItems = 8
        Me.ColorDropDownControl1.Multiline = False
        Me.ColorDropDownControl1.Name = "ColorDropDownControl1"
        Me.ColorDropDownControl1.Palette = CType(2, Compona.Windows.Forms.ColorListControls.Palette)
        Me.ColorDropDownControl1.ReadOnly = False
        Me.ColorDropDownControl1.SelectedIndex = 0
        Me.ColorDropDownControl1.Size = New System.Drawing.Size(188, 18)
        Me.ColorDropDownControl1.Sorted = True
        Me.ColorDropDownControl1.Style = CType(5, Compona.Drawing.ControlPaint.ControlStyle)
        Me.ColorDropDownControl1.TabIndex = 18
        Me.ColorDropDownControl1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.ColorDropDownControl1.ValueMember = ""
        '
        'ToolBarDHTML
        '
        Me.ToolBarDHTML.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarDHTML.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonHTMLNew, Me.ToolBarButtonHTMLOpen, Me.ToolBarButtonHTMLSave, Me.ToolBarButton4, Me.ToolBarButtonCut, Me.ToolBarButtonCopy, Me.ToolBarButtonPaste, Me.ToolBarButton5, Me.ToolBarButtonDelete, Me.ToolBarButton9, Me.ToolBarButtonUndo, Me.ToolBarButtonRedo, Me.ToolBarButton6, Me.ToolBarButtonLeft, Me.ToolBarButtonCenter, Me.ToolBarButtonRight, Me.ToolBarButton1, Me.ToolBarButtonBold, Me.ToolBarButtonItalic, Me.ToolBarButtonUnderline, Me.ToolBarButton2, Me.ToolBarButtonORDERLIST, Me.ToolBarButtonUNORDERLIST, Me.ToolBarButton3, Me.ToolBarButtonPicture, Me.ToolBarButton7, Me.ToolBarButtonPreview, Me.ToolBarButton8, Me.ToolBarButtonTextBackColor, Me.ToolBarButtonColor})
        Me.ToolBarDHTML.DropDownArrows = True
        Me.ToolBarDHTML.ImageList = Me.ImageListDHTML
        Me.ToolBarDHTML.Name = "ToolBarDHTML"
        Me.ToolBarDHTML.ShowToolTips = True
        Me.ToolBarDHTML.Size = New System.Drawing.Size(736, 25)
        Me.ToolBarDHTML.TabIndex = 2
        '
        'ToolBarButtonHTMLNew
        '
        Me.ToolBarButtonHTMLNew.ImageIndex = 8
        Me.ToolBarButtonHTMLNew.ToolTipText = "New HTML File"
        '
        'ToolBarButtonHTMLOpen
        '
        Me.ToolBarButtonHTMLOpen.ImageIndex = 9
        Me.ToolBarButtonHTMLOpen.ToolTipText = "Open"
        '
        'ToolBarButtonHTMLSave
        '
        Me.ToolBarButtonHTMLSave.ImageIndex = 10
        Me.ToolBarButtonHTMLSave.ToolTipText = "Save"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonCut
        '
        Me.ToolBarButtonCut.ImageIndex = 11
        Me.ToolBarButtonCut.ToolTipText = "Cut"
        '
        'ToolBarButtonCopy
        '
        Me.ToolBarButtonCopy.ImageIndex = 12
        Me.ToolBarButtonCopy.ToolTipText = "Copy"
        '
        'ToolBarButtonPaste
        '
        Me.ToolBarButtonPaste.ImageIndex = 13
        Me.ToolBarButtonPaste.ToolTipText = "Paste"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonDelete
        '
        Me.ToolBarButtonDelete.ImageIndex = 20
        Me.ToolBarButtonDelete.ToolTipText = "Deletes the selected text"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonUndo
        '
        Me.ToolBarButtonUndo.ImageIndex = 14
        Me.ToolBarButtonUndo.ToolTipText = "Undo"
        '
        'ToolBarButtonRedo
        '
        Me.ToolBarButtonRedo.ImageIndex = 15
        Me.ToolBarButtonRedo.ToolTipText = "Redo"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonLeft
        '
        Me.ToolBarButtonLeft.ImageIndex = 0
        Me.ToolBarButtonLeft.ToolTipText = "Justify Left"
        '
        'ToolBarButtonCenter
        '
        Me.ToolBarButtonCenter.ImageIndex = 1
        Me.ToolBarButtonCenter.ToolTipText = "Justify Center"
        '
        'ToolBarButtonRight
        '
        Me.ToolBarButtonRight.ImageIndex = 2
        Me.ToolBarButtonRight.ToolTipText = "Justify Right"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonBold
        '
        Me.ToolBarButtonBold.ImageIndex = 3
        Me.ToolBarButtonBold.ToolTipText = "Bold"
        '
        'ToolBarButtonItalic
        '
        Me.ToolBarButtonItalic.ImageIndex = 4
        Me.ToolBarButtonItalic.ToolTipText = "Italic"
        '
        'ToolBarButtonUnderline
        '
        Me.ToolBarButtonUnderline.ImageIndex = 5
        Me.ToolBarButtonUnderline.ToolTipText = "Underline"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonORDERLIST
        '
        Me.ToolBarButtonORDERLIST.ImageIndex = 6
        Me.ToolBarButtonORDERLIST.ToolTipText = "Ordered List"
        '
        'ToolBarButtonUNORDERLIST
        '
        Me.ToolBarButtonUNORDERLIST.ImageIndex = 7
        Me.ToolBarButtonUNORDERLIST.ToolTipText = "UnOrdered List"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonPicture
        '
        Me.ToolBarButtonPicture.ImageIndex = 19
        Me.ToolBarButtonPicture.ToolTipText = "Insert Picture"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonPreview
        '
        Me.ToolBarButtonPreview.ImageIndex = 17
        Me.ToolBarButtonPreview.ToolTipText = "Toggle Browse Mode"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonTextBackColor
        '
        Me.ToolBarButtonTextBackColor.ImageIndex = 16
        Me.ToolBarButtonTextBackColor.ToolTipText = "Set Text BackColor"
        '
        'ToolBarButtonColor
        '
        Me.ToolBarButtonColor.ImageIndex = 21
        Me.ToolBarButtonColor.ToolTipText = "Set Font Color"
        '
        'CommandBar2
        '
        Me.CommandBar2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        Me.CommandBar2.DisableFloating = True
        Me.CommandBar2.DockModeWrapping = True
        Me.CommandBar2.DockState = CType(1, Syncfusion.Windows.Forms.Tools.CommandBarDockState)
        Me.CommandBar2.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World)
        Me.CommandBar2.HideChevron = True
        Me.CommandBar2.HideDropDownButton = True
        Me.CommandBar2.HideGripper = True
        Me.CommandBar2.MaxLength = 200
        Me.CommandBar2.MinHeight = 26
        Me.CommandBar2.MinLength = 50
        Me.CommandBar2.Name = "CommandBar2"
        Me.CommandBar2.OccupyFullRow = True
        Me.CommandBar2.RowIndex = 1
        Me.CommandBar2.RowOffset = 0
        Me.CommandBar2.ShowDockModeText = False
        Me.CommandBar2.TabIndex = 1
        Me.CommandBar2.TabStop = False
        Me.CommandBar2.Text = "CommandBar2"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.FontComboBox1, Me.ToolBar2})
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(736, 24)
        Me.Panel2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(296, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Select Font"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FontComboBox1
        '
        Me.FontComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.FontComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FontComboBox1.Items.AddRange(New Object() { _
            "Arial", "Arial Black", "Arial Narrow", "Arial Unicode MS", "Batang", "Book Antiqua", "Bookman Old Style", "Century", "Century Gothic", "Century Schoolbook", "Comic Sans MS", "Courier New", "Estrangelo Edessa", "Franklin Gothic Medium", "Garamond", "Gautami", "Georgia", "Haettenschweiler", "Impact", "Latha", "Lucida Console", "Lucida Sans Unicode", "Mangal", "Marlett", "Microsoft Sans Serif", "MS Mincho", "MS Outlook", "MT Extra", "MV Boli", "Palatino Linotype", "Raavi", "Shruti", "SimSun", "Sylfaen", "Symbol", "Tahoma", "Times New Roman", "Trebuchet MS", "Tunga", "Verdana", "Webdings", "Wingdings", "Wingdings 2", "Wingdings 3"})
        Me.FontComboBox1.Location = New System.Drawing.Point(364, 4)
        Me.FontComboBox1.Name = "FontComboBox1"
        Me.FontComboBox1.Size = New System.Drawing.Size(192, 22)
        Me.FontComboBox1.TabIndex = 15
        '
        'ToolBar2
        '
        Me.ToolBar2.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar2.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonCodeView, Me.ToolBarButton10, Me.ToolBarButtonFoward, Me.ToolBarButtonFront, Me.ToolBarButtonBackward, Me.ToolBarButtonBack, Me.ToolBarButton11, Me.ToolBarButtonLink, Me.ToolBarButtonUnLink, Me.ToolBarButton12, Me.ToolBarButtonFind, Me.ToolBarButton13, Me.ToolBarButtonDetails, Me.ToolBarButton15, Me.ToolBarButtonRefresh, Me.ToolBarButton14, Me.ToolBarButtonFontSizeUp, Me.ToolBarButtonFontSizeDown, Me.ToolBarButton16})
        Me.ToolBar2.DropDownArrows = True
        Me.ToolBar2.ImageList = Me.ImageListDHTML
        Me.ToolBar2.Name = "ToolBar2"
        Me.ToolBar2.ShowToolTips = True
        Me.ToolBar2.Size = New System.Drawing.Size(736, 25)
        Me.ToolBar2.TabIndex = 0
        '
        'ToolBarButtonCodeView
        '
        Me.ToolBarButtonCodeView.ImageIndex = 18
        Me.ToolBarButtonCodeView.ToolTipText = "Switch to Code View"
        Me.ToolBarButtonCodeView.Visible = False
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.ToolBarButton10.Visible = False
        '
        'ToolBarButtonFoward
        '
        Me.ToolBarButtonFoward.ImageIndex = 22
        Me.ToolBarButtonFoward.ToolTipText = "Bring Foward"
        '
        'ToolBarButtonFront
        '
        Me.ToolBarButtonFront.ImageIndex = 24
        Me.ToolBarButtonFront.ToolTipText = "Bring to Front"
        '
        'ToolBarButtonBackward
        '
        Me.ToolBarButtonBackward.ImageIndex = 23
        Me.ToolBarButtonBackward.ToolTipText = "Send Backward"
        '
        'ToolBarButtonBack
        '
        Me.ToolBarButtonBack.ImageIndex = 25
        Me.ToolBarButtonBack.ToolTipText = "Send to Back"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonLink
        '
        Me.ToolBarButtonLink.ImageIndex = 26
        Me.ToolBarButtonLink.ToolTipText = "Insert Hyperlink"
        '
        'ToolBarButtonUnLink
        '
        Me.ToolBarButtonUnLink.ImageIndex = 28
        Me.ToolBarButtonUnLink.ToolTipText = "Remove Hyperlink"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonFind
        '
        Me.ToolBarButtonFind.ImageIndex = 27
        Me.ToolBarButtonFind.ToolTipText = "Find Text"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonDetails
        '
        Me.ToolBarButtonDetails.ImageIndex = 31
        Me.ToolBarButtonDetails.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.ToolBarButtonDetails.ToolTipText = "Toggle Details"
        '
        'ToolBarButton15
        '
        Me.ToolBarButton15.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonRefresh
        '
        Me.ToolBarButtonRefresh.ImageIndex = 32
        Me.ToolBarButtonRefresh.ToolTipText = "Refresh"
        '
        'ToolBarButton14
        '
        Me.ToolBarButton14.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonFontSizeUp
        '
        Me.ToolBarButtonFontSizeUp.ImageIndex = 29
        Me.ToolBarButtonFontSizeUp.ToolTipText = "Increase Font Size"
        '
        'ToolBarButtonFontSizeDown
        '
        Me.ToolBarButtonFontSizeDown.ImageIndex = 30
        Me.ToolBarButtonFontSizeDown.ToolTipText = "Reduce Font Size"
        '
        'ToolBarButton16
        '
        Me.ToolBarButton16.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'DHTML
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(740, 334)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.AxDHTMLEdit1})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenuDHTML
        Me.Name = "DHTML"
        Me.Text = "DHTML"
        CType(Me.AxDHTMLEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommandBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CommandBar1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.CommandBar2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
