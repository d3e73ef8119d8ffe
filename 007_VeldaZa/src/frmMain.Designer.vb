<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents proCompareProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tipTips As System.Windows.Forms.ToolTip
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileBrowseA As System.Windows.Forms.MenuItem
    Friend WithEvents proFileABuffer As System.Windows.Forms.ProgressBar
    Friend WithEvents mnuFileBrowseB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents butFileABrowse As System.Windows.Forms.Button
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFileSettings As System.Windows.Forms.MenuItem
    Friend WithEvents txtFileAPath As System.Windows.Forms.TextBox
    Friend WithEvents tlbToolbar As System.Windows.Forms.ToolBar
    Friend WithEvents ilsIcons As System.Windows.Forms.ImageList
    Friend WithEvents tlbToolbarStart As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlbToolbarMap As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonDiffer As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ButtonSettings As System.Windows.Forms.Button
    Friend WithEvents ButtonStart As System.Windows.Forms.Button
    Friend WithEvents proFileBProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents butFileBBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFileBPath As System.Windows.Forms.TextBox
    Friend WithEvents proFileBBuffer As System.Windows.Forms.ProgressBar
    Friend WithEvents proFileAProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents proTotalProgress As System.Windows.Forms.ProgressBar

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.tipTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileBrowseA = New System.Windows.Forms.MenuItem
        Me.mnuFileBrowseB = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuFileSettings = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.tlbToolbar = New System.Windows.Forms.ToolBar
        Me.tlbToolbarStart = New System.Windows.Forms.ToolBarButton
        Me.tlbToolbarMap = New System.Windows.Forms.ToolBarButton
        Me.ilsIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonDiffer = New System.Windows.Forms.Button
        Me.ButtonSettings = New System.Windows.Forms.Button
        Me.ButtonStart = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.butFileBBrowse = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.proFileBProgress = New System.Windows.Forms.ProgressBar
        Me.txtFileBPath = New System.Windows.Forms.TextBox
        Me.proFileBBuffer = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.butFileABrowse = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.proFileAProgress = New System.Windows.Forms.ProgressBar
        Me.txtFileAPath = New System.Windows.Forms.TextBox
        Me.proFileABuffer = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.proCompareProgress = New System.Windows.Forms.ProgressBar
        Me.proTotalProgress = New System.Windows.Forms.ProgressBar
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileBrowseA, Me.mnuFileBrowseB, Me.MenuItem4, Me.mnuFileSettings, Me.MenuItem1, Me.mnuFileExit})
        Me.mnuFile.Text = "File"
        '
        'mnuFileBrowseA
        '
        Me.mnuFileBrowseA.Index = 0
        Me.mnuFileBrowseA.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.mnuFileBrowseA.Text = "Browse for file A..."
        '
        'mnuFileBrowseB
        '
        Me.mnuFileBrowseB.Index = 1
        Me.mnuFileBrowseB.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.mnuFileBrowseB.Text = "Browse for file B..."
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MenuItem4.Text = "-"
        '
        'mnuFileSettings
        '
        Me.mnuFileSettings.Index = 3
        Me.mnuFileSettings.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.mnuFileSettings.Text = "Settings"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.MergeType = System.Windows.Forms.MenuMerge.Remove
        Me.MenuItem1.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 5
        Me.mnuFileExit.MergeOrder = 14
        Me.mnuFileExit.Text = "Close"
        '
        'tlbToolbar
        '
        Me.tlbToolbar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlbToolbar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlbToolbarStart, Me.tlbToolbarMap})
        Me.tlbToolbar.DropDownArrows = True
        Me.tlbToolbar.ImageList = Me.ilsIcons
        Me.tlbToolbar.Name = "tlbToolbar"
        Me.tlbToolbar.ShowToolTips = True
        Me.tlbToolbar.Size = New System.Drawing.Size(596, 25)
        Me.tlbToolbar.TabIndex = 15
        '
        'tlbToolbarStart
        '
        Me.tlbToolbarStart.ImageIndex = 1
        Me.tlbToolbarStart.Tag = "start"
        Me.tlbToolbarStart.ToolTipText = "Start inspection"
        '
        'tlbToolbarMap
        '
        Me.tlbToolbarMap.ImageIndex = 0
        Me.tlbToolbarMap.Tag = "map"
        Me.tlbToolbarMap.ToolTipText = "View bit difference map"
        '
        'ilsIcons
        '
        Me.ilsIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ilsIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilsIcons.ImageStream = CType(resources.GetObject("ilsIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.Lavender
        Me.ButtonClose.Location = New System.Drawing.Point(428, 304)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(100, 20)
        Me.ButtonClose.TabIndex = 19
        Me.ButtonClose.Text = "Close"
        '
        'ButtonDiffer
        '
        Me.ButtonDiffer.BackColor = System.Drawing.Color.Lavender
        Me.ButtonDiffer.Location = New System.Drawing.Point(180, 172)
        Me.ButtonDiffer.Name = "ButtonDiffer"
        Me.ButtonDiffer.Size = New System.Drawing.Size(236, 20)
        Me.ButtonDiffer.TabIndex = 18
        Me.ButtonDiffer.Text = "View Bit Difference Map"
        '
        'ButtonSettings
        '
        Me.ButtonSettings.BackColor = System.Drawing.Color.Lavender
        Me.ButtonSettings.Location = New System.Drawing.Point(428, 172)
        Me.ButtonSettings.Name = "ButtonSettings"
        Me.ButtonSettings.Size = New System.Drawing.Size(100, 20)
        Me.ButtonSettings.TabIndex = 17
        Me.ButtonSettings.Text = "Settings"
        '
        'ButtonStart
        '
        Me.ButtonStart.BackColor = System.Drawing.Color.Lavender
        Me.ButtonStart.Location = New System.Drawing.Point(68, 172)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(100, 20)
        Me.ButtonStart.TabIndex = 16
        Me.ButtonStart.Text = "Start"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.butFileBBrowse, Me.Label1, Me.Label10, Me.Label7, Me.Label6, Me.proFileBProgress, Me.txtFileBPath, Me.proFileBBuffer})
        Me.Panel2.Location = New System.Drawing.Point(296, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(244, 128)
        Me.Panel2.TabIndex = 21
        '
        'butFileBBrowse
        '
        Me.butFileBBrowse.Location = New System.Drawing.Point(208, 40)
        Me.butFileBBrowse.Name = "butFileBBrowse"
        Me.butFileBBrowse.Size = New System.Drawing.Size(24, 20)
        Me.butFileBBrowse.TabIndex = 10
        Me.butFileBBrowse.Text = "..."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Read progress"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Buffer"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 12)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Filename"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(8, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(228, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "FILE B"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'proFileBProgress
        '
        Me.proFileBProgress.Location = New System.Drawing.Point(4, 112)
        Me.proFileBProgress.Name = "proFileBProgress"
        Me.proFileBProgress.Size = New System.Drawing.Size(232, 12)
        Me.proFileBProgress.TabIndex = 3
        '
        'txtFileBPath
        '
        Me.txtFileBPath.Location = New System.Drawing.Point(4, 40)
        Me.txtFileBPath.Name = "txtFileBPath"
        Me.txtFileBPath.Size = New System.Drawing.Size(196, 20)
        Me.txtFileBPath.TabIndex = 0
        Me.txtFileBPath.Text = ""
        '
        'proFileBBuffer
        '
        Me.proFileBBuffer.Location = New System.Drawing.Point(4, 80)
        Me.proFileBBuffer.Name = "proFileBBuffer"
        Me.proFileBBuffer.Size = New System.Drawing.Size(232, 12)
        Me.proFileBBuffer.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.butFileABrowse, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.proFileAProgress, Me.txtFileAPath, Me.proFileABuffer})
        Me.Panel1.Location = New System.Drawing.Point(56, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 128)
        Me.Panel1.TabIndex = 20
        '
        'butFileABrowse
        '
        Me.butFileABrowse.Location = New System.Drawing.Point(204, 40)
        Me.butFileABrowse.Name = "butFileABrowse"
        Me.butFileABrowse.Size = New System.Drawing.Size(24, 20)
        Me.butFileABrowse.TabIndex = 8
        Me.butFileABrowse.Text = "..."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Read progress"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Buffer"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Filename"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(8, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "FILE A"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'proFileAProgress
        '
        Me.proFileAProgress.Location = New System.Drawing.Point(4, 112)
        Me.proFileAProgress.Name = "proFileAProgress"
        Me.proFileAProgress.Size = New System.Drawing.Size(224, 12)
        Me.proFileAProgress.TabIndex = 3
        '
        'txtFileAPath
        '
        Me.txtFileAPath.Location = New System.Drawing.Point(4, 40)
        Me.txtFileAPath.Name = "txtFileAPath"
        Me.txtFileAPath.Size = New System.Drawing.Size(192, 20)
        Me.txtFileAPath.TabIndex = 0
        Me.txtFileAPath.Text = ""
        '
        'proFileABuffer
        '
        Me.proFileABuffer.Location = New System.Drawing.Point(4, 80)
        Me.proFileABuffer.Name = "proFileABuffer"
        Me.proFileABuffer.Size = New System.Drawing.Size(224, 12)
        Me.proFileABuffer.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.Label9, Me.proCompareProgress, Me.proTotalProgress})
        Me.GroupBox1.Location = New System.Drawing.Point(60, 208)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 88)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inspection Progress"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Total inspection progress"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 12)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Buffer compare progress"
        '
        'proCompareProgress
        '
        Me.proCompareProgress.Location = New System.Drawing.Point(8, 36)
        Me.proCompareProgress.Name = "proCompareProgress"
        Me.proCompareProgress.Size = New System.Drawing.Size(464, 12)
        Me.proCompareProgress.TabIndex = 8
        '
        'proTotalProgress
        '
        Me.proTotalProgress.Location = New System.Drawing.Point(8, 68)
        Me.proTotalProgress.Name = "proTotalProgress"
        Me.proTotalProgress.Size = New System.Drawing.Size(464, 12)
        Me.proTotalProgress.TabIndex = 6
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(596, 373)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.Panel2, Me.Panel1, Me.ButtonClose, Me.ButtonDiffer, Me.ButtonSettings, Me.ButtonStart, Me.tlbToolbar})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "Compare Files"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
