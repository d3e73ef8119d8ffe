' Builds an editor window: a syntax-highlighting editor bound to its own document, a rich text box
' docked over the same area, a hidden parse-progress panel, and File, Edit, View and Tools menus
' whose merge orders place their items when merged into a parent menu. The filename property
' stores the path and sets the caption.
Option Compare Text
Option Explicit On 

Imports Compona.SourceCode
Imports NineRays.Windows.Forms
Imports Compona.Windows.Forms
Imports Compona.Windows.Forms.SyntaxBox.SyntaxBoxControl
Imports Syncfusion.Windows.Forms
Imports Keyoti.RapidSpell
Imports Keyoti.RapidSpell.Localization
Imports Microsoft.Win32
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms

Partial Public Class EditDocument
    Inherits System.Windows.Forms.Form


		<System.Diagnostics.DebuggerStepThrough()> private sub InitializeComponent()
			Me.components = New System.ComponentModel.Container
			Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EditDocument))
            Me.Timer1 = New System.Timers.Timer
            Me.MainMenu1 = New System.Windows.Forms.MainMenu
            Me.MenuItem1 = New System.Windows.Forms.MenuItem
            Me.MenuItem5 = New System.Windows.Forms.MenuItem
            Me.MenuItem6 = New System.Windows.Forms.MenuItem
            Me.MenuItem8 = New System.Windows.Forms.MenuItem
            Me.MenuItem9 = New System.Windows.Forms.MenuItem
            Me.MenuItem10 = New System.Windows.Forms.MenuItem
            Me.MenuItem30 = New System.Windows.Forms.MenuItem
            Me.MenuItem2 = New System.Windows.Forms.MenuItem
            Me.MenuItem13 = New System.Windows.Forms.MenuItem
            Me.MenuItem14 = New System.Windows.Forms.MenuItem
            Me.MenuItem15 = New System.Windows.Forms.MenuItem
            Me.MenuItem16 = New System.Windows.Forms.MenuItem
            Me.MenuItem17 = New System.Windows.Forms.MenuItem
            Me.MenuItem18 = New System.Windows.Forms.MenuItem
            Me.MenuItem19 = New System.Windows.Forms.MenuItem
            Me.MenuItem20 = New System.Windows.Forms.MenuItem
            Me.MenuItem21 = New System.Windows.Forms.MenuItem
            Me.MenuItem22 = New System.Windows.Forms.MenuItem
            Me.MenuItem23 = New System.Windows.Forms.MenuItem
            Me.MenuItem24 = New System.Windows.Forms.MenuItem
            Me.MenuItem25 = New System.Windows.Forms.MenuItem
            Me.MenuItem66 = New System.Windows.Forms.MenuItem
            Me.MenuItem67 = New System.Windows.Forms.MenuItem
            Me.MenuItem68 = New System.Windows.Forms.MenuItem
            Me.MenuItem69 = New System.Windows.Forms.MenuItem
            Me.MenuItem3 = New System.Windows.Forms.MenuItem
            Me.MenuItem45 = New System.Windows.Forms.MenuItem
            Me.MenuItem44 = New System.Windows.Forms.MenuItem
            Me.MenuItem70 = New System.Windows.Forms.MenuItem
            Me.MenuItem72 = New System.Windows.Forms.MenuItem
            Me.MenuItem73 = New System.Windows.Forms.MenuItem
            Me.MenuItem46 = New System.Windows.Forms.MenuItem
            Me.MenuItem4 = New System.Windows.Forms.MenuItem
            Me.MenuItem26 = New System.Windows.Forms.MenuItem
            Me.MenuItem27 = New System.Windows.Forms.MenuItem
            Me.MenuItem28 = New System.Windows.Forms.MenuItem
            Me.MenuItem32 = New System.Windows.Forms.MenuItem
            Me.ProcessIE = New System.Diagnostics.Process
            Me.SyntaxBoxControl1 = New Compona.Windows.Forms.SyntaxBoxControl
            Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
            Me.MenuItem35 = New System.Windows.Forms.MenuItem
            Me.MenuItem33 = New System.Windows.Forms.MenuItem
            Me.MenuItem34 = New System.Windows.Forms.MenuItem
            Me.MenuItem7 = New System.Windows.Forms.MenuItem
            Me.MenuItem12 = New System.Windows.Forms.MenuItem
            Me.MenuItem36 = New System.Windows.Forms.MenuItem
            Me.MenuItem74 = New System.Windows.Forms.MenuItem
            Me.MenuItem37 = New System.Windows.Forms.MenuItem
            Me.MenuItem29 = New System.Windows.Forms.MenuItem
            Me.MenuItem11 = New System.Windows.Forms.MenuItem
            Me.MenuItem31 = New System.Windows.Forms.MenuItem
            Me.MenuItem38 = New System.Windows.Forms.MenuItem
            Me.MenuItem39 = New System.Windows.Forms.MenuItem
            Me.MenuItem40 = New System.Windows.Forms.MenuItem
            Me.MenuItem41 = New System.Windows.Forms.MenuItem
            Me.MenuItem42 = New System.Windows.Forms.MenuItem
            Me.MenuItem43 = New System.Windows.Forms.MenuItem
            Me.SyntaxDocument1 = New Compona.SourceCode.SyntaxDocument(Me.components)
            Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
            Me.ProgressPanel = New System.Windows.Forms.Panel
            Me.LabelSyntax = New System.Windows.Forms.Label
            Me.ProgressBarEx1 = New Syncfusion.Windows.Forms.Tools.ProgressBarEx
            Me.ProcessScript = New System.Diagnostics.Process
            Me.IntelliMouseControl1 = New Compona.Windows.Forms.IntelliMouseControl
            Me.ImageListVB = New System.Windows.Forms.ImageList(Me.components)
            Me.ImageListAuto = New System.Windows.Forms.ImageList(Me.components)
            Me.ImageListFramework = New System.Windows.Forms.ImageList(Me.components)
            CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ProgressPanel.SuspendLayout()
            CType(Me.ProgressBarEx1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'Timer1
            '
            Me.Timer1.Enabled = True
            Me.Timer1.SynchronizingObject = Me
            '
            'MainMenu1
            '
            Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
            '
            'MenuItem1
            '
            Me.MenuItem1.Index = 0
            Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem30})
            Me.MenuItem1.MergeType = System.Windows.Forms.MenuMerge.MergeItems
            Me.MenuItem1.Text = "&File"
            '
            'MenuItem5
            '
            Me.MenuItem5.Index = 0
            Me.MenuItem5.MergeOrder = 3
            Me.MenuItem5.Shortcut = System.Windows.Forms.Shortcut.CtrlS
            Me.MenuItem5.Text = "Save"
            '
            'MenuItem6
            '
            Me.MenuItem6.Index = 1
            Me.MenuItem6.MergeOrder = 4
            Me.MenuItem6.Text = "Save &As..."
            '
            'MenuItem8
            '
            Me.MenuItem8.Index = 2
            Me.MenuItem8.MergeOrder = 7
            Me.MenuItem8.Shortcut = System.Windows.Forms.Shortcut.CtrlP
            Me.MenuItem8.Text = "&Print"
            '
            'MenuItem9
            '
            Me.MenuItem9.Index = 3
            Me.MenuItem9.MergeOrder = 8
            Me.MenuItem9.Text = "Print Preview"
            '
            'MenuItem10
            '
            Me.MenuItem10.Index = 4
            Me.MenuItem10.MergeOrder = 9
            Me.MenuItem10.Text = "-"
            '
            'MenuItem30
            '
            Me.MenuItem30.Index = 5
            Me.MenuItem30.MergeOrder = 14
            Me.MenuItem30.Text = "&Close"
            '
            'MenuItem2
            '
            Me.MenuItem2.Index = 1
            Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem23, Me.MenuItem24, Me.MenuItem25, Me.MenuItem66, Me.MenuItem67})
            Me.MenuItem2.MergeOrder = 1
            Me.MenuItem2.MergeType = System.Windows.Forms.MenuMerge.MergeItems
            Me.MenuItem2.Text = "&Edit"
            '
            'MenuItem13
            '
            Me.MenuItem13.Index = 0
            Me.MenuItem13.MergeOrder = 1
            Me.MenuItem13.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
            Me.MenuItem13.Text = "&Undo"
            '
            'MenuItem14
            '
            Me.MenuItem14.Index = 1
            Me.MenuItem14.MergeOrder = 2
            Me.MenuItem14.Shortcut = System.Windows.Forms.Shortcut.CtrlY
            Me.MenuItem14.Text = "&Redo"
            '
            'MenuItem15
            '
            Me.MenuItem15.Index = 2
            Me.MenuItem15.MergeOrder = 3
            Me.MenuItem15.Text = "-"
            '
            'MenuItem16
            '
            Me.MenuItem16.Index = 3
            Me.MenuItem16.MergeOrder = 4
            Me.MenuItem16.Shortcut = System.Windows.Forms.Shortcut.CtrlX
            Me.MenuItem16.Text = "Cu&t"
            '
            'MenuItem17
            '
            Me.MenuItem17.Index = 4
            Me.MenuItem17.MergeOrder = 5
            Me.MenuItem17.Shortcut = System.Windows.Forms.Shortcut.CtrlC
            Me.MenuItem17.Text = "&Copy"
            '
            'MenuItem18
            '
            Me.MenuItem18.Index = 5
            Me.MenuItem18.MergeOrder = 6
            Me.MenuItem18.Shortcut = System.Windows.Forms.Shortcut.CtrlV
            Me.MenuItem18.Text = "&Paste"
            '
            'MenuItem19
            '
            Me.MenuItem19.Index = 6
            Me.MenuItem19.MergeOrder = 7
            Me.MenuItem19.Shortcut = System.Windows.Forms.Shortcut.Del
            Me.MenuItem19.Text = "&Delete"
            '
            'MenuItem20
            '
            Me.MenuItem20.Index = 7
            Me.MenuItem20.MergeOrder = 8
            Me.MenuItem20.Text = "-"
            '
            'MenuItem21
            '
            Me.MenuItem21.Index = 8
            Me.MenuItem21.MergeOrder = 9
            Me.MenuItem21.Shortcut = System.Windows.Forms.Shortcut.CtrlA
            Me.MenuItem21.Text = "Select &All"
            '
            'MenuItem22
            '
            Me.MenuItem22.Index = 9
            Me.MenuItem22.MergeOrder = 10
            Me.MenuItem22.Text = "-"
            '
            'MenuItem23
            '
            Me.MenuItem23.Index = 10
            Me.MenuItem23.MergeOrder = 11
            Me.MenuItem23.Shortcut = System.Windows.Forms.Shortcut.CtrlF
            Me.MenuItem23.Text = "&Find"
            '
            'MenuItem24
            '
            Me.MenuItem24.Index = 11
            Me.MenuItem24.MergeOrder = 12
            Me.MenuItem24.Shortcut = System.Windows.Forms.Shortcut.F3
            Me.MenuItem24.Text = "Find &Next"
            '
            'MenuItem25
            '
            Me.MenuItem25.Index = 12
            Me.MenuItem25.MergeOrder = 13
            Me.MenuItem25.Shortcut = System.Windows.Forms.Shortcut.CtrlH
            Me.MenuItem25.Text = "Find and R&eplace..."
            '
            'MenuItem66
            '
            Me.MenuItem66.Index = 13
            Me.MenuItem66.MergeOrder = 14
            Me.MenuItem66.Text = "-"
            '
            'MenuItem67
            '
            Me.MenuItem67.Index = 14
            Me.MenuItem67.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem68, Me.MenuItem69})
            Me.MenuItem67.MergeOrder = 15
            Me.MenuItem67.Text = "Convert"
            '
            'MenuItem68
            '
            Me.MenuItem68.Index = 0
            Me.MenuItem68.Text = "Uppercase"
            '
            'MenuItem69
            '
            Me.MenuItem69.Index = 1
            Me.MenuItem69.Text = "Lowercase"
            '
            'MenuItem3
            '
            Me.MenuItem3.Index = 2
            Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem45, Me.MenuItem44})
            Me.MenuItem3.MergeOrder = 2
            Me.MenuItem3.MergeType = System.Windows.Forms.MenuMerge.MergeItems
            Me.MenuItem3.Text = "&View"
            '
            'MenuItem45
            '
            Me.MenuItem45.Index = 0
            Me.MenuItem45.MergeOrder = 98
            Me.MenuItem45.Text = "-"
            '
            'MenuItem44
            '
            Me.MenuItem44.Index = 1
            Me.MenuItem44.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem70, Me.MenuItem72, Me.MenuItem73, Me.MenuItem46})
            Me.MenuItem44.MergeOrder = 99
            Me.MenuItem44.Text = "Customize"
            '
            'MenuItem70
            '
            Me.MenuItem70.Checked = True
            Me.MenuItem70.Index = 0
            Me.MenuItem70.MergeOrder = 17
            Me.MenuItem70.Shortcut = System.Windows.Forms.Shortcut.CtrlM
            Me.MenuItem70.Text = "Brace Matching On"
            '
            'MenuItem72
            '
            Me.MenuItem72.Checked = True
            Me.MenuItem72.Index = 1
            Me.MenuItem72.MergeOrder = 18
            Me.MenuItem72.Text = "View Line Numbers"
            '
            'MenuItem73
            '
            Me.MenuItem73.Checked = True
            Me.MenuItem73.Index = 2
            Me.MenuItem73.MergeOrder = 19
            Me.MenuItem73.Text = "HighLight Active Line"
            '
            'MenuItem46
            '
            Me.MenuItem46.Checked = True
            Me.MenuItem46.Index = 3
            Me.MenuItem46.MergeOrder = 20
            Me.MenuItem46.Text = "Gutter Margin"
            '
            'MenuItem4
            '
            Me.MenuItem4.Index = 3
            Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem26, Me.MenuItem27, Me.MenuItem28, Me.MenuItem32})
            Me.MenuItem4.MergeOrder = 3
            Me.MenuItem4.MergeType = System.Windows.Forms.MenuMerge.MergeItems
            Me.MenuItem4.Text = "&Tools"
            '
            'MenuItem26
            '
            Me.MenuItem26.Index = 0
            Me.MenuItem26.Text = "&Spell Check"
            '
            'MenuItem27
            '
            Me.MenuItem27.Index = 1
            Me.MenuItem27.MergeOrder = 1
            Me.MenuItem27.Text = "-"
            '
            'MenuItem28
            '
            Me.MenuItem28.Index = 2
            Me.MenuItem28.MergeOrder = 2
            Me.MenuItem28.Shortcut = System.Windows.Forms.Shortcut.CtrlL
            Me.MenuItem28.Text = "&Go To..."
            '
            'MenuItem32
            '
            Me.MenuItem32.Index = 3
            Me.MenuItem32.MergeOrder = 3
            Me.MenuItem32.Text = "-"
            '
            'ProcessIE
            '
            Me.ProcessIE.StartInfo.FileName = "iexplore.exe"
            Me.ProcessIE.SynchronizingObject = Me
            '
            'SyntaxBoxControl1
            '
            Me.SyntaxBoxControl1.ActiveView = Compona.Windows.Forms.SyntaxBox.ActiveView.BottomRight
            Me.SyntaxBoxControl1.AllowBreakPoints = False
            Me.SyntaxBoxControl1.AutoListAutoSelect = True
            Me.SyntaxBoxControl1.AutoListPosition = Nothing
            Me.SyntaxBoxControl1.AutoListSelectedText = "a123"
            Me.SyntaxBoxControl1.AutoListVisible = False
            Me.SyntaxBoxControl1.BackColor = System.Drawing.Color.White
            Me.SyntaxBoxControl1.BracketBorderColor = System.Drawing.Color.Red
            Me.SyntaxBoxControl1.ContextMenu = Me.ContextMenu1
            Me.SyntaxBoxControl1.CopyAsRTF = False
            Me.SyntaxBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SyntaxBoxControl1.Document = Me.SyntaxDocument1
            Me.SyntaxBoxControl1.FontName = "Courier new"
            Me.SyntaxBoxControl1.GutterMarginColor = System.Drawing.Color.LightSteelBlue
            Me.SyntaxBoxControl1.GutterMarginWidth = 22
            Me.SyntaxBoxControl1.HighLightActiveLine = True
            Me.SyntaxBoxControl1.HighLightedLineColor = System.Drawing.Color.PaleGoldenrod
            Me.SyntaxBoxControl1.Indent = Compona.Windows.Forms.SyntaxBox.IndentStyle.None
            Me.SyntaxBoxControl1.InfoTipCount = 1
            Me.SyntaxBoxControl1.InfoTipImage = Nothing
            Me.SyntaxBoxControl1.InfoTipPosition = Nothing
            Me.SyntaxBoxControl1.InfoTipSelectedIndex = 1
            Me.SyntaxBoxControl1.InfoTipText = ""
            Me.SyntaxBoxControl1.InfoTipVisible = False
            Me.SyntaxBoxControl1.LineNumberBorderColor = System.Drawing.Color.SteelBlue
            Me.SyntaxBoxControl1.LineNumberForeColor = System.Drawing.Color.SteelBlue
            Me.SyntaxBoxControl1.LockCursorUpdate = False
            Me.SyntaxBoxControl1.Name = "SyntaxBoxControl1"
            Me.SyntaxBoxControl1.OutlineColor = System.Drawing.SystemColors.ControlDarkDark
            Me.SyntaxBoxControl1.ScopeIndicatorColor = System.Drawing.Color.DarkBlue
            Me.SyntaxBoxControl1.Size = New System.Drawing.Size(624, 425)
            Me.SyntaxBoxControl1.SmoothScroll = True
            Me.SyntaxBoxControl1.SmoothScrollSpeed = 500
            Me.SyntaxBoxControl1.SplitviewH = -4
            Me.SyntaxBoxControl1.SplitviewV = -4
            Me.SyntaxBoxControl1.TabGuideColor = System.Drawing.Color.LightSteelBlue
            Me.SyntaxBoxControl1.TabIndex = 0
            Me.SyntaxBoxControl1.WhitespaceColor = System.Drawing.SystemColors.ControlDark
            '
            'ContextMenu1
            '
            Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem35, Me.MenuItem33, Me.MenuItem34, Me.MenuItem7, Me.MenuItem12, Me.MenuItem36, Me.MenuItem74, Me.MenuItem37, Me.MenuItem29, Me.MenuItem11, Me.MenuItem31, Me.MenuItem38, Me.MenuItem39, Me.MenuItem40})
            '
            'MenuItem35
            '
            Me.MenuItem35.Index = 0
            Me.MenuItem35.Text = "Cut"
            '
            'MenuItem33
            '
            Me.MenuItem33.Index = 1
            Me.MenuItem33.Text = "Copy"
            '
            'MenuItem34
            '
            Me.MenuItem34.Index = 2
            Me.MenuItem34.Text = "Paste"
            '
            'MenuItem7
            '
            Me.MenuItem7.Index = 3
            Me.MenuItem7.Text = "Select All"
            '
            'MenuItem12
            '
            Me.MenuItem12.Index = 4
            Me.MenuItem12.Text = "-"
            '
            'MenuItem36
            '
            Me.MenuItem36.Index = 5
            Me.MenuItem36.Text = "Undo"
            '
            'MenuItem74
            '
            Me.MenuItem74.Index = 6
            Me.MenuItem74.Text = "Redo"
            '
            'MenuItem37
            '
            Me.MenuItem37.Index = 7
            Me.MenuItem37.Text = "-"
            '
            'MenuItem29
            '
            Me.MenuItem29.Index = 8
            Me.MenuItem29.Text = "Uppercase"
            '
            'MenuItem11
            '
            Me.MenuItem11.Index = 9
            Me.MenuItem11.Text = "Lowercase"
            '
            'MenuItem31
            '
            Me.MenuItem31.Index = 10
            Me.MenuItem31.Text = "-"
            '
            'MenuItem38
            '
            Me.MenuItem38.Index = 11
            Me.MenuItem38.Text = "Define Keyword"
            '
            'MenuItem39
            '
            Me.MenuItem39.Index = 12
            Me.MenuItem39.Text = "-"
            '
            'MenuItem40
            '
            Me.MenuItem40.Index = 13
            Me.MenuItem40.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem41, Me.MenuItem42, Me.MenuItem43})
            Me.MenuItem40.Text = "Outlining"
            '
            'MenuItem41
            '
            Me.MenuItem41.Index = 0
            Me.MenuItem41.Text = "Toggle Outlining"
            '
            'MenuItem42
            '
            Me.MenuItem42.Index = 1
            Me.MenuItem42.Text = "Collapse All Outlining"
            '
            'MenuItem43
            '
            Me.MenuItem43.Index = 2
            Me.MenuItem43.Text = "Expand All Outlining"
            '
            'SyntaxDocument1
            '
            Me.SyntaxDocument1.Lines = New String() {""}
            Me.SyntaxDocument1.MaxUndoBufferSize = 1000
            Me.SyntaxDocument1.Modified = False
            Me.SyntaxDocument1.UndoStep = 0
            '
            'RichTextBox1
            '
            Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.RichTextBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.RichTextBox1.Name = "RichTextBox1"
            Me.RichTextBox1.Size = New System.Drawing.Size(624, 425)
            Me.RichTextBox1.TabIndex = 1
            Me.RichTextBox1.Text = ""
            '
            'ProgressPanel
            '
            Me.ProgressPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ProgressPanel.BackColor = System.Drawing.Color.LightSteelBlue
            Me.ProgressPanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelSyntax, Me.ProgressBarEx1})
            Me.ProgressPanel.Location = New System.Drawing.Point(360, 368)
            Me.ProgressPanel.Name = "ProgressPanel"
            Me.ProgressPanel.Size = New System.Drawing.Size(248, 40)
            Me.ProgressPanel.TabIndex = 32
            Me.ProgressPanel.Visible = False
            '
            'LabelSyntax
            '
            Me.LabelSyntax.BackColor = System.Drawing.Color.LightSteelBlue
            Me.LabelSyntax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelSyntax.ForeColor = System.Drawing.Color.Black
            Me.LabelSyntax.Location = New System.Drawing.Point(12, 4)
            Me.LabelSyntax.Name = "LabelSyntax"
            Me.LabelSyntax.Size = New System.Drawing.Size(228, 12)
            Me.LabelSyntax.TabIndex = 2
            Me.LabelSyntax.Text = "Parsing Document"
            Me.LabelSyntax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LabelSyntax.Visible = False
            '
            'ProgressBarEx1
            '
            Me.ProgressBarEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ProgressBarEx1.BackGradientEndColor = System.Drawing.Color.White
            Me.ProgressBarEx1.BackGradientStartColor = System.Drawing.Color.LightGray
            Me.ProgressBarEx1.BackMultipleColors = New System.Drawing.Color(-1) {}
            Me.ProgressBarEx1.BackSegments = False
            Me.ProgressBarEx1.BackTubeEndColor = System.Drawing.Color.White
            Me.ProgressBarEx1.BackTubeStartColor = System.Drawing.Color.LightGray
            Me.ProgressBarEx1.BorderColor = System.Drawing.Color.Black
            Me.ProgressBarEx1.FontColor = System.Drawing.Color.White
            Me.ProgressBarEx1.ForeColor = System.Drawing.Color.Firebrick
            Me.ProgressBarEx1.ForegroundImage = Nothing
            Me.ProgressBarEx1.GradientEndColor = System.Drawing.Color.Lime
            Me.ProgressBarEx1.GradientStartColor = System.Drawing.Color.Red
            Me.ProgressBarEx1.Location = New System.Drawing.Point(4, 20)
            Me.ProgressBarEx1.MultipleColors = New System.Drawing.Color(-1) {}
            Me.ProgressBarEx1.Name = "ProgressBarEx1"
            Me.ProgressBarEx1.SegmentWidth = 12
            Me.ProgressBarEx1.Size = New System.Drawing.Size(240, 16)
            Me.ProgressBarEx1.TabIndex = 1
            Me.ProgressBarEx1.Text = "ProgressBarEx1"
            Me.ProgressBarEx1.ThemesEnabled = False
            Me.ProgressBarEx1.TubeEndColor = System.Drawing.Color.Black
            Me.ProgressBarEx1.TubeStartColor = System.Drawing.Color.Red
            Me.ProgressBarEx1.Visible = False
            Me.ProgressBarEx1.WaitingGradientWidth = 400
            '
            'ProcessScript
            '
            Me.ProcessScript.StartInfo.FileName = "C:\WINDOWS\system32\wscript.exe"
            Me.ProcessScript.SynchronizingObject = Me
            '
            'IntelliMouseControl1
            '
            Me.IntelliMouseControl1.BackgroundImage = CType(resources.GetObject("IntelliMouseControl1.BackgroundImage"), System.Drawing.Bitmap)
            Me.IntelliMouseControl1.Image = CType(resources.GetObject("IntelliMouseControl1.Image"), System.Drawing.Bitmap)
            Me.IntelliMouseControl1.Location = New System.Drawing.Point(216, 160)
            Me.IntelliMouseControl1.Name = "IntelliMouseControl1"
            Me.IntelliMouseControl1.Size = New System.Drawing.Size(28, 28)
            Me.IntelliMouseControl1.TabIndex = 33
            Me.IntelliMouseControl1.Text = "IntelliMouseControl1"
            Me.IntelliMouseControl1.TransparencyKey = System.Drawing.Color.White
            Me.IntelliMouseControl1.Visible = False
            '
            'ImageListVB
            '
            Me.ImageListVB.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
            Me.ImageListVB.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageListVB.ImageStream = CType(resources.GetObject("ImageListVB.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageListVB.TransparentColor = System.Drawing.Color.Transparent
            '
            'ImageListAuto
            '
            Me.ImageListAuto.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
            Me.ImageListAuto.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageListAuto.ImageStream = CType(resources.GetObject("ImageListAuto.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageListAuto.TransparentColor = System.Drawing.Color.Transparent
            '
            'ImageListFramework
            '
            Me.ImageListFramework.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
            Me.ImageListFramework.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageListFramework.ImageStream = CType(resources.GetObject("ImageListFramework.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageListFramework.TransparentColor = System.Drawing.Color.Transparent
            '
            'EditDocument
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.BackColor = System.Drawing.Color.LightSteelBlue
            Me.ClientSize = New System.Drawing.Size(624, 425)
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.IntelliMouseControl1, Me.ProgressPanel, Me.SyntaxBoxControl1, Me.RichTextBox1})
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Menu = Me.MainMenu1
            Me.Name = "EditDocument"
            Me.Text = "EditDocument"
            CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ProgressPanel.ResumeLayout(False)
            CType(Me.ProgressBarEx1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    ''' <summary>
    ''' Setting the path also updates the window caption, so the caption always follows the last
    ''' assigned path.
    ''' </summary>
    Public Property filename() As String
        Get
            ' Returns the path exactly as assigned, untrimmed, so a whitespace-only path comes
            ' back unchanged even though the caption shows untitled1.
            filename = strfileName
        End Get
        Set(ByVal Value As String)
            strfileName = Value
            ' A blank or whitespace-only path gives the caption "untitled1".
            If Trim(strfileName) = "" Then
                Me.Text = "untitled" & 1
            Else
                ' The caption is the file's name without its folder: "C:\scripts\a.vbs" gives "a.vbs".
                Me.Text = System.IO.Path.GetFileName(strfileName)
            End If
        End Set
    End Property

End Class
