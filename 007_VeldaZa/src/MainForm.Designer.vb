Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ShadowButtonDateTimeLong As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelPerl2 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuItem189 As System.Windows.Forms.MenuItem
    Friend WithEvents ShadowButtonInsertTimeLong As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonInsertTimeShort As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonInsertDateLong As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents MenuItem188 As System.Windows.Forms.MenuItem
    Friend WithEvents ShadowButtonInsertDateShort As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents DateTimePickerExt1 As Syncfusion.Windows.Forms.Tools.DateTimePickerExt
    Friend WithEvents MagneticPanelBackcolorTools As NineRays.Windows.Forms.Magnetic.MagneticPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuItem187 As System.Windows.Forms.MenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem186 As System.Windows.Forms.MenuItem
    Friend WithEvents ShadowButtonRemoveAllBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ShadowButtonGreenXBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents MenuItem185 As System.Windows.Forms.MenuItem
    Friend WithEvents ShadowButtonGreenBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonYellowXBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonYellowBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonRedXBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents MenuItem184 As System.Windows.Forms.MenuItem
    Friend WithEvents ShadowButtonRedBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonBlueXBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonBlueBC As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ToolBarButtonRunRexx As System.Windows.Forms.ToolBarButton
    Friend WithEvents MagneticPanelCodeTools As NineRays.Windows.Forms.Magnetic.MagneticPanel
    Friend WithEvents ShadowButtonYellowXWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonYellowWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ToolBarButtonRunPHP As System.Windows.Forms.ToolBarButton
    Friend WithEvents ShadowButtonRedXWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonRedWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonGreenXWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonGreenWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ToolBarButtonRunKiXtart As System.Windows.Forms.ToolBarButton
    Friend WithEvents ShadowButtonBlueXWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonBlueWave As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButtonGeneralExecute As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MagneticPanelCustEditor As NineRays.Windows.Forms.Magnetic.MagneticPanel
    Friend WithEvents ShadowButtonLineCountOn As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonLineCountOff As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ShadowButtonSelMargineOn As NineRays.Windows.Forms.Magnetic.ShadowButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode10 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode11 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode12 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode13 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode14 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode15 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode16 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode17 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode18 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode19 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode20 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode21 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode22 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode23 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode24 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode25 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode26 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode27 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode28 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode29 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode30 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode31 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode32 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode33 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode34 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode35 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode36 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode37 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode38 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode39 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode40 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode41 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode42 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode43 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode44 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode45 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode46 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode47 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode48 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode49 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode50 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode51 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode52 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode53 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode54 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode55 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode56 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode57 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode58 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode59 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode60 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode61 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode62 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode63 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode64 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode65 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode66 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode67 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode68 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode69 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode70 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode71 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode72 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode73 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode74 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode75 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode76 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode77 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode78 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode79 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode80 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode81 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode82 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode83 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode84 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode85 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode86 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode87 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode88 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode89 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode90 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode91 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode92 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode93 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode94 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode95 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode96 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode97 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode98 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode99 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode100 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode101 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode102 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode103 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode104 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode105 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode106 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode107 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode108 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode109 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode110 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode111 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode112 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode113 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode114 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode115 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode116 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode117 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode118 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode119 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode120 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode121 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode122 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode123 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode124 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode125 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode126 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode127 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode128 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode129 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode130 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode131 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode132 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode133 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode134 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode135 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode136 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode137 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode138 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode139 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode140 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode141 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode142 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode143 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode144 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode145 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode146 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode147 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode148 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode149 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode150 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode151 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode152 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode153 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode154 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode155 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode156 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode157 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode158 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode159 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode160 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode161 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode162 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode163 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode164 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode165 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode166 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode167 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode168 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode169 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode170 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode171 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode172 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode173 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode174 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem90 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem43 = New System.Windows.Forms.MenuItem
        Me.MenuItem50 = New System.Windows.Forms.MenuItem
        Me.MenuItem44 = New System.Windows.Forms.MenuItem
        Me.MenuItem45 = New System.Windows.Forms.MenuItem
        Me.MenuItem39 = New System.Windows.Forms.MenuItem
        Me.MenuItem40 = New System.Windows.Forms.MenuItem
        Me.MenuItem41 = New System.Windows.Forms.MenuItem
        Me.MenuItem42 = New System.Windows.Forms.MenuItem
        Me.MenuItem46 = New System.Windows.Forms.MenuItem
        Me.MenuItem47 = New System.Windows.Forms.MenuItem
        Me.MenuItem48 = New System.Windows.Forms.MenuItem
        Me.MenuItem49 = New System.Windows.Forms.MenuItem
        Me.MenuItem51 = New System.Windows.Forms.MenuItem
        Me.MenuItem91 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem85 = New System.Windows.Forms.MenuItem
        Me.MenuItem89 = New System.Windows.Forms.MenuItem
        Me.MenuItem157 = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem55 = New System.Windows.Forms.MenuItem
        Me.MenuItem56 = New System.Windows.Forms.MenuItem
        Me.MenuItem57 = New System.Windows.Forms.MenuItem
        Me.MenuItem58 = New System.Windows.Forms.MenuItem
        Me.MenuItem59 = New System.Windows.Forms.MenuItem
        Me.MenuItem60 = New System.Windows.Forms.MenuItem
        Me.MenuItem61 = New System.Windows.Forms.MenuItem
        Me.MenuItem62 = New System.Windows.Forms.MenuItem
        Me.MenuItem63 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem64 = New System.Windows.Forms.MenuItem
        Me.MenuItem65 = New System.Windows.Forms.MenuItem
        Me.MenuItem66 = New System.Windows.Forms.MenuItem
        Me.MenuItem67 = New System.Windows.Forms.MenuItem
        Me.MenuItem68 = New System.Windows.Forms.MenuItem
        Me.MenuItem69 = New System.Windows.Forms.MenuItem
        Me.MenuItem70 = New System.Windows.Forms.MenuItem
        Me.MenuItem71 = New System.Windows.Forms.MenuItem
        Me.MenuItem72 = New System.Windows.Forms.MenuItem
        Me.MenuItem34 = New System.Windows.Forms.MenuItem
        Me.MenuItem73 = New System.Windows.Forms.MenuItem
        Me.MenuItem74 = New System.Windows.Forms.MenuItem
        Me.MenuItem75 = New System.Windows.Forms.MenuItem
        Me.MenuItem76 = New System.Windows.Forms.MenuItem
        Me.MenuItem77 = New System.Windows.Forms.MenuItem
        Me.MenuItem78 = New System.Windows.Forms.MenuItem
        Me.MenuItem79 = New System.Windows.Forms.MenuItem
        Me.MenuItem80 = New System.Windows.Forms.MenuItem
        Me.MenuItem81 = New System.Windows.Forms.MenuItem
        Me.MenuItem82 = New System.Windows.Forms.MenuItem
        Me.MenuItem83 = New System.Windows.Forms.MenuItem
        Me.MenuItem84 = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItemRecentFiles = New System.Windows.Forms.MenuItem
        Me.MenuItem139 = New System.Windows.Forms.MenuItem
        Me.MenuItem140 = New System.Windows.Forms.MenuItem
        Me.MenuItem35 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem36 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.MenuItem194 = New System.Windows.Forms.MenuItem
        Me.MenuItem37 = New System.Windows.Forms.MenuItem
        Me.MenuItem201 = New System.Windows.Forms.MenuItem
        Me.MenuItem38 = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.MenuItem87 = New System.Windows.Forms.MenuItem
        Me.MenuItem93 = New System.Windows.Forms.MenuItem
        Me.MenuItem131 = New System.Windows.Forms.MenuItem
        Me.MenuItem151 = New System.Windows.Forms.MenuItem
        Me.MenuItem147 = New System.Windows.Forms.MenuItem
        Me.MenuItem152 = New System.Windows.Forms.MenuItem
        Me.MenuItem153 = New System.Windows.Forms.MenuItem
        Me.MenuItem154 = New System.Windows.Forms.MenuItem
        Me.MenuItem52 = New System.Windows.Forms.MenuItem
        Me.MenuItem92 = New System.Windows.Forms.MenuItem
        Me.MenuItem88 = New System.Windows.Forms.MenuItem
        Me.MenuItem54 = New System.Windows.Forms.MenuItem
        Me.MenuItem146 = New System.Windows.Forms.MenuItem
        Me.MenuItem170 = New System.Windows.Forms.MenuItem
        Me.MenuItem163 = New System.Windows.Forms.MenuItem
        Me.MenuItem149 = New System.Windows.Forms.MenuItem
        Me.MenuItem148 = New System.Windows.Forms.MenuItem
        Me.MenuItem141 = New System.Windows.Forms.MenuItem
        Me.MenuItem197 = New System.Windows.Forms.MenuItem
        Me.MenuItem198 = New System.Windows.Forms.MenuItem
        Me.MenuItem142 = New System.Windows.Forms.MenuItem
        Me.MenuItem143 = New System.Windows.Forms.MenuItem
        Me.MenuItem150 = New System.Windows.Forms.MenuItem
        Me.MenuItem160 = New System.Windows.Forms.MenuItem
        Me.MenuItem190 = New System.Windows.Forms.MenuItem
        Me.MenuItem161 = New System.Windows.Forms.MenuItem
        Me.MenuItem159 = New System.Windows.Forms.MenuItem
        Me.MenuItem145 = New System.Windows.Forms.MenuItem
        Me.MenuItem173 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem53 = New System.Windows.Forms.MenuItem
        Me.MenuItem86 = New System.Windows.Forms.MenuItem
        Me.MenuItem144 = New System.Windows.Forms.MenuItem
        Me.MenuItem165 = New System.Windows.Forms.MenuItem
        Me.MenuItem184 = New System.Windows.Forms.MenuItem
        Me.MenuItem185 = New System.Windows.Forms.MenuItem
        Me.MenuItem187 = New System.Windows.Forms.MenuItem
        Me.MenuItem188 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem25 = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.MenuItem29 = New System.Windows.Forms.MenuItem
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem30 = New System.Windows.Forms.MenuItem
        Me.MenuItem155 = New System.Windows.Forms.MenuItem
        Me.MenuItem32 = New System.Windows.Forms.MenuItem
        Me.MenuItem33 = New System.Windows.Forms.MenuItem
        Me.MenuItem158 = New System.Windows.Forms.MenuItem
        Me.MenuItem195 = New System.Windows.Forms.MenuItem
        Me.MenuItem196 = New System.Windows.Forms.MenuItem
        Me.MenuItem31 = New System.Windows.Forms.MenuItem
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem178 = New System.Windows.Forms.MenuItem
        Me.MenuItem177 = New System.Windows.Forms.MenuItem
        Me.MenuItem162 = New System.Windows.Forms.MenuItem
        Me.MenuItem174 = New System.Windows.Forms.MenuItem
        Me.MenuItem175 = New System.Windows.Forms.MenuItem
        Me.MenuItem176 = New System.Windows.Forms.MenuItem
        Me.MenuItem164 = New System.Windows.Forms.MenuItem
        Me.MenuItem179 = New System.Windows.Forms.MenuItem
        Me.MenuItem180 = New System.Windows.Forms.MenuItem
        Me.MenuItem166 = New System.Windows.Forms.MenuItem
        Me.MenuItem181 = New System.Windows.Forms.MenuItem
        Me.MenuItem182 = New System.Windows.Forms.MenuItem
        Me.MenuItem183 = New System.Windows.Forms.MenuItem
        Me.MenuItem192 = New System.Windows.Forms.MenuItem
        Me.MenuItem191 = New System.Windows.Forms.MenuItem
        Me.MenuItem193 = New System.Windows.Forms.MenuItem
        Me.ContextMenuMyCode = New System.Windows.Forms.ContextMenu
        Me.MenuItem171 = New System.Windows.Forms.MenuItem
        Me.MenuItem172 = New System.Windows.Forms.MenuItem
        Me.ContextMenuFileListBox = New System.Windows.Forms.ContextMenu
        Me.ToolBarButtonStanNew = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanOpen = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanSave = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanSaveAll = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanCut = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanCopy = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanPaste = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanFind = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanFindNext = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanUndo = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanRedo = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanPrint = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStanPrintPreview = New System.Windows.Forms.ToolBarButton
        Me.ToolBarStandard = New System.Windows.Forms.ToolBar
        Me.PanelStandard = New System.Windows.Forms.Panel
        Me.ToolBarButtonToolsBookmark = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsNextBookMark = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsPrevBookmark = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsRemoveBookmarks = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsViewWhiteSpace = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsOutlining = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsGoto = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsBrace = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsPageUp = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonToolsPageDown = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarSmartIndentScope = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSmartIndentOff = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSmartIndentOn = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonSort = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonNormalize = New System.Windows.Forms.ToolBarButton
        Me.ToolBarEditorTools = New System.Windows.Forms.ToolBar
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolBarButtonViewCascade = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewTileVertically = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewTileHorizontally = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewArrange = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewTabbed = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewRestoreDock = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonHideAll = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonViewPreviewPage = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonDHTML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarWindows = New System.Windows.Forms.ToolBar
        Me.PanelWindows = New System.Windows.Forms.Panel
        Me.ToolBarButtonExecute = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonBuild = New System.Windows.Forms.ToolBarButton
        Me.ToolBarNet = New System.Windows.Forms.ToolBar
        Me.ComboBoxComType = New System.Windows.Forms.ComboBox
        Me.PanelBuild = New System.Windows.Forms.Panel
        Me.ToolBarButtonMsgWiz = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonHTML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonFileCompare = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonDirFileCompare = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonVBClassGen = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonWYSIWYG = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonPush = New System.Windows.Forms.ToolBarButton
        Me.ToolBarToolBox = New System.Windows.Forms.ToolBar
        Me.PanelToolsBar = New System.Windows.Forms.Panel
        Me.ToolBarButtonBack = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonForward = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonStop = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRefresh = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonHome = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonGo = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonIE = New System.Windows.Forms.ToolBarButton
        Me.ToolBarBrowse = New System.Windows.Forms.ToolBar
        Me.ComboBoxNav = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.PanelBrowse = New System.Windows.Forms.Panel
        Me.ToolBarButtonXMLSchemaVal = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonXMLEditor = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonXSDSchemaEditor = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonXMLQuery = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonXMLZip = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonZIPtoXML = New System.Windows.Forms.ToolBarButton
        Me.ToolBarXML = New System.Windows.Forms.ToolBar
        Me.PanelXMLTools = New System.Windows.Forms.Panel
        Me.ToolBarButtonEldator = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonNScript = New System.Windows.Forms.ToolBarButton
        Me.ToolBarNetScripts = New System.Windows.Forms.ToolBar
        Me.ComboBoxScriptType = New System.Windows.Forms.ComboBox
        Me.PanelNetScripts = New System.Windows.Forms.Panel
        Me.ToolBarButtonRunVBScript = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRunJavaScript = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonBatch = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRunKiXtart = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRunPHP = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRunRexx = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonRunPerl = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonGeneralExecute = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButtonExitVBScript = New System.Windows.Forms.ToolBarButton
        Me.ToolBarScripts = New System.Windows.Forms.ToolBar
        Me.ComboBoxScripts = New System.Windows.Forms.ComboBox
        Me.PanelExeScripts = New System.Windows.Forms.Panel
        Me.CommandBarStandard = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarEditorTools = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarWinView = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarBuild = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarToolbox = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarBrowser = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarXML = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarNetScripts = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarScripts = New Syncfusion.Windows.Forms.Tools.CommandBar
        Me.CommandBarController1 = New Syncfusion.Windows.Forms.Tools.CommandBarController(Me.components)
        Me.SyntaxBoxControl1 = New Compona.Windows.Forms.SyntaxBoxControl
        Me.ButtonOpenScript = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonInsertScript = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonSaveScript = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonCreateScript = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonClearScript = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ComboBoxSyntax = New System.Windows.Forms.ComboBox
        Me.ButtonSetSyntax = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ComboCodeSize = New Syncfusion.Windows.Forms.Tools.ComboBoxAdv
        Me.PanelSmallLeft = New System.Windows.Forms.Panel
        Me.PopupControlMyCode = New Syncfusion.Windows.Forms.PopupControlContainer
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.lvwBrowser = New System.Windows.Forms.ListView
        Me.UltraTreeCode = New Infragistics.Win.UltraWinTree.UltraTree
        Me.ButtonInsertControls = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.GroupViewHTMLControls = New Syncfusion.Windows.Forms.Tools.GroupView
        Me.GroupBarItemHTML = New Syncfusion.Windows.Forms.Tools.GroupBarItem
        Me.GroupViewASPControls = New Syncfusion.Windows.Forms.Tools.GroupView
        Me.GroupBarItemASP = New Syncfusion.Windows.Forms.Tools.GroupBarItem
        Me.GroupViewVBNet = New Syncfusion.Windows.Forms.Tools.GroupView
        Me.GroupBarItemVBNet = New Syncfusion.Windows.Forms.Tools.GroupBarItem
        Me.GroupViewCSharp = New Syncfusion.Windows.Forms.Tools.GroupView
        Me.GroupBarItemCSharp = New Syncfusion.Windows.Forms.Tools.GroupBarItem
        Me.GroupBarControls = New Syncfusion.Windows.Forms.Tools.GroupBar
        Me.EditControlOutput = New Syncfusion.Windows.Forms.Edit.EditControl
        Me.FileListBox1 = New NineRays.Windows.Forms.Alvas.FileControls.FileListBox
        Me.FolderListBox1 = New NineRays.Windows.Forms.Alvas.FileControls.FolderListBox
        Me.DriveComboBox1 = New NineRays.Windows.Forms.Alvas.FileControls.DriveComboBox
        Me.FilterComboBox1 = New NineRays.Windows.Forms.Alvas.FileControls.FilterComboBox
        Me.ButtonVB = New System.Windows.Forms.Button
        Me.ButtonVBScript = New System.Windows.Forms.Button
        Me.ButtonWSH = New System.Windows.Forms.Button
        Me.ButtonJScript = New System.Windows.Forms.Button
        Me.JavaScriptButton = New System.Windows.Forms.Button
        Me.ButtonPerl = New System.Windows.Forms.Button
        Me.ButtonHTML = New System.Windows.Forms.Button
        Me.ButtonXSLT = New System.Windows.Forms.Button
        Me.ButtonXSD = New System.Windows.Forms.Button
        Me.ButtonWML = New System.Windows.Forms.Button
        Me.ButtonCFScript = New System.Windows.Forms.Button
        Me.ButtonKiXtart = New System.Windows.Forms.Button
        Me.ButtonCSharp = New System.Windows.Forms.Button
        Me.ButtonNet = New System.Windows.Forms.Button
        Me.ButtonCodeCompletion = New System.Windows.Forms.Button
        Me.ButtonCodeTip = New System.Windows.Forms.Button
        Me.PanelScriptsInside = New System.Windows.Forms.Panel
        Me.ListBoxSymbols = New System.Windows.Forms.ListBox
        Me.UltraTreeSyntax = New Infragistics.Win.UltraWinTree.UltraTree
        Me.UltraTreeHelp = New Infragistics.Win.UltraWinTree.UltraTree
        Me.Shape3DButtonAddBookmark = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonToggleBookmark = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonGoToNext = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonGoToPrev = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonCreateOutline = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonCollapse = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonRemoveOutline = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonCollapseAll = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.MagneticPanel3 = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.ShadowButtonIndMargineOn = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonIndMargineOff = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonSelMargineOn = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonSelMargineOff = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonLineCountOn = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonLineCountOff = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.Shape3DButtonEnableScope = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonDisableScope = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.MagneticPanelCustEditor = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.UltraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.ShadowButtonColor32ARGB = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonColorNameValue = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonColorHashValue = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonColorRGB = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonColorWeb = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonColorWin32 = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.MagneticPanel2 = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.DateTimePickerExt1 = New Syncfusion.Windows.Forms.Tools.DateTimePickerExt
        Me.ShadowButtonDateSelect = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonInsertDateLong = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonInsertDateShort = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonInsertTimeLong = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonInsertTimeShort = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonDateTimeLong = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonDateTimeShort = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.MagneticPanelDateTime = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.ShadowButtonBlueBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonBlueXBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonGreenBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonGreenXBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonRedBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonRedXBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonYellowBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonYellowXBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonRemoveAllBC = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.MagneticPanelBackcolorTools = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.ShadowButtonBlueWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonBlueXWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonGreenWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonGreenXWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonRedWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonRedXWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonYellowWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.ShadowButtonYellowXWave = New NineRays.Windows.Forms.Magnetic.ShadowButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.MagneticPanelCodeTools = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.Shape3DButtonImeModeOn = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonNoControl = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonHiragana = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonKatakanaHalf = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonKatakana = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonHangulFull = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonHangul = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonAlpha = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Shape3DButtonAlphaFull = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.MagneticPanelImeMode = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.FontComboBox1 = New Syncfusion.Windows.Forms.Tools.FontComboBox
        Me.FontDecreaseButton = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.FontIncreaseButton = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Label21 = New System.Windows.Forms.Label
        Me.MagneticPanel1 = New NineRays.Windows.Forms.Magnetic.MagneticPanel
        Me.PanelTools = New System.Windows.Forms.Panel
        Me.lchImage = New System.Windows.Forms.ColumnHeader
        Me.lchID = New System.Windows.Forms.ColumnHeader
        Me.lchUser = New System.Windows.Forms.ColumnHeader
        Me.lchCaption = New System.Windows.Forms.ColumnHeader
        Me.lvwProcesses = New System.Windows.Forms.ListView
        Me.StartTskMgrButton = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.StopTskMgrButton = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.cmdEndProc = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.PanelTaskMgr = New System.Windows.Forms.Panel
        Me.XpTaskPage1 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.lchNames = New System.Windows.Forms.ColumnHeader
        Me.lchCaptions = New System.Windows.Forms.ColumnHeader
        Me.lchState = New System.Windows.Forms.ColumnHeader
        Me.lvwServices = New System.Windows.Forms.ListView
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMachine = New System.Windows.Forms.TextBox
        Me.cmdConnect = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.cmdDisconnect = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.cmdRefresh = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.cmdStart = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.cmdStop = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.PanelSerices = New System.Windows.Forms.Panel
        Me.XpTaskPage2 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TestRegExButton = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.PanelRegEx = New System.Windows.Forms.Panel
        Me.XpTaskPage3 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.UltraTreeSystemTools = New Infragistics.Win.UltraWinTree.UltraTree
        Me.PanelSysTools = New System.Windows.Forms.Panel
        Me.XpTaskPage4 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.buttonEditChildButton2 = New Syncfusion.Windows.Forms.Tools.ButtonEditChildButton
        Me.buttonEdit2 = New Syncfusion.Windows.Forms.Tools.ButtonEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtReplace = New System.Windows.Forms.TextBox
        Me.chkCase = New System.Windows.Forms.CheckBox
        Me.chkSubdirectories = New System.Windows.Forms.CheckBox
        Me.btnReplace = New NineRays.Windows.Forms.Magnetic.Push3DButton
        Me.Push3DButtonClearAll = New NineRays.Windows.Forms.Magnetic.Push3DButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.LblFilename = New System.Windows.Forms.Label
        Me.PanelReplace = New System.Windows.Forms.Panel
        Me.XpTaskPage5 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.ExtTextBox = New System.Windows.Forms.TextBox
        Me.ButtonRenameExt = New NineRays.Windows.Forms.Magnetic.Push3DButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.XpTaskPage6 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.ButtonOpenAssembles = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonAssemblyInfo = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.ButtonAssemblyClear = New NineRays.Windows.Forms.Magnetic.Shape3DButton
        Me.lbNamespaces = New System.Windows.Forms.ListBox
        Me.tvInternals = New System.Windows.Forms.TreeView
        Me.PanelAssemblies = New System.Windows.Forms.Panel
        Me.XpTaskPage7 = New Syncfusion.Windows.Forms.Tools.XPTaskPage
        Me.XpTaskPaneSysTools = New Syncfusion.Windows.Forms.Tools.XPTaskPane
        Me.PanelCode = New System.Windows.Forms.Panel
        Me.PanelSyntax = New System.Windows.Forms.Panel
        Me.PanelFiles = New System.Windows.Forms.Panel
        Me.PanelHelp = New System.Windows.Forms.Panel
        Me.PanelControls = New System.Windows.Forms.Panel
        Me.PanelScripts = New System.Windows.Forms.Panel
        Me.PanelSymbols = New System.Windows.Forms.Panel
        Me.PanelOutput = New System.Windows.Forms.Panel
        Me.DockingManager1 = New Syncfusion.Windows.Forms.Tools.DockingManager(Me.components)
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.LicXLicenseComponent1 = New licX.LicXLicenseComponent(Me.components)
        Me.SyntaxDocument1 = New Compona.SourceCode.SyntaxDocument(Me.components)
        Me.ImageListAuto = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListVB = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListFramework = New System.Windows.Forms.ImageList(Me.components)
        Me.imlListView = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ProcessNotepad = New System.Diagnostics.Process
        Me.ProcessWordpad = New System.Diagnostics.Process
        Me.ProcessPaint = New System.Diagnostics.Process
        Me.ProcessCalc = New System.Diagnostics.Process
        Me.ProcessCharMap = New System.Diagnostics.Process
        Me.ProcessCharEdit = New System.Diagnostics.Process
        Me.ProcessKeyboard = New System.Diagnostics.Process
        Me.ProcessCmd = New System.Diagnostics.Process
        Me.ProcessTelnet = New System.Diagnostics.Process
        Me.ProcessIE = New System.Diagnostics.Process
        Me.ProcessRegedit = New System.Diagnostics.Process
        Me.ProcessSysEdit = New System.Diagnostics.Process
        Me.ProcessMMC = New System.Diagnostics.Process
        Me.ProcessODBC = New System.Diagnostics.Process
        Me.ProcessPackager = New System.Diagnostics.Process
        Me.ProcessCScript = New System.Diagnostics.Process
        Me.ProcessWScript = New System.Diagnostics.Process
        Me.ProcessNscriptW = New System.Diagnostics.Process
        Me.ProcessExecute = New System.Diagnostics.Process
        CType(Me.CommandBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelStandard.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanelWindows.SuspendLayout()
        Me.PanelBuild.SuspendLayout()
        Me.PanelToolsBar.SuspendLayout()
        Me.PanelBrowse.SuspendLayout()
        Me.PanelXMLTools.SuspendLayout()
        Me.PanelNetScripts.SuspendLayout()
        Me.PanelExeScripts.SuspendLayout()
        Me.CommandBarStandard.SuspendLayout()
        Me.CommandBarEditorTools.SuspendLayout()
        Me.CommandBarWinView.SuspendLayout()
        Me.CommandBarBuild.SuspendLayout()
        Me.CommandBarToolbox.SuspendLayout()
        Me.CommandBarBrowser.SuspendLayout()
        Me.CommandBarXML.SuspendLayout()
        Me.CommandBarNetScripts.SuspendLayout()
        Me.CommandBarScripts.SuspendLayout()
        Me.PanelSmallLeft.SuspendLayout()
        Me.PopupControlMyCode.SuspendLayout()
        Me.PanelScriptsInside.SuspendLayout()
        Me.MagneticPanel3.SuspendLayout()
        Me.MagneticPanelCustEditor.SuspendLayout()
        Me.MagneticPanel2.SuspendLayout()
        Me.MagneticPanelDateTime.SuspendLayout()
        Me.MagneticPanelBackcolorTools.SuspendLayout()
        Me.MagneticPanelCodeTools.SuspendLayout()
        Me.MagneticPanelImeMode.SuspendLayout()
        Me.MagneticPanel1.SuspendLayout()
        Me.PanelTools.SuspendLayout()
        Me.PanelTaskMgr.SuspendLayout()
        Me.XpTaskPage1.SuspendLayout()
        Me.PanelSerices.SuspendLayout()
        Me.XpTaskPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelRegEx.SuspendLayout()
        Me.XpTaskPage3.SuspendLayout()
        Me.PanelSysTools.SuspendLayout()
        Me.XpTaskPage4.SuspendLayout()
        Me.buttonEdit2.SuspendLayout()
        Me.PanelReplace.SuspendLayout()
        Me.XpTaskPage5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.XpTaskPage6.SuspendLayout()
        Me.PanelAssemblies.SuspendLayout()
        Me.XpTaskPage7.SuspendLayout()
        Me.XpTaskPaneSysTools.SuspendLayout()
        Me.PanelCode.SuspendLayout()
        Me.PanelSyntax.SuspendLayout()
        Me.PanelFiles.SuspendLayout()
        Me.PanelHelp.SuspendLayout()
        Me.PanelControls.SuspendLayout()
        Me.PanelScripts.SuspendLayout()
        Me.PanelSymbols.SuspendLayout()
        Me.PanelOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem8, Me.MenuItemRecentFiles, Me.MenuItem139, Me.MenuItem140, Me.MenuItem35, Me.MenuItem10, Me.MenuItem36, Me.MenuItem12})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem90, Me.MenuItem6, Me.MenuItem43, Me.MenuItem50, Me.MenuItem44, Me.MenuItem45, Me.MenuItem39, Me.MenuItem40, Me.MenuItem41, Me.MenuItem42, Me.MenuItem46, Me.MenuItem47, Me.MenuItem48, Me.MenuItem49, Me.MenuItem51, Me.MenuItem91, Me.MenuItem11, Me.MenuItem13, Me.MenuItem85, Me.MenuItem89, Me.MenuItem157, Me.MenuItem14, Me.MenuItem7, Me.MenuItem9, Me.MenuItem34})
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&New"
        '
        'MenuItem90
        '
        Me.MenuItem90.Index = 0
        Me.MenuItem90.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItem90.Text = "&Blank Document"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuItem43
        '
        Me.MenuItem43.Index = 2
        Me.MenuItem43.Text = "HTML Page"
        '
        'MenuItem50
        '
        Me.MenuItem50.Index = 3
        Me.MenuItem50.Text = "XHTML Page"
        '
        'MenuItem44
        '
        Me.MenuItem44.Index = 4
        Me.MenuItem44.Text = "JavaScript Page"
        '
        'MenuItem45
        '
        Me.MenuItem45.Index = 5
        Me.MenuItem45.Text = "JScript Page"
        '
        'MenuItem39
        '
        Me.MenuItem39.Index = 6
        Me.MenuItem39.Text = "ASP Page (VBScript)"
        '
        'MenuItem40
        '
        Me.MenuItem40.Index = 7
        Me.MenuItem40.Text = "ASP Page (JScript)"
        '
        'MenuItem41
        '
        Me.MenuItem41.Index = 8
        Me.MenuItem41.Text = "ASP.NET Page"
        '
        'MenuItem42
        '
        Me.MenuItem42.Index = 9
        Me.MenuItem42.Text = "ColdFusion Page"
        '
        'MenuItem46
        '
        Me.MenuItem46.Index = 10
        Me.MenuItem46.Text = "JSP Page"
        '
        'MenuItem47
        '
        Me.MenuItem47.Index = 11
        Me.MenuItem47.Text = "PHP Page"
        '
        'MenuItem48
        '
        Me.MenuItem48.Index = 12
        Me.MenuItem48.Text = "XML Document"
        '
        'MenuItem49
        '
        Me.MenuItem49.Index = 13
        Me.MenuItem49.Text = "XSLT Style Sheet"
        '
        'MenuItem51
        '
        Me.MenuItem51.Index = 14
        Me.MenuItem51.Text = "XSD Schema"
        '
        'MenuItem91
        '
        Me.MenuItem91.Index = 15
        Me.MenuItem91.Text = "Rich Text Document"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 16
        Me.MenuItem11.Text = "ActionScript File"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 17
        Me.MenuItem13.Text = "-"
        '
        'MenuItem85
        '
        Me.MenuItem85.Index = 18
        Me.MenuItem85.Text = "Windows Script Host File"
        '
        'MenuItem89
        '
        Me.MenuItem89.Index = 19
        Me.MenuItem89.Text = "Batch File"
        '
        'MenuItem157
        '
        Me.MenuItem157.Index = 20
        Me.MenuItem157.Text = "KiXtart Script"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 21
        Me.MenuItem14.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem55, Me.MenuItem56, Me.MenuItem57, Me.MenuItem58, Me.MenuItem59, Me.MenuItem60, Me.MenuItem61, Me.MenuItem62, Me.MenuItem63})
        Me.MenuItem7.Index = 22
        Me.MenuItem7.Text = "C#"
        '
        'MenuItem55
        '
        Me.MenuItem55.Index = 0
        Me.MenuItem55.Text = "Windows Form"
        '
        'MenuItem56
        '
        Me.MenuItem56.Index = 1
        Me.MenuItem56.Text = "Class"
        '
        'MenuItem57
        '
        Me.MenuItem57.Index = 2
        Me.MenuItem57.Text = "User Control"
        '
        'MenuItem58
        '
        Me.MenuItem58.Index = 3
        Me.MenuItem58.Text = "Custom Control"
        '
        'MenuItem59
        '
        Me.MenuItem59.Index = 4
        Me.MenuItem59.Text = "Component"
        '
        'MenuItem60
        '
        Me.MenuItem60.Index = 5
        Me.MenuItem60.Text = "Installer Class"
        '
        'MenuItem61
        '
        Me.MenuItem61.Index = 6
        Me.MenuItem61.Text = "Web Custom Control"
        '
        'MenuItem62
        '
        Me.MenuItem62.Index = 7
        Me.MenuItem62.Text = "Windows Service"
        '
        'MenuItem63
        '
        Me.MenuItem63.Index = 8
        Me.MenuItem63.Text = "Code File"
        '
        'MenuItem9
        '
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem64, Me.MenuItem65, Me.MenuItem66, Me.MenuItem67, Me.MenuItem68, Me.MenuItem69, Me.MenuItem70, Me.MenuItem71, Me.MenuItem72})
        Me.MenuItem9.Index = 23
        Me.MenuItem9.Text = "J#"
        '
        'MenuItem64
        '
        Me.MenuItem64.Index = 0
        Me.MenuItem64.Text = "Windows Form"
        '
        'MenuItem65
        '
        Me.MenuItem65.Index = 1
        Me.MenuItem65.Text = "Class"
        '
        'MenuItem66
        '
        Me.MenuItem66.Index = 2
        Me.MenuItem66.Text = "User Control"
        '
        'MenuItem67
        '
        Me.MenuItem67.Index = 3
        Me.MenuItem67.Text = "Custom Control"
        '
        'MenuItem68
        '
        Me.MenuItem68.Index = 4
        Me.MenuItem68.Text = "Component"
        '
        'MenuItem69
        '
        Me.MenuItem69.Index = 5
        Me.MenuItem69.Text = "Installer Class"
        '
        'MenuItem70
        '
        Me.MenuItem70.Index = 6
        Me.MenuItem70.Text = "Web Custom Control"
        '
        'MenuItem71
        '
        Me.MenuItem71.Index = 7
        Me.MenuItem71.Text = "Windows Service"
        '
        'MenuItem72
        '
        Me.MenuItem72.Index = 8
        Me.MenuItem72.Text = "Code File"
        '
        'MenuItem34
        '
        Me.MenuItem34.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem73, Me.MenuItem74, Me.MenuItem75, Me.MenuItem76, Me.MenuItem77, Me.MenuItem78, Me.MenuItem79, Me.MenuItem80, Me.MenuItem81, Me.MenuItem82, Me.MenuItem83, Me.MenuItem84})
        Me.MenuItem34.Index = 24
        Me.MenuItem34.Text = "VB.NET"
        '
        'MenuItem73
        '
        Me.MenuItem73.Index = 0
        Me.MenuItem73.Text = "Windows Form"
        '
        'MenuItem74
        '
        Me.MenuItem74.Index = 1
        Me.MenuItem74.Text = "Class"
        '
        'MenuItem75
        '
        Me.MenuItem75.Index = 2
        Me.MenuItem75.Text = "Module"
        '
        'MenuItem76
        '
        Me.MenuItem76.Index = 3
        Me.MenuItem76.Text = "User Control"
        '
        'MenuItem77
        '
        Me.MenuItem77.Index = 4
        Me.MenuItem77.Text = "Custom Control"
        '
        'MenuItem78
        '
        Me.MenuItem78.Index = 5
        Me.MenuItem78.Text = "Assembly Info"
        '
        'MenuItem79
        '
        Me.MenuItem79.Index = 6
        Me.MenuItem79.Text = "Component"
        '
        'MenuItem80
        '
        Me.MenuItem80.Index = 7
        Me.MenuItem80.Text = "Installer Class"
        '
        'MenuItem81
        '
        Me.MenuItem81.Index = 8
        Me.MenuItem81.Text = "Web Custom Control"
        '
        'MenuItem82
        '
        Me.MenuItem82.Index = 9
        Me.MenuItem82.Text = "Windows Service"
        '
        'MenuItem83
        '
        Me.MenuItem83.Index = 10
        Me.MenuItem83.Text = "Code File"
        '
        'MenuItem84
        '
        Me.MenuItem84.Index = 11
        Me.MenuItem84.Text = "Console Application"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.MergeOrder = 1
        Me.MenuItem8.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem8.Text = "&Open..."
        '
        'MenuItemRecentFiles
        '
        Me.MenuItemRecentFiles.Index = 2
        Me.MenuItemRecentFiles.MergeOrder = 2
        Me.MenuItemRecentFiles.Text = "Recent &Files"
        '
        'MenuItem139
        '
        Me.MenuItem139.Index = 3
        Me.MenuItem139.MergeOrder = 5
        Me.MenuItem139.Text = "Save A&ll"
        '
        'MenuItem140
        '
        Me.MenuItem140.Index = 4
        Me.MenuItem140.MergeOrder = 6
        Me.MenuItem140.Text = "Close All"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 5
        Me.MenuItem35.MergeOrder = 10
        Me.MenuItem35.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 6
        Me.MenuItem10.MergeOrder = 11
        Me.MenuItem10.Text = "F&TP Client"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 7
        Me.MenuItem36.MergeOrder = 15
        Me.MenuItem36.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 8
        Me.MenuItem12.MergeOrder = 16
        Me.MenuItem12.Text = "E&xit"
        '
        'MenuItem4
        '
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem23, Me.MenuItem194, Me.MenuItem37, Me.MenuItem201, Me.MenuItem38, Me.MenuItem52, Me.MenuItem92, Me.MenuItem88})
        Me.MenuItem4.Index = 1
        Me.MenuItem4.MergeOrder = 2
        Me.MenuItem4.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem4.Text = "&View"
        '
        'MenuItem15
        '
        Me.MenuItem15.Checked = True
        Me.MenuItem15.Index = 0
        Me.MenuItem15.Text = "&My Code"
        '
        'MenuItem16
        '
        Me.MenuItem16.Checked = True
        Me.MenuItem16.Index = 1
        Me.MenuItem16.Text = "&Controls"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "&Files"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 3
        Me.MenuItem18.Text = "&Scripts"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 4
        Me.MenuItem19.Text = "S&ymbols"
        '
        'MenuItem20
        '
        Me.MenuItem20.Checked = True
        Me.MenuItem20.Index = 5
        Me.MenuItem20.Text = "Synta&x"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 6
        Me.MenuItem21.Text = "System &Tools"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 7
        Me.MenuItem22.Text = "T&ools"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 8
        Me.MenuItem23.Text = "&Help"
        '
        'MenuItem194
        '
        Me.MenuItem194.Index = 9
        Me.MenuItem194.Text = "&Output"
        '
        'MenuItem37
        '
        Me.MenuItem37.Index = 10
        Me.MenuItem37.Text = "-"
        '
        'MenuItem201
        '
        Me.MenuItem201.Index = 11
        Me.MenuItem201.Text = "&Restore Docking Layout"
        '
        'MenuItem38
        '
        Me.MenuItem38.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem24, Me.MenuItem87, Me.MenuItem93, Me.MenuItem131, Me.MenuItem151, Me.MenuItem147, Me.MenuItem152, Me.MenuItem153, Me.MenuItem154})
        Me.MenuItem38.Index = 12
        Me.MenuItem38.Text = "Tool&bars"
        '
        'MenuItem24
        '
        Me.MenuItem24.Checked = True
        Me.MenuItem24.Index = 0
        Me.MenuItem24.Text = "Standard"
        '
        'MenuItem87
        '
        Me.MenuItem87.Checked = True
        Me.MenuItem87.Index = 1
        Me.MenuItem87.Text = "Editor Tools"
        '
        'MenuItem93
        '
        Me.MenuItem93.Checked = True
        Me.MenuItem93.Index = 2
        Me.MenuItem93.Text = "Window View"
        '
        'MenuItem131
        '
        Me.MenuItem131.Checked = True
        Me.MenuItem131.Index = 3
        Me.MenuItem131.Text = "Build"
        '
        'MenuItem151
        '
        Me.MenuItem151.Checked = True
        Me.MenuItem151.Index = 4
        Me.MenuItem151.Text = "Toolbox"
        '
        'MenuItem147
        '
        Me.MenuItem147.Checked = True
        Me.MenuItem147.Index = 5
        Me.MenuItem147.Text = "Browser"
        '
        'MenuItem152
        '
        Me.MenuItem152.Checked = True
        Me.MenuItem152.Index = 6
        Me.MenuItem152.Text = "XML"
        '
        'MenuItem153
        '
        Me.MenuItem153.Checked = True
        Me.MenuItem153.Index = 7
        Me.MenuItem153.Text = ".NET Scripts"
        '
        'MenuItem154
        '
        Me.MenuItem154.Checked = True
        Me.MenuItem154.Index = 8
        Me.MenuItem154.Text = "Scripts"
        '
        'MenuItem52
        '
        Me.MenuItem52.Index = 13
        Me.MenuItem52.Text = "-"
        '
        'MenuItem92
        '
        Me.MenuItem92.Index = 14
        Me.MenuItem92.Text = "&Preview in Browser"
        '
        'MenuItem88
        '
        Me.MenuItem88.Index = 15
        Me.MenuItem88.Text = "Preview in &External Browser"
        '
        'MenuItem54
        '
        Me.MenuItem54.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem146, Me.MenuItem170, Me.MenuItem163, Me.MenuItem149, Me.MenuItem148, Me.MenuItem141, Me.MenuItem197, Me.MenuItem198, Me.MenuItem142, Me.MenuItem143, Me.MenuItem145, Me.MenuItem173, Me.MenuItem3})
        Me.MenuItem54.Index = 2
        Me.MenuItem54.MergeOrder = 3
        Me.MenuItem54.MergeType = System.Windows.Forms.MenuMerge.MergeItems
        Me.MenuItem54.Text = "&Tools"
        '
        'MenuItem146
        '
        Me.MenuItem146.Index = 0
        Me.MenuItem146.MergeOrder = 10
        Me.MenuItem146.Text = "&File Compare"
        '
        'MenuItem170
        '
        Me.MenuItem170.Index = 1
        Me.MenuItem170.MergeOrder = 11
        Me.MenuItem170.Text = "F&older / File Compare"
        '
        'MenuItem163
        '
        Me.MenuItem163.Index = 2
        Me.MenuItem163.MergeOrder = 12
        Me.MenuItem163.Text = "&Class Generator"
        '
        'MenuItem149
        '
        Me.MenuItem149.Index = 3
        Me.MenuItem149.MergeOrder = 13
        Me.MenuItem149.Text = "&MessageBox Wizard"
        '
        'MenuItem148
        '
        Me.MenuItem148.Index = 4
        Me.MenuItem148.MergeOrder = 14
        Me.MenuItem148.Text = "&HTML Download"
        '
        'MenuItem141
        '
        Me.MenuItem141.Index = 5
        Me.MenuItem141.MergeOrder = 15
        Me.MenuItem141.Text = "-"
        '
        'MenuItem197
        '
        Me.MenuItem197.Index = 6
        Me.MenuItem197.MergeOrder = 16
        Me.MenuItem197.Text = "&WYSIWYG Editor"
        '
        'MenuItem198
        '
        Me.MenuItem198.Index = 7
        Me.MenuItem198.MergeOrder = 17
        Me.MenuItem198.Text = "&Send to WYSIWYG Editor"
        '
        'MenuItem142
        '
        Me.MenuItem142.Index = 8
        Me.MenuItem142.MergeOrder = 18
        Me.MenuItem142.Text = "-"
        '
        'MenuItem143
        '
        Me.MenuItem143.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem150, Me.MenuItem160, Me.MenuItem190, Me.MenuItem161, Me.MenuItem159})
        Me.MenuItem143.Index = 9
        Me.MenuItem143.MergeOrder = 19
        Me.MenuItem143.Text = "&XML"
        '
        'MenuItem150
        '
        Me.MenuItem150.Index = 0
        Me.MenuItem150.Text = "XML &Editor"
        '
        'MenuItem160
        '
        Me.MenuItem160.Index = 1
        Me.MenuItem160.Text = "XML &Schema Validator"
        '
        'MenuItem190
        '
        Me.MenuItem190.Index = 2
        Me.MenuItem190.Text = "XS&D Schema Editor"
        '
        'MenuItem161
        '
        Me.MenuItem161.Index = 3
        Me.MenuItem161.Text = "XML &Query"
        '
        'MenuItem159
        '
        Me.MenuItem159.Index = 4
        Me.MenuItem159.Text = "XML &Zip"
        '
        'MenuItem145
        '
        Me.MenuItem145.Index = 10
        Me.MenuItem145.MergeOrder = 20
        Me.MenuItem145.Text = "-"
        '
        'MenuItem173
        '
        Me.MenuItem173.Index = 11
        Me.MenuItem173.MergeOrder = 21
        Me.MenuItem173.Text = "S&ystem Tools"
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = False
        Me.MenuItem3.Index = 12
        Me.MenuItem3.MergeOrder = 22
        Me.MenuItem3.Text = "&Assembly Information"
        '
        'MenuItem53
        '
        Me.MenuItem53.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem86, Me.MenuItem144, Me.MenuItem165, Me.MenuItem184, Me.MenuItem185, Me.MenuItem187, Me.MenuItem188})
        Me.MenuItem53.Index = 3
        Me.MenuItem53.MergeOrder = 4
        Me.MenuItem53.Text = "&Run"
        '
        'MenuItem86
        '
        Me.MenuItem86.Index = 0
        Me.MenuItem86.Text = "&VBScript"
        '
        'MenuItem144
        '
        Me.MenuItem144.Index = 1
        Me.MenuItem144.Text = "&JScript"
        '
        'MenuItem165
        '
        Me.MenuItem165.Index = 2
        Me.MenuItem165.Text = "&Batch File"
        '
        'MenuItem184
        '
        Me.MenuItem184.Index = 3
        Me.MenuItem184.Text = "-"
        '
        'MenuItem185
        '
        Me.MenuItem185.Index = 4
        Me.MenuItem185.Text = "&KiXtart"
        '
        'MenuItem187
        '
        Me.MenuItem187.Index = 5
        Me.MenuItem187.Text = "&Rexx"
        '
        'MenuItem188
        '
        Me.MenuItem188.Index = 6
        Me.MenuItem188.Text = "&PHP"
        '
        'MenuItem5
        '
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem25, Me.MenuItem26, Me.MenuItem27, Me.MenuItem29, Me.MenuItem28, Me.MenuItem30})
        Me.MenuItem5.Index = 4
        Me.MenuItem5.MergeOrder = 5
        Me.MenuItem5.Text = "&Window"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 0
        Me.MenuItem25.Text = "Tile &Horizontal"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 1
        Me.MenuItem26.Text = "Tile &Vertical"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 2
        Me.MenuItem27.Text = "&Cascade"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 3
        Me.MenuItem29.Text = "&Arrange Icons"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 4
        Me.MenuItem28.Text = "-"
        '
        'MenuItem30
        '
        Me.MenuItem30.Checked = True
        Me.MenuItem30.Index = 5
        Me.MenuItem30.Text = "&Tabbed Windows"
        '
        'MenuItem155
        '
        Me.MenuItem155.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem32, Me.MenuItem33, Me.MenuItem158, Me.MenuItem195, Me.MenuItem196, Me.MenuItem31})
        Me.MenuItem155.Index = 5
        Me.MenuItem155.MergeOrder = 6
        Me.MenuItem155.Text = "&Help"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 0
        Me.MenuItem32.Text = "VeldaZa &Web Site"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 1
        Me.MenuItem33.Text = "&Purchase VeldaZa"
        '
        'MenuItem158
        '
        Me.MenuItem158.Index = 2
        Me.MenuItem158.Text = "-"
        '
        'MenuItem195
        '
        Me.MenuItem195.Index = 3
        Me.MenuItem195.Text = "&Register VeldaZa..."
        '
        'MenuItem196
        '
        Me.MenuItem196.Index = 4
        Me.MenuItem196.Text = "-"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 5
        Me.MenuItem31.Text = "&About VeldaZa"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem4, Me.MenuItem54, Me.MenuItem53, Me.MenuItem5, Me.MenuItem155})
        '
        'MenuItem178
        '
        Me.MenuItem178.Index = 0
        Me.MenuItem178.Text = "&Open"
        '
        'MenuItem177
        '
        Me.MenuItem177.Index = 1
        Me.MenuItem177.Text = "&Insert into Document"
        '
        'MenuItem162
        '
        Me.MenuItem162.Index = 2
        Me.MenuItem162.Text = "-"
        '
        'MenuItem174
        '
        Me.MenuItem174.Index = 3
        Me.MenuItem174.Text = "New &File"
        '
        'MenuItem175
        '
        Me.MenuItem175.Index = 4
        Me.MenuItem175.Text = "New F&older"
        '
        'MenuItem176
        '
        Me.MenuItem176.Index = 5
        Me.MenuItem176.Text = "&Delete"
        '
        'MenuItem164
        '
        Me.MenuItem164.Index = 6
        Me.MenuItem164.Text = "-"
        '
        'MenuItem179
        '
        Me.MenuItem179.Index = 7
        Me.MenuItem179.Text = "&Save"
        '
        'MenuItem180
        '
        Me.MenuItem180.Index = 8
        Me.MenuItem180.Text = "Save &As..."
        '
        'MenuItem166
        '
        Me.MenuItem166.Index = 9
        Me.MenuItem166.Text = "-"
        '
        'MenuItem181
        '
        Me.MenuItem181.Index = 10
        Me.MenuItem181.Text = "Cu&t"
        '
        'MenuItem182
        '
        Me.MenuItem182.Index = 11
        Me.MenuItem182.Text = "&Copy"
        '
        'MenuItem183
        '
        Me.MenuItem183.Index = 12
        Me.MenuItem183.Text = "&Paste"
        '
        'MenuItem192
        '
        Me.MenuItem192.Index = 13
        Me.MenuItem192.Text = "-"
        '
        'MenuItem191
        '
        Me.MenuItem191.Index = 14
        Me.MenuItem191.Text = "Select &All"
        '
        'MenuItem193
        '
        Me.MenuItem193.Index = 15
        Me.MenuItem193.Text = "C&lear"
        '
        'ContextMenuMyCode
        '
        Me.ContextMenuMyCode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem178, Me.MenuItem177, Me.MenuItem162, Me.MenuItem174, Me.MenuItem175, Me.MenuItem176, Me.MenuItem164, Me.MenuItem179, Me.MenuItem180, Me.MenuItem166, Me.MenuItem181, Me.MenuItem182, Me.MenuItem183, Me.MenuItem192, Me.MenuItem191, Me.MenuItem193})
        '
        'MenuItem171
        '
        Me.MenuItem171.Index = 0
        Me.MenuItem171.Text = "&Open"
        '
        'MenuItem172
        '
        Me.MenuItem172.Index = 1
        Me.MenuItem172.Text = "&Run with Associated Program"
        '
        'ContextMenuFileListBox
        '
        Me.ContextMenuFileListBox.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem171, Me.MenuItem172})
        '
        'ToolBarButtonStanNew
        '
        Me.ToolBarButtonStanNew.Text = "New"
        Me.ToolBarButtonStanNew.ToolTipText = "New Document"
        '
        'ToolBarButtonStanOpen
        '
        Me.ToolBarButtonStanOpen.Text = "Open"
        '
        'ToolBarButtonStanSave
        '
        Me.ToolBarButtonStanSave.Text = "Save"
        '
        'ToolBarButtonStanSaveAll
        '
        Me.ToolBarButtonStanSaveAll.Text = "Save All"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonStanCut
        '
        Me.ToolBarButtonStanCut.Text = "Cut"
        '
        'ToolBarButtonStanCopy
        '
        Me.ToolBarButtonStanCopy.Text = "Copy"
        '
        'ToolBarButtonStanPaste
        '
        Me.ToolBarButtonStanPaste.Text = "Paste"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonStanFind
        '
        Me.ToolBarButtonStanFind.Text = "Find"
        '
        'ToolBarButtonStanFindNext
        '
        Me.ToolBarButtonStanFindNext.Text = "Find Next"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonStanUndo
        '
        Me.ToolBarButtonStanUndo.Text = "Undo"
        '
        'ToolBarButtonStanRedo
        '
        Me.ToolBarButtonStanRedo.Text = "Redo"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonStanPrint
        '
        Me.ToolBarButtonStanPrint.Text = "Print"
        '
        'ToolBarButtonStanPrintPreview
        '
        Me.ToolBarButtonStanPrintPreview.Text = "Preview"
        Me.ToolBarButtonStanPrintPreview.ToolTipText = "Print Preview"
        '
        'ToolBarStandard
        '
        Me.ToolBarStandard.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonStanNew, Me.ToolBarButtonStanOpen, Me.ToolBarButtonStanSave, Me.ToolBarButtonStanSaveAll, Me.ToolBarButton1, Me.ToolBarButtonStanCut, Me.ToolBarButtonStanCopy, Me.ToolBarButtonStanPaste, Me.ToolBarButton2, Me.ToolBarButtonStanFind, Me.ToolBarButtonStanFindNext, Me.ToolBarButton3, Me.ToolBarButtonStanUndo, Me.ToolBarButtonStanRedo, Me.ToolBarButton4, Me.ToolBarButtonStanPrint, Me.ToolBarButtonStanPrintPreview})
        Me.ToolBarStandard.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarStandard.Divider = False
        Me.ToolBarStandard.DropDownArrows = True
        Me.ToolBarStandard.Name = "ToolBarStandard"
        Me.ToolBarStandard.ShowToolTips = True
        Me.ToolBarStandard.TabIndex = 0
        Me.ToolBarStandard.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarStandard.Wrappable = False
        '
        'PanelStandard
        '
        Me.PanelStandard.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarStandard})
        Me.PanelStandard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStandard.Name = "PanelStandard"
        Me.PanelStandard.TabIndex = 0
        '
        'ToolBarButtonToolsBookmark
        '
        Me.ToolBarButtonToolsBookmark.Text = "Bookmark"
        Me.ToolBarButtonToolsBookmark.ToolTipText = "Toggle Bookmark"
        '
        'ToolBarButtonToolsNextBookMark
        '
        Me.ToolBarButtonToolsNextBookMark.Text = "Next"
        Me.ToolBarButtonToolsNextBookMark.ToolTipText = "Next Bookmark"
        '
        'ToolBarButtonToolsPrevBookmark
        '
        Me.ToolBarButtonToolsPrevBookmark.Text = "Previous"
        Me.ToolBarButtonToolsPrevBookmark.ToolTipText = "Previous Bookmark"
        '
        'ToolBarButtonToolsRemoveBookmarks
        '
        Me.ToolBarButtonToolsRemoveBookmarks.Text = "Clear"
        Me.ToolBarButtonToolsRemoveBookmarks.ToolTipText = "Remove Bookmarks"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonToolsViewWhiteSpace
        '
        Me.ToolBarButtonToolsViewWhiteSpace.Text = "White Space"
        Me.ToolBarButtonToolsViewWhiteSpace.ToolTipText = "View White Space"
        '
        'ToolBarButtonToolsOutlining
        '
        Me.ToolBarButtonToolsOutlining.Text = "Outlining"
        '
        'ToolBarButtonToolsGoto
        '
        Me.ToolBarButtonToolsGoto.Text = "Go To"
        Me.ToolBarButtonToolsGoto.ToolTipText = "Go To Line"
        '
        'ToolBarButtonToolsBrace
        '
        Me.ToolBarButtonToolsBrace.Text = "Braces"
        Me.ToolBarButtonToolsBrace.ToolTipText = "Brace Matching"
        '
        'ToolBarButtonToolsPageUp
        '
        Me.ToolBarButtonToolsPageUp.Text = "Page Up"
        '
        'ToolBarButtonToolsPageDown
        '
        Me.ToolBarButtonToolsPageDown.Text = "Page Down"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarSmartIndentScope
        '
        Me.ToolBarSmartIndentScope.Text = "Scope Indent"
        '
        'ToolBarButtonSmartIndentOff
        '
        Me.ToolBarButtonSmartIndentOff.Text = "No Indent"
        '
        'ToolBarButtonSmartIndentOn
        '
        Me.ToolBarButtonSmartIndentOn.Text = "Smart Indent"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonSort
        '
        Me.ToolBarButtonSort.Text = "Sort"
        Me.ToolBarButtonSort.ToolTipText = "Sort Lines"
        '
        'ToolBarButtonNormalize
        '
        Me.ToolBarButtonNormalize.Text = "AutoCase"
        Me.ToolBarButtonNormalize.ToolTipText = "Normalize Keyword Case"
        '
        'ToolBarEditorTools
        '
        Me.ToolBarEditorTools.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonToolsBookmark, Me.ToolBarButtonToolsNextBookMark, Me.ToolBarButtonToolsPrevBookmark, Me.ToolBarButtonToolsRemoveBookmarks, Me.ToolBarButton5, Me.ToolBarButtonToolsViewWhiteSpace, Me.ToolBarButtonToolsOutlining, Me.ToolBarButtonToolsGoto, Me.ToolBarButtonToolsBrace, Me.ToolBarButtonToolsPageUp, Me.ToolBarButtonToolsPageDown, Me.ToolBarButton6, Me.ToolBarSmartIndentScope, Me.ToolBarButtonSmartIndentOff, Me.ToolBarButtonSmartIndentOn, Me.ToolBarButton7, Me.ToolBarButtonSort, Me.ToolBarButtonNormalize})
        Me.ToolBarEditorTools.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarEditorTools.Divider = False
        Me.ToolBarEditorTools.DropDownArrows = True
        Me.ToolBarEditorTools.Name = "ToolBarEditorTools"
        Me.ToolBarEditorTools.ShowToolTips = True
        Me.ToolBarEditorTools.TabIndex = 0
        Me.ToolBarEditorTools.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarEditorTools.Wrappable = False
        '
        'Panel3
        '
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarEditorTools})
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        Me.Panel3.TabIndex = 0
        '
        'ToolBarButtonViewCascade
        '
        Me.ToolBarButtonViewCascade.Text = "Cascade"
        '
        'ToolBarButtonViewTileVertically
        '
        Me.ToolBarButtonViewTileVertically.Text = "Tile Vertical"
        '
        'ToolBarButtonViewTileHorizontally
        '
        Me.ToolBarButtonViewTileHorizontally.Text = "Tile Horizontal"
        '
        'ToolBarButtonViewArrange
        '
        Me.ToolBarButtonViewArrange.Text = "Arrange"
        Me.ToolBarButtonViewArrange.ToolTipText = "Arrange Icons"
        '
        'ToolBarButtonViewTabbed
        '
        Me.ToolBarButtonViewTabbed.Text = "Tabbed"
        Me.ToolBarButtonViewTabbed.ToolTipText = "Tabbed Windows"
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonViewRestoreDock
        '
        Me.ToolBarButtonViewRestoreDock.Text = "Restore Panels"
        Me.ToolBarButtonViewRestoreDock.ToolTipText = "Restore Docking Layout"
        '
        'ToolBarButtonHideAll
        '
        Me.ToolBarButtonHideAll.Text = "Hide Panels"
        Me.ToolBarButtonHideAll.ToolTipText = "Hide All Panels"
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonViewPreviewPage
        '
        Me.ToolBarButtonViewPreviewPage.Text = "Preview"
        Me.ToolBarButtonViewPreviewPage.ToolTipText = "Preview in Browser"
        '
        'ToolBarButtonDHTML
        '
        Me.ToolBarButtonDHTML.Text = "DHTML"
        '
        'ToolBarWindows
        '
        Me.ToolBarWindows.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonViewCascade, Me.ToolBarButtonViewTileVertically, Me.ToolBarButtonViewTileHorizontally, Me.ToolBarButtonViewArrange, Me.ToolBarButtonViewTabbed, Me.ToolBarButton8, Me.ToolBarButtonViewRestoreDock, Me.ToolBarButtonHideAll, Me.ToolBarButton9, Me.ToolBarButtonViewPreviewPage, Me.ToolBarButtonDHTML})
        Me.ToolBarWindows.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarWindows.Divider = False
        Me.ToolBarWindows.DropDownArrows = True
        Me.ToolBarWindows.Name = "ToolBarWindows"
        Me.ToolBarWindows.ShowToolTips = True
        Me.ToolBarWindows.TabIndex = 0
        Me.ToolBarWindows.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarWindows.Wrappable = False
        '
        'PanelWindows
        '
        Me.PanelWindows.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarWindows})
        Me.PanelWindows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelWindows.Name = "PanelWindows"
        Me.PanelWindows.TabIndex = 0
        '
        'ToolBarButtonExecute
        '
        Me.ToolBarButtonExecute.Text = "Execute"
        Me.ToolBarButtonExecute.ToolTipText = "Compile and Run"
        '
        'ToolBarButtonBuild
        '
        Me.ToolBarButtonBuild.Text = "Build"
        Me.ToolBarButtonBuild.ToolTipText = "Compile"
        '
        'ToolBarNet
        '
        Me.ToolBarNet.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonExecute, Me.ToolBarButtonBuild})
        Me.ToolBarNet.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarNet.Divider = False
        Me.ToolBarNet.DropDownArrows = True
        Me.ToolBarNet.Name = "ToolBarNet"
        Me.ToolBarNet.ShowToolTips = True
        Me.ToolBarNet.TabIndex = 0
        Me.ToolBarNet.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarNet.Wrappable = False
        '
        'ComboBoxComType
        '
        Me.ComboBoxComType.Dock = System.Windows.Forms.DockStyle.Right
        Me.ComboBoxComType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxComType.Name = "ComboBoxComType"
        Me.ComboBoxComType.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxComType.TabIndex = 1
        Me.ComboBoxComType.Items.AddRange(New Object() {"C#Sharp", "VB.Net", "J#Sharp"})
        '
        'PanelBuild
        '
        Me.PanelBuild.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarNet, Me.ComboBoxComType})
        Me.PanelBuild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBuild.Name = "PanelBuild"
        Me.PanelBuild.TabIndex = 0
        '
        'ToolBarButtonMsgWiz
        '
        Me.ToolBarButtonMsgWiz.Text = "MsgBox Wizard"
        '
        'ToolBarButtonHTML
        '
        Me.ToolBarButtonHTML.Text = "HTML Download"
        '
        'ToolBarButtonFileCompare
        '
        Me.ToolBarButtonFileCompare.Text = "File Compare"
        '
        'ToolBarButtonDirFileCompare
        '
        Me.ToolBarButtonDirFileCompare.Text = "Folder Compare"
        '
        'ToolBarButtonVBClassGen
        '
        Me.ToolBarButtonVBClassGen.Text = "Class Generator"
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonWYSIWYG
        '
        Me.ToolBarButtonWYSIWYG.Text = "WYSIWYG"
        Me.ToolBarButtonWYSIWYG.ToolTipText = "WYSIWYG Editor"
        '
        'ToolBarButtonPush
        '
        Me.ToolBarButtonPush.Text = "Send to WYSIWYG"
        '
        'ToolBarToolBox
        '
        Me.ToolBarToolBox.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonMsgWiz, Me.ToolBarButtonHTML, Me.ToolBarButtonFileCompare, Me.ToolBarButtonDirFileCompare, Me.ToolBarButtonVBClassGen, Me.ToolBarButton10, Me.ToolBarButtonWYSIWYG, Me.ToolBarButtonPush})
        Me.ToolBarToolBox.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarToolBox.Divider = False
        Me.ToolBarToolBox.DropDownArrows = True
        Me.ToolBarToolBox.Name = "ToolBarToolBox"
        Me.ToolBarToolBox.ShowToolTips = True
        Me.ToolBarToolBox.TabIndex = 0
        Me.ToolBarToolBox.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarToolBox.Wrappable = False
        '
        'PanelToolsBar
        '
        Me.PanelToolsBar.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarToolBox})
        Me.PanelToolsBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelToolsBar.Name = "PanelToolsBar"
        Me.PanelToolsBar.TabIndex = 0
        '
        'ToolBarButtonBack
        '
        Me.ToolBarButtonBack.Text = "Back"
        '
        'ToolBarButtonForward
        '
        Me.ToolBarButtonForward.Text = "Forward"
        '
        'ToolBarButtonStop
        '
        Me.ToolBarButtonStop.Text = "Stop"
        '
        'ToolBarButtonRefresh
        '
        Me.ToolBarButtonRefresh.Text = "Refresh"
        '
        'ToolBarButtonHome
        '
        Me.ToolBarButtonHome.Text = "Home"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonGo
        '
        Me.ToolBarButtonGo.Text = "Go"
        '
        'ToolBarButtonIE
        '
        Me.ToolBarButtonIE.Text = "External"
        Me.ToolBarButtonIE.ToolTipText = "Open in External Browser"
        '
        'ToolBarBrowse
        '
        Me.ToolBarBrowse.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonBack, Me.ToolBarButtonForward, Me.ToolBarButtonStop, Me.ToolBarButtonRefresh, Me.ToolBarButtonHome, Me.ToolBarButton11, Me.ToolBarButtonGo, Me.ToolBarButtonIE})
        Me.ToolBarBrowse.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarBrowse.Divider = False
        Me.ToolBarBrowse.DropDownArrows = True
        Me.ToolBarBrowse.Name = "ToolBarBrowse"
        Me.ToolBarBrowse.ShowToolTips = True
        Me.ToolBarBrowse.TabIndex = 0
        Me.ToolBarBrowse.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarBrowse.Wrappable = False
        '
        'ComboBoxNav
        '
        Me.ComboBoxNav.Dock = System.Windows.Forms.DockStyle.Right
        Me.ComboBoxNav.Name = "ComboBoxNav"
        Me.ComboBoxNav.Size = New System.Drawing.Size(360, 21)
        Me.ComboBoxNav.TabIndex = 1
        '
        'PanelBrowse
        '
        Me.PanelBrowse.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarBrowse, Me.ComboBoxNav})
        Me.PanelBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBrowse.Name = "PanelBrowse"
        Me.PanelBrowse.TabIndex = 0
        '
        'ToolBarButtonXMLSchemaVal
        '
        Me.ToolBarButtonXMLSchemaVal.Text = "Validate"
        Me.ToolBarButtonXMLSchemaVal.ToolTipText = "XML Schema Validator"
        '
        'ToolBarButtonXMLEditor
        '
        Me.ToolBarButtonXMLEditor.Text = "XML Editor"
        '
        'ToolBarButtonXSDSchemaEditor
        '
        Me.ToolBarButtonXSDSchemaEditor.Text = "XSD Editor"
        Me.ToolBarButtonXSDSchemaEditor.ToolTipText = "XSD Schema Editor"
        '
        'ToolBarButtonXMLQuery
        '
        Me.ToolBarButtonXMLQuery.Text = "Query"
        Me.ToolBarButtonXMLQuery.ToolTipText = "XML Query"
        '
        'ToolBarButtonXMLZip
        '
        Me.ToolBarButtonXMLZip.Text = "XMLZip"
        '
        'ToolBarButtonZIPtoXML
        '
        Me.ToolBarButtonZIPtoXML.Text = "ZIP to XML"
        '
        'ToolBarXML
        '
        Me.ToolBarXML.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonXMLSchemaVal, Me.ToolBarButtonXMLEditor, Me.ToolBarButtonXSDSchemaEditor, Me.ToolBarButtonXMLQuery, Me.ToolBarButtonXMLZip, Me.ToolBarButtonZIPtoXML})
        Me.ToolBarXML.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarXML.Divider = False
        Me.ToolBarXML.DropDownArrows = True
        Me.ToolBarXML.Name = "ToolBarXML"
        Me.ToolBarXML.ShowToolTips = True
        Me.ToolBarXML.TabIndex = 0
        Me.ToolBarXML.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarXML.Wrappable = False
        '
        'PanelXMLTools
        '
        Me.PanelXMLTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarXML})
        Me.PanelXMLTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelXMLTools.Name = "PanelXMLTools"
        Me.PanelXMLTools.TabIndex = 0
        '
        'ToolBarButtonEldator
        '
        Me.ToolBarButtonEldator.Text = "Eldator"
        Me.ToolBarButtonEldator.ToolTipText = "Run with Eldator"
        '
        'ToolBarButtonNScript
        '
        Me.ToolBarButtonNScript.Text = "NScript"
        Me.ToolBarButtonNScript.ToolTipText = "Run with NScript"
        '
        'ToolBarNetScripts
        '
        Me.ToolBarNetScripts.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonEldator, Me.ToolBarButtonNScript})
        Me.ToolBarNetScripts.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarNetScripts.Divider = False
        Me.ToolBarNetScripts.DropDownArrows = True
        Me.ToolBarNetScripts.Name = "ToolBarNetScripts"
        Me.ToolBarNetScripts.ShowToolTips = True
        Me.ToolBarNetScripts.TabIndex = 0
        Me.ToolBarNetScripts.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarNetScripts.Wrappable = False
        '
        'ComboBoxScriptType
        '
        Me.ComboBoxScriptType.Dock = System.Windows.Forms.DockStyle.Right
        Me.ComboBoxScriptType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxScriptType.Name = "ComboBoxScriptType"
        Me.ComboBoxScriptType.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxScriptType.TabIndex = 1
        Me.ComboBoxScriptType.Items.AddRange(New Object() {"VB.Net", "C#Sharp", "J#Sharp", "Java", "PSF"})
        '
        'PanelNetScripts
        '
        Me.PanelNetScripts.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarNetScripts, Me.ComboBoxScriptType})
        Me.PanelNetScripts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNetScripts.Name = "PanelNetScripts"
        Me.PanelNetScripts.TabIndex = 0
        '
        'ToolBarButtonRunVBScript
        '
        Me.ToolBarButtonRunVBScript.Text = "VBScript"
        Me.ToolBarButtonRunVBScript.ToolTipText = "Run VBScript"
        '
        'ToolBarButtonRunJavaScript
        '
        Me.ToolBarButtonRunJavaScript.Text = "JScript"
        Me.ToolBarButtonRunJavaScript.ToolTipText = "Run JScript"
        '
        'ToolBarButtonBatch
        '
        Me.ToolBarButtonBatch.Text = "Batch"
        Me.ToolBarButtonBatch.ToolTipText = "Run Batch File"
        '
        'ToolBarButtonRunKiXtart
        '
        Me.ToolBarButtonRunKiXtart.Text = "KiXtart"
        Me.ToolBarButtonRunKiXtart.ToolTipText = "Run KiXtart"
        '
        'ToolBarButtonRunPHP
        '
        Me.ToolBarButtonRunPHP.Text = "PHP"
        Me.ToolBarButtonRunPHP.ToolTipText = "Run PHP"
        '
        'ToolBarButtonRunRexx
        '
        Me.ToolBarButtonRunRexx.Text = "Rexx"
        Me.ToolBarButtonRunRexx.ToolTipText = "Run Rexx"
        '
        'ToolBarButtonRunPerl
        '
        Me.ToolBarButtonRunPerl.Text = "Perl"
        Me.ToolBarButtonRunPerl.ToolTipText = "Run Perl"
        '
        'ToolBarButtonGeneralExecute
        '
        Me.ToolBarButtonGeneralExecute.Text = "Run"
        Me.ToolBarButtonGeneralExecute.ToolTipText = "Run with Associated Program"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButtonExitVBScript
        '
        Me.ToolBarButtonExitVBScript.Text = "Stop"
        Me.ToolBarButtonExitVBScript.ToolTipText = "Stop Script Host"
        '
        'ToolBarScripts
        '
        Me.ToolBarScripts.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButtonRunVBScript, Me.ToolBarButtonRunJavaScript, Me.ToolBarButtonBatch, Me.ToolBarButtonRunKiXtart, Me.ToolBarButtonRunPHP, Me.ToolBarButtonRunRexx, Me.ToolBarButtonRunPerl, Me.ToolBarButtonGeneralExecute, Me.ToolBarButton12, Me.ToolBarButtonExitVBScript})
        Me.ToolBarScripts.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBarScripts.Divider = False
        Me.ToolBarScripts.DropDownArrows = True
        Me.ToolBarScripts.Name = "ToolBarScripts"
        Me.ToolBarScripts.ShowToolTips = True
        Me.ToolBarScripts.TabIndex = 0
        Me.ToolBarScripts.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right
        Me.ToolBarScripts.Wrappable = False
        '
        'ComboBoxScripts
        '
        Me.ComboBoxScripts.Dock = System.Windows.Forms.DockStyle.Right
        Me.ComboBoxScripts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxScripts.Name = "ComboBoxScripts"
        Me.ComboBoxScripts.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxScripts.TabIndex = 1
        Me.ComboBoxScripts.Items.AddRange(New Object() {"CScript", "WScript"})
        '
        'PanelExeScripts
        '
        Me.PanelExeScripts.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBarScripts, Me.ComboBoxScripts})
        Me.PanelExeScripts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExeScripts.Name = "PanelExeScripts"
        Me.PanelExeScripts.TabIndex = 0
        '
        'CommandBarStandard
        '
        Me.CommandBarStandard.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelStandard})
        Me.CommandBarStandard.DisableFloating = True
        Me.CommandBarStandard.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarStandard.HideChevron = True
        Me.CommandBarStandard.HideDropDownButton = True
        Me.CommandBarStandard.MinHeight = 26
        Me.CommandBarStandard.Name = "CommandBarStandard"
        Me.CommandBarStandard.RowIndex = 0
        Me.CommandBarStandard.TabIndex = 0
        Me.CommandBarStandard.TabStop = False
        Me.CommandBarStandard.Text = "Standard"
        '
        'CommandBarEditorTools
        '
        Me.CommandBarEditorTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3})
        Me.CommandBarEditorTools.DisableFloating = True
        Me.CommandBarEditorTools.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarEditorTools.HideChevron = True
        Me.CommandBarEditorTools.HideDropDownButton = True
        Me.CommandBarEditorTools.MinHeight = 26
        Me.CommandBarEditorTools.Name = "CommandBarEditorTools"
        Me.CommandBarEditorTools.RowIndex = 1
        Me.CommandBarEditorTools.TabIndex = 1
        Me.CommandBarEditorTools.TabStop = False
        Me.CommandBarEditorTools.Text = "Editor Tools"
        '
        'CommandBarWinView
        '
        Me.CommandBarWinView.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelWindows})
        Me.CommandBarWinView.DisableFloating = True
        Me.CommandBarWinView.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarWinView.HideChevron = True
        Me.CommandBarWinView.HideDropDownButton = True
        Me.CommandBarWinView.MinHeight = 26
        Me.CommandBarWinView.Name = "CommandBarWinView"
        Me.CommandBarWinView.RowIndex = 2
        Me.CommandBarWinView.TabIndex = 2
        Me.CommandBarWinView.TabStop = False
        Me.CommandBarWinView.Text = "Window View"
        '
        'CommandBarBuild
        '
        Me.CommandBarBuild.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelBuild})
        Me.CommandBarBuild.DisableFloating = True
        Me.CommandBarBuild.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarBuild.HideChevron = True
        Me.CommandBarBuild.HideDropDownButton = True
        Me.CommandBarBuild.MinHeight = 26
        Me.CommandBarBuild.Name = "CommandBarBuild"
        Me.CommandBarBuild.RowIndex = 3
        Me.CommandBarBuild.TabIndex = 3
        Me.CommandBarBuild.TabStop = False
        Me.CommandBarBuild.Text = "Build"
        '
        'CommandBarToolbox
        '
        Me.CommandBarToolbox.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelToolsBar})
        Me.CommandBarToolbox.DisableFloating = True
        Me.CommandBarToolbox.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarToolbox.HideChevron = True
        Me.CommandBarToolbox.HideDropDownButton = True
        Me.CommandBarToolbox.MinHeight = 26
        Me.CommandBarToolbox.Name = "CommandBarToolbox"
        Me.CommandBarToolbox.RowIndex = 4
        Me.CommandBarToolbox.TabIndex = 4
        Me.CommandBarToolbox.TabStop = False
        Me.CommandBarToolbox.Text = "Toolbox"
        '
        'CommandBarBrowser
        '
        Me.CommandBarBrowser.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelBrowse})
        Me.CommandBarBrowser.DisableFloating = True
        Me.CommandBarBrowser.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarBrowser.HideChevron = True
        Me.CommandBarBrowser.HideDropDownButton = True
        Me.CommandBarBrowser.MinHeight = 26
        Me.CommandBarBrowser.Name = "CommandBarBrowser"
        Me.CommandBarBrowser.RowIndex = 5
        Me.CommandBarBrowser.TabIndex = 5
        Me.CommandBarBrowser.TabStop = False
        Me.CommandBarBrowser.Text = "Browser"
        '
        'CommandBarXML
        '
        Me.CommandBarXML.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelXMLTools})
        Me.CommandBarXML.DisableFloating = True
        Me.CommandBarXML.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarXML.HideChevron = True
        Me.CommandBarXML.HideDropDownButton = True
        Me.CommandBarXML.MinHeight = 26
        Me.CommandBarXML.Name = "CommandBarXML"
        Me.CommandBarXML.RowIndex = 6
        Me.CommandBarXML.TabIndex = 6
        Me.CommandBarXML.TabStop = False
        Me.CommandBarXML.Text = "XML"
        '
        'CommandBarNetScripts
        '
        Me.CommandBarNetScripts.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelNetScripts})
        Me.CommandBarNetScripts.DisableFloating = True
        Me.CommandBarNetScripts.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarNetScripts.HideChevron = True
        Me.CommandBarNetScripts.HideDropDownButton = True
        Me.CommandBarNetScripts.MinHeight = 26
        Me.CommandBarNetScripts.Name = "CommandBarNetScripts"
        Me.CommandBarNetScripts.RowIndex = 7
        Me.CommandBarNetScripts.TabIndex = 7
        Me.CommandBarNetScripts.TabStop = False
        Me.CommandBarNetScripts.Text = ".NET Scripts"
        '
        'CommandBarScripts
        '
        Me.CommandBarScripts.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelExeScripts})
        Me.CommandBarScripts.DisableFloating = True
        Me.CommandBarScripts.DockState = Syncfusion.Windows.Forms.Tools.CommandBarDockState.Top
        Me.CommandBarScripts.HideChevron = True
        Me.CommandBarScripts.HideDropDownButton = True
        Me.CommandBarScripts.MinHeight = 26
        Me.CommandBarScripts.Name = "CommandBarScripts"
        Me.CommandBarScripts.RowIndex = 8
        Me.CommandBarScripts.TabIndex = 8
        Me.CommandBarScripts.TabStop = False
        Me.CommandBarScripts.Text = "Scripts"
        '
        'CommandBarController1
        '
        Me.CommandBarController1.HostForm = Me
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarStandard)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarEditorTools)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarWinView)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarBuild)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarToolbox)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarBrowser)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarXML)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarNetScripts)
        Me.CommandBarController1.CommandBars.Add(Me.CommandBarScripts)
        '
        'SyntaxBoxControl1
        '
        Me.SyntaxBoxControl1.ContextMenu = Me.ContextMenuMyCode
        Me.SyntaxBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SyntaxBoxControl1.Name = "SyntaxBoxControl1"
        Me.SyntaxBoxControl1.TabIndex = 0
        '
        'ButtonOpenScript
        '
        Me.ButtonOpenScript.Location = New System.Drawing.Point(2, 2)
        Me.ButtonOpenScript.Name = "ButtonOpenScript"
        Me.ButtonOpenScript.Size = New System.Drawing.Size(72, 22)
        Me.ButtonOpenScript.TabIndex = 1
        Me.ButtonOpenScript.Text = "Open"
        '
        'ButtonInsertScript
        '
        Me.ButtonInsertScript.Location = New System.Drawing.Point(76, 2)
        Me.ButtonInsertScript.Name = "ButtonInsertScript"
        Me.ButtonInsertScript.Size = New System.Drawing.Size(72, 22)
        Me.ButtonInsertScript.TabIndex = 2
        Me.ButtonInsertScript.Text = "Insert"
        '
        'ButtonSaveScript
        '
        Me.ButtonSaveScript.Location = New System.Drawing.Point(150, 2)
        Me.ButtonSaveScript.Name = "ButtonSaveScript"
        Me.ButtonSaveScript.Size = New System.Drawing.Size(72, 22)
        Me.ButtonSaveScript.TabIndex = 3
        Me.ButtonSaveScript.Text = "Save"
        '
        'ButtonCreateScript
        '
        Me.ButtonCreateScript.Location = New System.Drawing.Point(2, 26)
        Me.ButtonCreateScript.Name = "ButtonCreateScript"
        Me.ButtonCreateScript.Size = New System.Drawing.Size(72, 22)
        Me.ButtonCreateScript.TabIndex = 4
        Me.ButtonCreateScript.Text = "Save As"
        '
        'ButtonClearScript
        '
        Me.ButtonClearScript.Location = New System.Drawing.Point(76, 26)
        Me.ButtonClearScript.Name = "ButtonClearScript"
        Me.ButtonClearScript.Size = New System.Drawing.Size(72, 22)
        Me.ButtonClearScript.TabIndex = 5
        Me.ButtonClearScript.Text = "Clear"
        '
        'ComboBoxSyntax
        '
        Me.ComboBoxSyntax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSyntax.Location = New System.Drawing.Point(2, 50)
        Me.ComboBoxSyntax.Name = "ComboBoxSyntax"
        Me.ComboBoxSyntax.Size = New System.Drawing.Size(120, 21)
        Me.ComboBoxSyntax.TabIndex = 6
        Me.ComboBoxSyntax.Items.AddRange(New Object() {"ASP", "VB.Net", "CSS", "C# Sharp", "C/C++", "Cobol", "ColdFusion", "DataFlex", "Delphi", "DOSBatch", "Fortran90", "FoxPro", "HTML", "Java", "JavaScript", "JScript", "J# Sharp", "LotusScript", "MSIL", "MySql SQL", "Oracle SQL", "Perl", "PHP", "Povray", "Python", "RTF", "SmallTalk", "SQL Server 2000", "SQL Server 7", "System Policies", "Text", "Turbo Pascal", "Tcl", "Visual Basic 6", "VBScript", "VRML 97", "XML / XSL / XSLT", "Kixtart"})
        '
        'ButtonSetSyntax
        '
        Me.ButtonSetSyntax.Location = New System.Drawing.Point(124, 50)
        Me.ButtonSetSyntax.Name = "ButtonSetSyntax"
        Me.ButtonSetSyntax.Size = New System.Drawing.Size(40, 22)
        Me.ButtonSetSyntax.TabIndex = 7
        Me.ButtonSetSyntax.Text = "Set"
        '
        'ComboCodeSize
        '
        Me.ComboCodeSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboCodeSize.Location = New System.Drawing.Point(166, 50)
        Me.ComboCodeSize.Name = "ComboCodeSize"
        Me.ComboCodeSize.Size = New System.Drawing.Size(50, 21)
        Me.ComboCodeSize.TabIndex = 8
        Me.ComboCodeSize.Items.AddRange(New Object() {"8", "9", "10", "11", "12", "14", "16", "18", "20"})
        '
        'PanelSmallLeft
        '
        Me.PanelSmallLeft.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonOpenScript, Me.ButtonInsertScript, Me.ButtonSaveScript, Me.ButtonCreateScript, Me.ButtonClearScript, Me.ComboBoxSyntax, Me.ButtonSetSyntax, Me.ComboCodeSize})
        Me.PanelSmallLeft.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSmallLeft.Name = "PanelSmallLeft"
        Me.PanelSmallLeft.Size = New System.Drawing.Size(222, 74)
        Me.PanelSmallLeft.TabIndex = 1
        '
        'PopupControlMyCode
        '
        Me.PopupControlMyCode.Controls.AddRange(New System.Windows.Forms.Control() {Me.SyntaxBoxControl1, Me.PanelSmallLeft})
        Me.PopupControlMyCode.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PopupControlMyCode.Name = "PopupControlMyCode"
        Me.PopupControlMyCode.Size = New System.Drawing.Size(222, 230)
        Me.PopupControlMyCode.TabIndex = 3
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 200
        '
        'lvwBrowser
        '
        Me.lvwBrowser.ContextMenu = Me.ContextMenuMyCode
        Me.lvwBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwBrowser.FullRowSelect = True
        Me.lvwBrowser.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwBrowser.MultiSelect = False
        Me.lvwBrowser.Name = "lvwBrowser"
        Me.lvwBrowser.SmallImageList = Me.imlListView
        Me.lvwBrowser.TabIndex = 0
        Me.lvwBrowser.View = System.Windows.Forms.View.Details
        Me.lvwBrowser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        '
        'UltraTreeCode
        '
        Me.UltraTreeCode.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTreeCode.Name = "UltraTreeCode"
        Me.UltraTreeCode.Size = New System.Drawing.Size(222, 90)
        Me.UltraTreeCode.TabIndex = 2
        UltraTreeNode2.Tag = "If  Then" & vbCrLf & "" & vbCrLf & "End If"
        UltraTreeNode2.Text = "If ... Then"
        UltraTreeNode3.Tag = "For i As Integer = 0 To 10" & vbCrLf & "" & vbCrLf & "Next"
        UltraTreeNode3.Text = "For ... Next"
        UltraTreeNode4.Tag = "Select Case " & vbCrLf & "    Case " & vbCrLf & "" & vbCrLf & "    Case Else" & vbCrLf & "" & vbCrLf & "End Select"
        UltraTreeNode4.Text = "Select Case"
        UltraTreeNode5.Tag = "Try" & vbCrLf & "" & vbCrLf & "Catch ex As Exception" & vbCrLf & "" & vbCrLf & "End Try"
        UltraTreeNode5.Text = "Try ... Catch"
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode2, UltraTreeNode3, UltraTreeNode4, UltraTreeNode5})
        UltraTreeNode1.Text = "VB.NET"
        UltraTreeNode7.Tag = "if ()" & vbCrLf & "{" & vbCrLf & "" & vbCrLf & "}"
        UltraTreeNode7.Text = "if"
        UltraTreeNode8.Tag = "for (int i = 0; i < 10; i++)" & vbCrLf & "{" & vbCrLf & "" & vbCrLf & "}"
        UltraTreeNode8.Text = "for"
        UltraTreeNode9.Tag = "switch ()" & vbCrLf & "{" & vbCrLf & "    case :" & vbCrLf & "        break;" & vbCrLf & "    default:" & vbCrLf & "        break;" & vbCrLf & "}"
        UltraTreeNode9.Text = "switch"
        UltraTreeNode10.Tag = "try" & vbCrLf & "{" & vbCrLf & "" & vbCrLf & "}" & vbCrLf & "catch (Exception ex)" & vbCrLf & "{" & vbCrLf & "" & vbCrLf & "}"
        UltraTreeNode10.Text = "try ... catch"
        UltraTreeNode6.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode7, UltraTreeNode8, UltraTreeNode9, UltraTreeNode10})
        UltraTreeNode6.Text = "C#"
        UltraTreeNode12.Tag = "<html>" & vbCrLf & "<head>" & vbCrLf & "<title></title>" & vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf & "" & vbCrLf & "</body>" & vbCrLf & "</html>"
        UltraTreeNode12.Text = "Page"
        UltraTreeNode13.Tag = "<table>" & vbCrLf & "<tr>" & vbCrLf & "<td></td>" & vbCrLf & "</tr>" & vbCrLf & "</table>"
        UltraTreeNode13.Text = "Table"
        UltraTreeNode11.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode12, UltraTreeNode13})
        UltraTreeNode11.Text = "HTML"
        Me.UltraTreeCode.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode6, UltraTreeNode11})
        '
        'ButtonInsertControls
        '
        Me.ButtonInsertControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonInsertControls.Name = "ButtonInsertControls"
        Me.ButtonInsertControls.Size = New System.Drawing.Size(222, 24)
        Me.ButtonInsertControls.TabIndex = 4
        Me.ButtonInsertControls.Text = "My Code Editor"
        '
        'GroupViewHTMLControls
        '
        Me.GroupViewHTMLControls.Name = "GroupViewHTMLControls"
        Me.GroupViewHTMLControls.TabIndex = 0
        Me.GroupViewHTMLControls.GroupViewItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupViewItem() {New Syncfusion.Windows.Forms.Tools.GroupViewItem("Label", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Text Box", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Text Area", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Password", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Button", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Submit", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Reset", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Check Box", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Radio Button", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Drop Down List", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("List Box", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("File", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Field Set", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Link", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Anchor", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Image", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Table", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Form", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Horizontal Rule", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Line Break", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Div", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DHTML Editor", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("IFrame", -1)})
        '
        'GroupBarItemHTML
        '
        Me.GroupBarItemHTML.Client = Me.GroupViewHTMLControls
        Me.GroupBarItemHTML.Text = "HTML Controls"
        '
        'GroupViewASPControls
        '
        Me.GroupViewASPControls.Name = "GroupViewASPControls"
        Me.GroupViewASPControls.TabIndex = 0
        Me.GroupViewASPControls.GroupViewItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupViewItem() {New Syncfusion.Windows.Forms.Tools.GroupViewItem("Label", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Literal", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TextBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("HyperLink", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckBoxList", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RadioButton", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RadioButtonList", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DropDownList", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Button", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("LinkButton", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ImageButton", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Image", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Panel", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PlaceHolder", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Table", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Calendar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("MxDataGrid", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DataGrid", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DataList", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Repeater", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ValidationSummary", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Xml", -1)})
        '
        'GroupBarItemASP
        '
        Me.GroupBarItemASP.Client = Me.GroupViewASPControls
        Me.GroupBarItemASP.Text = "ASP.NET Controls"
        '
        'GroupViewVBNet
        '
        Me.GroupViewVBNet.Name = "GroupViewVBNet"
        Me.GroupViewVBNet.TabIndex = 0
        Me.GroupViewVBNet.GroupViewItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupViewItem() {New Syncfusion.Windows.Forms.Tools.GroupViewItem("Button", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckedListBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ColorDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ComboBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DataGrid", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DateTimePicker", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DomainUpDown", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ErrorProvider", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("FontDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("GroupBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("HelpProvider", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("HScrollBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Label", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("LinkLabel", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListView", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListView (Columns)", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("MonthCalendar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("NumericUpDown", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("OpenFileDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PageSetupDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Panel", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PictureBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PrintDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PrintDocument", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RadioButton", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RichTextBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("SaveFileDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Splitter", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("StatusBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TabControl", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TextBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ToolBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ToolTip", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TrackBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TreeView", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("VScrollBar", -1)})
        '
        'GroupBarItemVBNet
        '
        Me.GroupBarItemVBNet.Client = Me.GroupViewVBNet
        Me.GroupBarItemVBNet.Text = "VB.NET Controls"
        '
        'GroupViewCSharp
        '
        Me.GroupViewCSharp.Name = "GroupViewCSharp"
        Me.GroupViewCSharp.TabIndex = 0
        Me.GroupViewCSharp.GroupViewItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupViewItem() {New Syncfusion.Windows.Forms.Tools.GroupViewItem("WebBrowser", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Button", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("CheckedListBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ColorDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ComboBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DataGrid", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DateTimePicker", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("DomainUpDown", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ErrorProvider", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("FontDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("GroupBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("HelpProvider", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("HScrollBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Label", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("LinkLabel", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ListView", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("MonthCalendar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("NotifyIcon", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("NumericUpDown", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("OpenFileDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PageSetupDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Panel", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PictureBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PrintDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PrintDocument", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("PrintPreviewControl", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ProgressBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RadioButton", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("RichTextBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("SaveFileDialog", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Splitter", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("StatusBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TabControl", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TextBox", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("Timer", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ToolBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("ToolTip", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TrackBar", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("TreeView", -1), New Syncfusion.Windows.Forms.Tools.GroupViewItem("VScrollBar", -1)})
        '
        'GroupBarItemCSharp
        '
        Me.GroupBarItemCSharp.Client = Me.GroupViewCSharp
        Me.GroupBarItemCSharp.Text = "C# Controls"
        '
        'GroupBarControls
        '
        Me.GroupBarControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBarControls.Name = "GroupBarControls"
        Me.GroupBarControls.TabIndex = 0
        Me.GroupBarControls.GroupBarItems.AddRange(New Syncfusion.Windows.Forms.Tools.GroupBarItem() {Me.GroupBarItemHTML, Me.GroupBarItemASP, Me.GroupBarItemVBNet, Me.GroupBarItemCSharp})
        '
        'EditControlOutput
        '
        Me.EditControlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditControlOutput.Name = "EditControlOutput"
        Me.EditControlOutput.TabIndex = 0
        '
        'FileListBox1
        '
        Me.FileListBox1.ContextMenu = Me.ContextMenuFileListBox
        Me.FileListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.TabIndex = 3
        '
        'FolderListBox1
        '
        Me.FolderListBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FolderListBox1.Name = "FolderListBox1"
        Me.FolderListBox1.Size = New System.Drawing.Size(222, 180)
        Me.FolderListBox1.TabIndex = 1
        '
        'DriveComboBox1
        '
        Me.DriveComboBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DriveComboBox1.FolderListBox = Me.FolderListBox1
        Me.DriveComboBox1.Name = "DriveComboBox1"
        Me.DriveComboBox1.TabIndex = 0
        '
        'FilterComboBox1
        '
        Me.FilterComboBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FilterComboBox1.FileListBox = Me.FileListBox1
        Me.FilterComboBox1.Name = "FilterComboBox1"
        Me.FilterComboBox1.TabIndex = 2
        '
        'ButtonVB
        '
        Me.ButtonVB.Location = New System.Drawing.Point(4, 4)
        Me.ButtonVB.Name = "ButtonVB"
        Me.ButtonVB.Size = New System.Drawing.Size(170, 22)
        Me.ButtonVB.TabIndex = 1
        Me.ButtonVB.Text = "Visual Basic"
        '
        'ButtonVBScript
        '
        Me.ButtonVBScript.Location = New System.Drawing.Point(4, 28)
        Me.ButtonVBScript.Name = "ButtonVBScript"
        Me.ButtonVBScript.Size = New System.Drawing.Size(170, 22)
        Me.ButtonVBScript.TabIndex = 2
        Me.ButtonVBScript.Text = "VBScript"
        '
        'ButtonWSH
        '
        Me.ButtonWSH.Location = New System.Drawing.Point(4, 52)
        Me.ButtonWSH.Name = "ButtonWSH"
        Me.ButtonWSH.Size = New System.Drawing.Size(170, 22)
        Me.ButtonWSH.TabIndex = 3
        Me.ButtonWSH.Text = "WSH"
        '
        'ButtonJScript
        '
        Me.ButtonJScript.Location = New System.Drawing.Point(4, 76)
        Me.ButtonJScript.Name = "ButtonJScript"
        Me.ButtonJScript.Size = New System.Drawing.Size(170, 22)
        Me.ButtonJScript.TabIndex = 4
        Me.ButtonJScript.Text = "JScript"
        '
        'JavaScriptButton
        '
        Me.JavaScriptButton.Location = New System.Drawing.Point(4, 100)
        Me.JavaScriptButton.Name = "JavaScriptButton"
        Me.JavaScriptButton.Size = New System.Drawing.Size(170, 22)
        Me.JavaScriptButton.TabIndex = 5
        Me.JavaScriptButton.Text = "JavaScript"
        '
        'ButtonPerl
        '
        Me.ButtonPerl.Location = New System.Drawing.Point(4, 124)
        Me.ButtonPerl.Name = "ButtonPerl"
        Me.ButtonPerl.Size = New System.Drawing.Size(170, 22)
        Me.ButtonPerl.TabIndex = 6
        Me.ButtonPerl.Text = "Perl"
        '
        'ButtonHTML
        '
        Me.ButtonHTML.Location = New System.Drawing.Point(4, 148)
        Me.ButtonHTML.Name = "ButtonHTML"
        Me.ButtonHTML.Size = New System.Drawing.Size(170, 22)
        Me.ButtonHTML.TabIndex = 7
        Me.ButtonHTML.Text = "HTML"
        '
        'ButtonXSLT
        '
        Me.ButtonXSLT.Location = New System.Drawing.Point(4, 172)
        Me.ButtonXSLT.Name = "ButtonXSLT"
        Me.ButtonXSLT.Size = New System.Drawing.Size(170, 22)
        Me.ButtonXSLT.TabIndex = 8
        Me.ButtonXSLT.Text = "XSLT"
        '
        'ButtonXSD
        '
        Me.ButtonXSD.Location = New System.Drawing.Point(4, 196)
        Me.ButtonXSD.Name = "ButtonXSD"
        Me.ButtonXSD.Size = New System.Drawing.Size(170, 22)
        Me.ButtonXSD.TabIndex = 9
        Me.ButtonXSD.Text = "XSD"
        '
        'ButtonWML
        '
        Me.ButtonWML.Location = New System.Drawing.Point(4, 220)
        Me.ButtonWML.Name = "ButtonWML"
        Me.ButtonWML.Size = New System.Drawing.Size(170, 22)
        Me.ButtonWML.TabIndex = 10
        Me.ButtonWML.Text = "WML"
        '
        'ButtonCFScript
        '
        Me.ButtonCFScript.Location = New System.Drawing.Point(4, 244)
        Me.ButtonCFScript.Name = "ButtonCFScript"
        Me.ButtonCFScript.Size = New System.Drawing.Size(170, 22)
        Me.ButtonCFScript.TabIndex = 11
        Me.ButtonCFScript.Text = "CFScript"
        '
        'ButtonKiXtart
        '
        Me.ButtonKiXtart.Location = New System.Drawing.Point(4, 268)
        Me.ButtonKiXtart.Name = "ButtonKiXtart"
        Me.ButtonKiXtart.Size = New System.Drawing.Size(170, 22)
        Me.ButtonKiXtart.TabIndex = 12
        Me.ButtonKiXtart.Text = "KiXtart"
        '
        'ButtonCSharp
        '
        Me.ButtonCSharp.Location = New System.Drawing.Point(4, 292)
        Me.ButtonCSharp.Name = "ButtonCSharp"
        Me.ButtonCSharp.Size = New System.Drawing.Size(170, 22)
        Me.ButtonCSharp.TabIndex = 13
        Me.ButtonCSharp.Text = "C#"
        '
        'ButtonNet
        '
        Me.ButtonNet.Location = New System.Drawing.Point(4, 316)
        Me.ButtonNet.Name = "ButtonNet"
        Me.ButtonNet.Size = New System.Drawing.Size(170, 22)
        Me.ButtonNet.TabIndex = 14
        Me.ButtonNet.Text = ".NET Framework"
        '
        'ButtonCodeCompletion
        '
        Me.ButtonCodeCompletion.Location = New System.Drawing.Point(4, 340)
        Me.ButtonCodeCompletion.Name = "ButtonCodeCompletion"
        Me.ButtonCodeCompletion.Size = New System.Drawing.Size(170, 22)
        Me.ButtonCodeCompletion.TabIndex = 15
        Me.ButtonCodeCompletion.Text = "Code Completion"
        '
        'ButtonCodeTip
        '
        Me.ButtonCodeTip.Location = New System.Drawing.Point(4, 364)
        Me.ButtonCodeTip.Name = "ButtonCodeTip"
        Me.ButtonCodeTip.Size = New System.Drawing.Size(170, 22)
        Me.ButtonCodeTip.TabIndex = 16
        Me.ButtonCodeTip.Text = "Code Tip"
        '
        'PanelScriptsInside
        '
        Me.PanelScriptsInside.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonVB, Me.ButtonVBScript, Me.ButtonWSH, Me.ButtonJScript, Me.JavaScriptButton, Me.ButtonPerl, Me.ButtonHTML, Me.ButtonXSLT, Me.ButtonXSD, Me.ButtonWML, Me.ButtonCFScript, Me.ButtonKiXtart, Me.ButtonCSharp, Me.ButtonNet, Me.ButtonCodeCompletion, Me.ButtonCodeTip})
        Me.PanelScriptsInside.AutoScroll = True
        Me.PanelScriptsInside.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelScriptsInside.Name = "PanelScriptsInside"
        Me.PanelScriptsInside.TabIndex = 0
        '
        'ListBoxSymbols
        '
        Me.ListBoxSymbols.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxSymbols.IntegralHeight = False
        Me.ListBoxSymbols.Name = "ListBoxSymbols"
        Me.ListBoxSymbols.TabIndex = 0
        Me.ListBoxSymbols.Items.AddRange(New Object() {"<", ">", "=", "&", """"" Quote", "Hyphon", "Underscore", "™ Trademark", "® Registered", "© Copywrite", "@", "!", "?", "$", "%", "(", ")", "À", "Á", "Â", "Ã", "Ä", "Å", "Æ", "Ç", "È", "É", "Ê", "Ë", "Ì", "Í", "È", "Î", "Ï", "Ð", "Ñ", "Õ", "Ö", "Ø", "Ù", "Ú", "Û", "Ü", "Ý", "Þ", "ß", "à", "á", "å", "æ", "ç", "è", "é", "ê", "ë", "ì", "í", "î", "ï", "ð", "ñ", "ò", "ó", "ô", "õ", "ö", "ø", "ù", "ú", "û", "ý", "þ", "ÿ", "~", "€", ChrW(129), "|", "{", "}"})
        '
        'UltraTreeSyntax
        '
        Me.UltraTreeSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTreeSyntax.Name = "UltraTreeSyntax"
        Me.UltraTreeSyntax.TabIndex = 0
        UltraTreeNode15.Tag = "HTML"
        UltraTreeNode15.Text = "HTML"
        UltraTreeNode16.Tag = "HTML JavaScript"
        UltraTreeNode16.Text = "HTML JavaScript"
        UltraTreeNode17.Tag = "HTML JScript"
        UltraTreeNode17.Text = "HTML JScript"
        UltraTreeNode18.Tag = "HTML VBScript"
        UltraTreeNode18.Text = "HTML VBScript"
        UltraTreeNode19.Tag = "CSS"
        UltraTreeNode19.Text = "CSS"
        UltraTreeNode20.Tag = "JavaScript"
        UltraTreeNode20.Text = "JavaScript"
        UltraTreeNode21.Tag = "JScript"
        UltraTreeNode21.Text = "JScript"
        UltraTreeNode22.Tag = "ASP"
        UltraTreeNode22.Text = "ASP"
        UltraTreeNode23.Tag = "PHP"
        UltraTreeNode23.Text = "PHP"
        UltraTreeNode24.Tag = "ColdFusion"
        UltraTreeNode24.Text = "ColdFusion"
        UltraTreeNode25.Tag = "XML / XSL / XSLT"
        UltraTreeNode25.Text = "XML / XSL / XSLT"
        UltraTreeNode26.Tag = "WAP / WML"
        UltraTreeNode26.Text = "WAP / WML"
        UltraTreeNode27.Tag = "ActionScript"
        UltraTreeNode27.Text = "ActionScript"
        UltraTreeNode28.Tag = "VRML97"
        UltraTreeNode28.Text = "VRML97"
        UltraTreeNode14.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode15, UltraTreeNode16, UltraTreeNode17, UltraTreeNode18, UltraTreeNode19, UltraTreeNode20, UltraTreeNode21, UltraTreeNode22, UltraTreeNode23, UltraTreeNode24, UltraTreeNode25, UltraTreeNode26, UltraTreeNode27, UltraTreeNode28})
        UltraTreeNode14.Text = "Web"
        UltraTreeNode30.Tag = "VB.Net"
        UltraTreeNode30.Text = "VB.Net"
        UltraTreeNode31.Tag = "C#"
        UltraTreeNode31.Text = "C#"
        UltraTreeNode32.Tag = "J# Sharp"
        UltraTreeNode32.Text = "J# Sharp"
        UltraTreeNode33.Tag = "MSIL"
        UltraTreeNode33.Text = "MSIL"
        UltraTreeNode29.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode30, UltraTreeNode31, UltraTreeNode32, UltraTreeNode33})
        UltraTreeNode29.Text = ".NET"
        UltraTreeNode35.Tag = "VBScript"
        UltraTreeNode35.Text = "VBScript"
        UltraTreeNode36.Tag = "Perl"
        UltraTreeNode36.Text = "Perl"
        UltraTreeNode37.Tag = "Python"
        UltraTreeNode37.Text = "Python"
        UltraTreeNode38.Tag = "Tcl"
        UltraTreeNode38.Text = "Tcl"
        UltraTreeNode39.Tag = "KiXtart"
        UltraTreeNode39.Text = "KiXtart"
        UltraTreeNode40.Tag = "DOSBatch"
        UltraTreeNode40.Text = "DOSBatch"
        UltraTreeNode41.Tag = "LotusScript"
        UltraTreeNode41.Text = "LotusScript"
        UltraTreeNode42.Tag = "System Policies"
        UltraTreeNode42.Text = "System Policies"
        UltraTreeNode34.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode35, UltraTreeNode36, UltraTreeNode37, UltraTreeNode38, UltraTreeNode39, UltraTreeNode40, UltraTreeNode41, UltraTreeNode42})
        UltraTreeNode34.Text = "Scripting"
        UltraTreeNode44.Tag = "C/C++"
        UltraTreeNode44.Text = "C/C++"
        UltraTreeNode45.Tag = "Java"
        UltraTreeNode45.Text = "Java"
        UltraTreeNode46.Tag = "Visual Basic 6"
        UltraTreeNode46.Text = "Visual Basic 6"
        UltraTreeNode47.Tag = "Delphi"
        UltraTreeNode47.Text = "Delphi"
        UltraTreeNode48.Tag = "Turbo Pascal"
        UltraTreeNode48.Text = "Turbo Pascal"
        UltraTreeNode49.Tag = "Fortran 90"
        UltraTreeNode49.Text = "Fortran 90"
        UltraTreeNode50.Tag = "Cobol"
        UltraTreeNode50.Text = "Cobol"
        UltraTreeNode51.Tag = "SmallTalk"
        UltraTreeNode51.Text = "SmallTalk"
        UltraTreeNode52.Tag = "FoxPro"
        UltraTreeNode52.Text = "FoxPro"
        UltraTreeNode53.Tag = "DataFlex"
        UltraTreeNode53.Text = "DataFlex"
        UltraTreeNode43.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode44, UltraTreeNode45, UltraTreeNode46, UltraTreeNode47, UltraTreeNode48, UltraTreeNode49, UltraTreeNode50, UltraTreeNode51, UltraTreeNode52, UltraTreeNode53})
        UltraTreeNode43.Text = "Programming"
        UltraTreeNode55.Tag = "MySql SQL"
        UltraTreeNode55.Text = "MySql SQL"
        UltraTreeNode56.Tag = "Oracle SQL"
        UltraTreeNode56.Text = "Oracle SQL"
        UltraTreeNode57.Tag = "SQL Server 2000"
        UltraTreeNode57.Text = "SQL Server 2000"
        UltraTreeNode58.Tag = "SQL Server 7"
        UltraTreeNode58.Text = "SQL Server 7"
        UltraTreeNode54.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode55, UltraTreeNode56, UltraTreeNode57, UltraTreeNode58})
        UltraTreeNode54.Text = "Database"
        UltraTreeNode60.Tag = "Text"
        UltraTreeNode60.Text = "Text"
        UltraTreeNode61.Tag = "RTF"
        UltraTreeNode61.Text = "RTF"
        UltraTreeNode62.Tag = "Povray"
        UltraTreeNode62.Text = "Povray"
        UltraTreeNode59.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode60, UltraTreeNode61, UltraTreeNode62})
        UltraTreeNode59.Text = "Other"
        Me.UltraTreeSyntax.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode14, UltraTreeNode29, UltraTreeNode34, UltraTreeNode43, UltraTreeNode54, UltraTreeNode59})
        '
        'UltraTreeHelp
        '
        Me.UltraTreeHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTreeHelp.Name = "UltraTreeHelp"
        Me.UltraTreeHelp.TabIndex = 0
        UltraTreeNode64.Tag = "Quick Start Guide"
        UltraTreeNode64.Text = "Quick Start Guide"
        UltraTreeNode65.Tag = "VeldaZa Website"
        UltraTreeNode65.Text = "VeldaZa Website"
        UltraTreeNode66.Tag = "Purchase VeldaZa"
        UltraTreeNode66.Text = "Purchase VeldaZa"
        UltraTreeNode63.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode64, UltraTreeNode65, UltraTreeNode66})
        UltraTreeNode63.Text = "VeldaZa"
        UltraTreeNode68.Tag = "HTML 4.01 Specification"
        UltraTreeNode68.Text = "HTML 4.01 Specification"
        UltraTreeNode69.Tag = "W3 Schools HTML"
        UltraTreeNode69.Text = "W3 Schools HTML"
        UltraTreeNode70.Tag = "W3 Schools XHTML"
        UltraTreeNode70.Text = "W3 Schools XHTML"
        UltraTreeNode71.Tag = "W3 Schools CSS2"
        UltraTreeNode71.Text = "W3 Schools CSS2"
        UltraTreeNode67.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode68, UltraTreeNode69, UltraTreeNode70, UltraTreeNode71})
        UltraTreeNode67.Text = "HTML / XHTML / CSS"
        UltraTreeNode73.Tag = "Framework"
        UltraTreeNode73.Text = "Framework"
        UltraTreeNode74.Tag = "Visual Basic"
        UltraTreeNode74.Text = "Visual Basic"
        UltraTreeNode75.Tag = "Visual C++"
        UltraTreeNode75.Text = "Visual C++"
        UltraTreeNode76.Tag = "Visual C#"
        UltraTreeNode76.Text = "Visual C#"
        UltraTreeNode77.Tag = "Visual J#"
        UltraTreeNode77.Text = "Visual J#"
        UltraTreeNode78.Tag = "Visual Studio"
        UltraTreeNode78.Text = "Visual Studio"
        UltraTreeNode79.Tag = "MSDN Library"
        UltraTreeNode79.Text = "MSDN Library"
        UltraTreeNode72.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode73, UltraTreeNode74, UltraTreeNode75, UltraTreeNode76, UltraTreeNode77, UltraTreeNode78, UltraTreeNode79})
        UltraTreeNode72.Text = "Microsoft .NET"
        UltraTreeNode81.Tag = "MSDN C, C++"
        UltraTreeNode81.Text = "MSDN C, C++"
        UltraTreeNode82.Tag = "C Language Reference Card"
        UltraTreeNode82.Text = "C Language Reference Card"
        UltraTreeNode83.Tag = "C Library Reference Guide"
        UltraTreeNode83.Text = "C Library Reference Guide"
        UltraTreeNode84.Tag = "Syntax of The C Programming Language"
        UltraTreeNode84.Text = "Syntax of The C Programming Language"
        UltraTreeNode85.Tag = "C Language Reference"
        UltraTreeNode85.Text = "C Language Reference"
        UltraTreeNode86.Tag = "Free C/C++ Resources"
        UltraTreeNode86.Text = "Free C/C++ Resources"
        UltraTreeNode87.Tag = "Planet Source Code C"
        UltraTreeNode87.Text = "Planet Source Code C"
        UltraTreeNode80.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode81, UltraTreeNode82, UltraTreeNode83, UltraTreeNode84, UltraTreeNode85, UltraTreeNode86, UltraTreeNode87})
        UltraTreeNode80.Text = "C / C++"
        UltraTreeNode89.Tag = "O'Reilly Java Language Reference"
        UltraTreeNode89.Text = "O'Reilly Java Language Reference"
        UltraTreeNode90.Tag = "Java Language Reference"
        UltraTreeNode90.Text = "Java Language Reference"
        UltraTreeNode91.Tag = "Visual J++ Reference"
        UltraTreeNode91.Text = "Visual J++ Reference"
        UltraTreeNode92.Tag = "java.sun.com"
        UltraTreeNode92.Text = "java.sun.com"
        UltraTreeNode93.Tag = "JavaWorld.com"
        UltraTreeNode93.Text = "JavaWorld.com"
        UltraTreeNode94.Tag = "JavaPro"
        UltraTreeNode94.Text = "JavaPro"
        UltraTreeNode95.Tag = "Microsoft Technologies for Java"
        UltraTreeNode95.Text = "Microsoft Technologies for Java"
        UltraTreeNode96.Tag = "DevX Java Zone"
        UltraTreeNode96.Text = "DevX Java Zone"
        UltraTreeNode97.Tag = "BeanShell"
        UltraTreeNode97.Text = "BeanShell"
        UltraTreeNode88.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode89, UltraTreeNode90, UltraTreeNode91, UltraTreeNode92, UltraTreeNode93, UltraTreeNode94, UltraTreeNode95, UltraTreeNode96, UltraTreeNode97})
        UltraTreeNode88.Text = "Java"
        UltraTreeNode99.Tag = "JavaScript Language Reference"
        UltraTreeNode99.Text = "JavaScript Language Reference"
        UltraTreeNode100.Tag = "DevGuru JavaScript Quick Reference"
        UltraTreeNode100.Text = "DevGuru JavaScript Quick Reference"
        UltraTreeNode101.Tag = "JavaScript Central"
        UltraTreeNode101.Text = "JavaScript Central"
        UltraTreeNode102.Tag = "Netscape Core JavaScript Reference"
        UltraTreeNode102.Text = "Netscape Core JavaScript Reference"
        UltraTreeNode103.Tag = "MSDN JScript Reference"
        UltraTreeNode103.Text = "MSDN JScript Reference"
        UltraTreeNode104.Tag = "MSDN JScript User's Guide"
        UltraTreeNode104.Text = "MSDN JScript User's Guide"
        UltraTreeNode105.Tag = "Sun ChiliSoft JScript Language Reference"
        UltraTreeNode105.Text = "Sun ChiliSoft JScript Language Reference"
        UltraTreeNode106.Tag = "A1 JavaScripts.Com"
        UltraTreeNode106.Text = "A1 JavaScripts.Com"
        UltraTreeNode107.Tag = "The JavaScript Source"
        UltraTreeNode107.Text = "The JavaScript Source"
        UltraTreeNode108.Tag = "Javascript.com"
        UltraTreeNode108.Text = "Javascript.com"
        UltraTreeNode109.Tag = "JavaScript Kit"
        UltraTreeNode109.Text = "JavaScript Kit"
        UltraTreeNode98.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode99, UltraTreeNode100, UltraTreeNode101, UltraTreeNode102, UltraTreeNode103, UltraTreeNode104, UltraTreeNode105, UltraTreeNode106, UltraTreeNode107, UltraTreeNode108, UltraTreeNode109})
        UltraTreeNode98.Text = "JavaScript / JScript"
        UltraTreeNode111.Tag = "ASP Resource Index"
        UltraTreeNode111.Text = "ASP Resource Index"
        UltraTreeNode112.Tag = "ASP101"
        UltraTreeNode112.Text = "ASP101"
        UltraTreeNode113.Tag = "ASP Wire"
        UltraTreeNode113.Text = "ASP Wire"
        UltraTreeNode110.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode111, UltraTreeNode112, UltraTreeNode113})
        UltraTreeNode110.Text = "ASP"
        UltraTreeNode115.Tag = "Macromedia"
        UltraTreeNode115.Text = "Macromedia"
        UltraTreeNode116.Tag = "CFM-Resources.Com"
        UltraTreeNode116.Text = "CFM-Resources.Com"
        UltraTreeNode117.Tag = "CF Comet"
        UltraTreeNode117.Text = "CF Comet"
        UltraTreeNode118.Tag = "CF Advisor"
        UltraTreeNode118.Text = "CF Advisor"
        UltraTreeNode114.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode115, UltraTreeNode116, UltraTreeNode117, UltraTreeNode118})
        UltraTreeNode114.Text = "ColdFusion"
        UltraTreeNode120.Tag = "Windows Script"
        UltraTreeNode120.Text = "Windows Script"
        UltraTreeNode121.Tag = "WSH Reference"
        UltraTreeNode121.Text = "WSH Reference"
        UltraTreeNode122.Tag = "WSH Downloads"
        UltraTreeNode122.Text = "WSH Downloads"
        UltraTreeNode123.Tag = "MFC Script Host"
        UltraTreeNode123.Text = "MFC Script Host"
        UltraTreeNode124.Tag = "Install MFC Script"
        UltraTreeNode124.Text = "Install MFC Script"
        UltraTreeNode125.Tag = "ATL Script Host"
        UltraTreeNode125.Text = "ATL Script Host"
        UltraTreeNode126.Tag = "Install ATL Script"
        UltraTreeNode126.Text = "Install ATL Script"
        UltraTreeNode119.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode120, UltraTreeNode121, UltraTreeNode122, UltraTreeNode123, UltraTreeNode124, UltraTreeNode125, UltraTreeNode126})
        UltraTreeNode119.Text = "Windows Script"
        UltraTreeNode128.Tag = "TorvaTo .NET"
        UltraTreeNode128.Text = "TorvaTo .NET"
        UltraTreeNode129.Tag = "Install Eldator"
        UltraTreeNode129.Text = "Install Eldator"
        UltraTreeNode130.Tag = "Eldator FAQ"
        UltraTreeNode130.Text = "Eldator FAQ"
        UltraTreeNode131.Tag = "Eldator Users Guide"
        UltraTreeNode131.Text = "Eldator Users Guide"
        UltraTreeNode132.Tag = "Eldator Support"
        UltraTreeNode132.Text = "Eldator Support"
        UltraTreeNode127.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode128, UltraTreeNode129, UltraTreeNode130, UltraTreeNode131, UltraTreeNode132})
        UltraTreeNode127.Text = "Eldator"
        UltraTreeNode134.Tag = "NScript"
        UltraTreeNode134.Text = "NScript"
        UltraTreeNode135.Tag = "Install NScript"
        UltraTreeNode135.Text = "Install NScript"
        UltraTreeNode133.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode134, UltraTreeNode135})
        UltraTreeNode133.Text = "NScript"
        UltraTreeNode137.Tag = "Rexx Install"
        UltraTreeNode137.Text = "Rexx Install"
        UltraTreeNode136.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode137})
        UltraTreeNode136.Text = "Rexx"
        UltraTreeNode139.Tag = "PHP: Manual Quick Reference"
        UltraTreeNode139.Text = "PHP: Manual Quick Reference"
        UltraTreeNode140.Tag = "PHP: Manual"
        UltraTreeNode140.Text = "PHP: Manual"
        UltraTreeNode141.Tag = "PHP: Downloads"
        UltraTreeNode141.Text = "PHP: Downloads"
        UltraTreeNode138.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode139, UltraTreeNode140, UltraTreeNode141})
        UltraTreeNode138.Text = "PHP"
        UltraTreeNode143.Tag = "The Perl Directory"
        UltraTreeNode143.Text = "The Perl Directory"
        UltraTreeNode144.Tag = "Perl ActiveState"
        UltraTreeNode144.Text = "Perl ActiveState"
        UltraTreeNode142.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode143, UltraTreeNode144})
        UltraTreeNode142.Text = "Perl"
        UltraTreeNode146.Tag = "KiXtart 4.21 Online Reference"
        UltraTreeNode146.Text = "KiXtart 4.21 Online Reference"
        UltraTreeNode147.Tag = "KiXtart Downloads"
        UltraTreeNode147.Text = "KiXtart Downloads"
        UltraTreeNode145.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode146, UltraTreeNode147})
        UltraTreeNode145.Text = "KiXtart"
        UltraTreeNode149.Tag = "Tcl Developer Xchange"
        UltraTreeNode149.Text = "Tcl Developer Xchange"
        UltraTreeNode150.Tag = "Download Tcl 8.0"
        UltraTreeNode150.Text = "Download Tcl 8.0"
        UltraTreeNode148.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode149, UltraTreeNode150})
        UltraTreeNode148.Text = "Tcl"
        UltraTreeNode152.Tag = "DevGuru WMLScript Quick Reference Guide"
        UltraTreeNode152.Text = "DevGuru WMLScript Quick Reference Guide"
        UltraTreeNode153.Tag = "OpenWave WMLScript Reference"
        UltraTreeNode153.Text = "OpenWave WMLScript Reference"
        UltraTreeNode151.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode152, UltraTreeNode153})
        UltraTreeNode151.Text = "WMLScript"
        UltraTreeNode155.Tag = "Programmers Haven"
        UltraTreeNode155.Text = "Programmers Haven"
        UltraTreeNode156.Tag = "Programmers Heaven"
        UltraTreeNode156.Text = "Programmers Heaven"
        UltraTreeNode157.Tag = "Planet Source Code"
        UltraTreeNode157.Text = "Planet Source Code"
        UltraTreeNode158.Tag = "The Code Project"
        UltraTreeNode158.Text = "The Code Project"
        UltraTreeNode159.Tag = "AbstractVB.com"
        UltraTreeNode159.Text = "AbstractVB.com"
        UltraTreeNode154.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode155, UltraTreeNode156, UltraTreeNode157, UltraTreeNode158, UltraTreeNode159})
        UltraTreeNode154.Text = "Code Sites"
        Me.UltraTreeHelp.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode63, UltraTreeNode67, UltraTreeNode72, UltraTreeNode80, UltraTreeNode88, UltraTreeNode98, UltraTreeNode110, UltraTreeNode114, UltraTreeNode119, UltraTreeNode127, UltraTreeNode133, UltraTreeNode136, UltraTreeNode138, UltraTreeNode142, UltraTreeNode145, UltraTreeNode148, UltraTreeNode151, UltraTreeNode154})
        '
        'Shape3DButtonAddBookmark
        '
        Me.Shape3DButtonAddBookmark.Location = New System.Drawing.Point(4, 22)
        Me.Shape3DButtonAddBookmark.Name = "Shape3DButtonAddBookmark"
        Me.Shape3DButtonAddBookmark.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonAddBookmark.TabIndex = 1
        Me.Shape3DButtonAddBookmark.Text = "Add Bookmark"
        '
        'Shape3DButtonToggleBookmark
        '
        Me.Shape3DButtonToggleBookmark.Location = New System.Drawing.Point(108, 22)
        Me.Shape3DButtonToggleBookmark.Name = "Shape3DButtonToggleBookmark"
        Me.Shape3DButtonToggleBookmark.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonToggleBookmark.TabIndex = 2
        Me.Shape3DButtonToggleBookmark.Text = "Toggle Bookmark"
        '
        'Shape3DButtonGoToNext
        '
        Me.Shape3DButtonGoToNext.Location = New System.Drawing.Point(4, 48)
        Me.Shape3DButtonGoToNext.Name = "Shape3DButtonGoToNext"
        Me.Shape3DButtonGoToNext.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonGoToNext.TabIndex = 3
        Me.Shape3DButtonGoToNext.Text = "Next Bookmark"
        '
        'Shape3DButtonGoToPrev
        '
        Me.Shape3DButtonGoToPrev.Location = New System.Drawing.Point(108, 48)
        Me.Shape3DButtonGoToPrev.Name = "Shape3DButtonGoToPrev"
        Me.Shape3DButtonGoToPrev.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonGoToPrev.TabIndex = 4
        Me.Shape3DButtonGoToPrev.Text = "Prev Bookmark"
        '
        'Shape3DButtonCreateOutline
        '
        Me.Shape3DButtonCreateOutline.Location = New System.Drawing.Point(4, 74)
        Me.Shape3DButtonCreateOutline.Name = "Shape3DButtonCreateOutline"
        Me.Shape3DButtonCreateOutline.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonCreateOutline.TabIndex = 5
        Me.Shape3DButtonCreateOutline.Text = "Outlining On"
        '
        'Shape3DButtonCollapse
        '
        Me.Shape3DButtonCollapse.Location = New System.Drawing.Point(108, 74)
        Me.Shape3DButtonCollapse.Name = "Shape3DButtonCollapse"
        Me.Shape3DButtonCollapse.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonCollapse.TabIndex = 6
        Me.Shape3DButtonCollapse.Text = "Outlining Off"
        '
        'Shape3DButtonRemoveOutline
        '
        Me.Shape3DButtonRemoveOutline.Location = New System.Drawing.Point(4, 100)
        Me.Shape3DButtonRemoveOutline.Name = "Shape3DButtonRemoveOutline"
        Me.Shape3DButtonRemoveOutline.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonRemoveOutline.TabIndex = 7
        Me.Shape3DButtonRemoveOutline.Text = "Collapse All"
        '
        'Shape3DButtonCollapseAll
        '
        Me.Shape3DButtonCollapseAll.Location = New System.Drawing.Point(108, 100)
        Me.Shape3DButtonCollapseAll.Name = "Shape3DButtonCollapseAll"
        Me.Shape3DButtonCollapseAll.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonCollapseAll.TabIndex = 8
        Me.Shape3DButtonCollapseAll.Text = "Expand All"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.Point(4, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Bookmarks and Outlining"
        '
        'MagneticPanel3
        '
        Me.MagneticPanel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label26, Me.Shape3DButtonAddBookmark, Me.Shape3DButtonToggleBookmark, Me.Shape3DButtonGoToNext, Me.Shape3DButtonGoToPrev, Me.Shape3DButtonCreateOutline, Me.Shape3DButtonCollapse, Me.Shape3DButtonRemoveOutline, Me.Shape3DButtonCollapseAll})
        Me.MagneticPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanel3.Name = "MagneticPanel3"
        Me.MagneticPanel3.Size = New System.Drawing.Size(212, 130)
        Me.MagneticPanel3.TabIndex = 0
        '
        'ShadowButtonIndMargineOn
        '
        Me.ShadowButtonIndMargineOn.Location = New System.Drawing.Point(4, 22)
        Me.ShadowButtonIndMargineOn.Name = "ShadowButtonIndMargineOn"
        Me.ShadowButtonIndMargineOn.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonIndMargineOn.TabIndex = 1
        Me.ShadowButtonIndMargineOn.Text = "Line Highlight On"
        '
        'ShadowButtonIndMargineOff
        '
        Me.ShadowButtonIndMargineOff.Location = New System.Drawing.Point(108, 22)
        Me.ShadowButtonIndMargineOff.Name = "ShadowButtonIndMargineOff"
        Me.ShadowButtonIndMargineOff.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonIndMargineOff.TabIndex = 2
        Me.ShadowButtonIndMargineOff.Text = "Line Highlight Off"
        '
        'ShadowButtonSelMargineOn
        '
        Me.ShadowButtonSelMargineOn.Location = New System.Drawing.Point(4, 48)
        Me.ShadowButtonSelMargineOn.Name = "ShadowButtonSelMargineOn"
        Me.ShadowButtonSelMargineOn.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonSelMargineOn.TabIndex = 3
        Me.ShadowButtonSelMargineOn.Text = "Gutter On"
        '
        'ShadowButtonSelMargineOff
        '
        Me.ShadowButtonSelMargineOff.Location = New System.Drawing.Point(108, 48)
        Me.ShadowButtonSelMargineOff.Name = "ShadowButtonSelMargineOff"
        Me.ShadowButtonSelMargineOff.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonSelMargineOff.TabIndex = 4
        Me.ShadowButtonSelMargineOff.Text = "Gutter Off"
        '
        'ShadowButtonLineCountOn
        '
        Me.ShadowButtonLineCountOn.Location = New System.Drawing.Point(4, 74)
        Me.ShadowButtonLineCountOn.Name = "ShadowButtonLineCountOn"
        Me.ShadowButtonLineCountOn.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonLineCountOn.TabIndex = 5
        Me.ShadowButtonLineCountOn.Text = "Line Numbers On"
        '
        'ShadowButtonLineCountOff
        '
        Me.ShadowButtonLineCountOff.Location = New System.Drawing.Point(108, 74)
        Me.ShadowButtonLineCountOff.Name = "ShadowButtonLineCountOff"
        Me.ShadowButtonLineCountOff.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonLineCountOff.TabIndex = 6
        Me.ShadowButtonLineCountOff.Text = "Line Numbers Off"
        '
        'Shape3DButtonEnableScope
        '
        Me.Shape3DButtonEnableScope.Location = New System.Drawing.Point(4, 100)
        Me.Shape3DButtonEnableScope.Name = "Shape3DButtonEnableScope"
        Me.Shape3DButtonEnableScope.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonEnableScope.TabIndex = 7
        Me.Shape3DButtonEnableScope.Text = "Scope On"
        '
        'Shape3DButtonDisableScope
        '
        Me.Shape3DButtonDisableScope.Location = New System.Drawing.Point(108, 100)
        Me.Shape3DButtonDisableScope.Name = "Shape3DButtonDisableScope"
        Me.Shape3DButtonDisableScope.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonDisableScope.TabIndex = 8
        Me.Shape3DButtonDisableScope.Text = "Scope Off"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(4, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(200, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Editor View"
        '
        'MagneticPanelCustEditor
        '
        Me.MagneticPanelCustEditor.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label23, Me.ShadowButtonIndMargineOn, Me.ShadowButtonIndMargineOff, Me.ShadowButtonSelMargineOn, Me.ShadowButtonSelMargineOff, Me.ShadowButtonLineCountOn, Me.ShadowButtonLineCountOff, Me.Shape3DButtonEnableScope, Me.Shape3DButtonDisableScope})
        Me.MagneticPanelCustEditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanelCustEditor.Name = "MagneticPanelCustEditor"
        Me.MagneticPanelCustEditor.Size = New System.Drawing.Size(212, 130)
        Me.MagneticPanelCustEditor.TabIndex = 0
        '
        'UltraColorPicker1
        '
        Me.UltraColorPicker1.Location = New System.Drawing.Point(4, 22)
        Me.UltraColorPicker1.Name = "UltraColorPicker1"
        Me.UltraColorPicker1.Size = New System.Drawing.Size(204, 21)
        Me.UltraColorPicker1.TabIndex = 0
        '
        'ShadowButtonColor32ARGB
        '
        Me.ShadowButtonColor32ARGB.Location = New System.Drawing.Point(4, 48)
        Me.ShadowButtonColor32ARGB.Name = "ShadowButtonColor32ARGB"
        Me.ShadowButtonColor32ARGB.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColor32ARGB.TabIndex = 1
        Me.ShadowButtonColor32ARGB.Text = "ARGB Value"
        '
        'ShadowButtonColorNameValue
        '
        Me.ShadowButtonColorNameValue.Location = New System.Drawing.Point(108, 48)
        Me.ShadowButtonColorNameValue.Name = "ShadowButtonColorNameValue"
        Me.ShadowButtonColorNameValue.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColorNameValue.TabIndex = 2
        Me.ShadowButtonColorNameValue.Text = "Name Value"
        '
        'ShadowButtonColorHashValue
        '
        Me.ShadowButtonColorHashValue.Location = New System.Drawing.Point(4, 74)
        Me.ShadowButtonColorHashValue.Name = "ShadowButtonColorHashValue"
        Me.ShadowButtonColorHashValue.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColorHashValue.TabIndex = 3
        Me.ShadowButtonColorHashValue.Text = "Hash Value"
        '
        'ShadowButtonColorRGB
        '
        Me.ShadowButtonColorRGB.Location = New System.Drawing.Point(108, 74)
        Me.ShadowButtonColorRGB.Name = "ShadowButtonColorRGB"
        Me.ShadowButtonColorRGB.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColorRGB.TabIndex = 4
        Me.ShadowButtonColorRGB.Text = "RGB Value"
        '
        'ShadowButtonColorWeb
        '
        Me.ShadowButtonColorWeb.Location = New System.Drawing.Point(4, 100)
        Me.ShadowButtonColorWeb.Name = "ShadowButtonColorWeb"
        Me.ShadowButtonColorWeb.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColorWeb.TabIndex = 5
        Me.ShadowButtonColorWeb.Text = "Web Colour"
        '
        'ShadowButtonColorWin32
        '
        Me.ShadowButtonColorWin32.Location = New System.Drawing.Point(108, 100)
        Me.ShadowButtonColorWin32.Name = "ShadowButtonColorWin32"
        Me.ShadowButtonColorWin32.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonColorWin32.TabIndex = 6
        Me.ShadowButtonColorWin32.Text = "Win32 Colour"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(4, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Insert Colour"
        '
        'MagneticPanel2
        '
        Me.MagneticPanel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.UltraColorPicker1, Me.ShadowButtonColor32ARGB, Me.ShadowButtonColorNameValue, Me.ShadowButtonColorHashValue, Me.ShadowButtonColorRGB, Me.ShadowButtonColorWeb, Me.ShadowButtonColorWin32})
        Me.MagneticPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanel2.Name = "MagneticPanel2"
        Me.MagneticPanel2.Size = New System.Drawing.Size(212, 130)
        Me.MagneticPanel2.TabIndex = 0
        '
        'DateTimePickerExt1
        '
        Me.DateTimePickerExt1.Location = New System.Drawing.Point(4, 22)
        Me.DateTimePickerExt1.Name = "DateTimePickerExt1"
        Me.DateTimePickerExt1.Size = New System.Drawing.Size(204, 21)
        Me.DateTimePickerExt1.TabIndex = 0
        '
        'ShadowButtonDateSelect
        '
        Me.ShadowButtonDateSelect.Location = New System.Drawing.Point(4, 48)
        Me.ShadowButtonDateSelect.Name = "ShadowButtonDateSelect"
        Me.ShadowButtonDateSelect.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonDateSelect.TabIndex = 1
        Me.ShadowButtonDateSelect.Text = "Selected Date"
        '
        'ShadowButtonInsertDateLong
        '
        Me.ShadowButtonInsertDateLong.Location = New System.Drawing.Point(108, 48)
        Me.ShadowButtonInsertDateLong.Name = "ShadowButtonInsertDateLong"
        Me.ShadowButtonInsertDateLong.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonInsertDateLong.TabIndex = 2
        Me.ShadowButtonInsertDateLong.Text = "Long Date"
        '
        'ShadowButtonInsertDateShort
        '
        Me.ShadowButtonInsertDateShort.Location = New System.Drawing.Point(4, 74)
        Me.ShadowButtonInsertDateShort.Name = "ShadowButtonInsertDateShort"
        Me.ShadowButtonInsertDateShort.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonInsertDateShort.TabIndex = 3
        Me.ShadowButtonInsertDateShort.Text = "Short Date"
        '
        'ShadowButtonInsertTimeLong
        '
        Me.ShadowButtonInsertTimeLong.Location = New System.Drawing.Point(108, 74)
        Me.ShadowButtonInsertTimeLong.Name = "ShadowButtonInsertTimeLong"
        Me.ShadowButtonInsertTimeLong.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonInsertTimeLong.TabIndex = 4
        Me.ShadowButtonInsertTimeLong.Text = "Long Time"
        '
        'ShadowButtonInsertTimeShort
        '
        Me.ShadowButtonInsertTimeShort.Location = New System.Drawing.Point(4, 100)
        Me.ShadowButtonInsertTimeShort.Name = "ShadowButtonInsertTimeShort"
        Me.ShadowButtonInsertTimeShort.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonInsertTimeShort.TabIndex = 5
        Me.ShadowButtonInsertTimeShort.Text = "Short Time"
        '
        'ShadowButtonDateTimeLong
        '
        Me.ShadowButtonDateTimeLong.Location = New System.Drawing.Point(108, 100)
        Me.ShadowButtonDateTimeLong.Name = "ShadowButtonDateTimeLong"
        Me.ShadowButtonDateTimeLong.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonDateTimeLong.TabIndex = 6
        Me.ShadowButtonDateTimeLong.Text = "Long Date Time"
        '
        'ShadowButtonDateTimeShort
        '
        Me.ShadowButtonDateTimeShort.Location = New System.Drawing.Point(4, 126)
        Me.ShadowButtonDateTimeShort.Name = "ShadowButtonDateTimeShort"
        Me.ShadowButtonDateTimeShort.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonDateTimeShort.TabIndex = 7
        Me.ShadowButtonDateTimeShort.Text = "Short Date Time"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(4, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(200, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Insert Date and Time"
        '
        'MagneticPanelDateTime
        '
        Me.MagneticPanelDateTime.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label16, Me.DateTimePickerExt1, Me.ShadowButtonDateSelect, Me.ShadowButtonInsertDateLong, Me.ShadowButtonInsertDateShort, Me.ShadowButtonInsertTimeLong, Me.ShadowButtonInsertTimeShort, Me.ShadowButtonDateTimeLong, Me.ShadowButtonDateTimeShort})
        Me.MagneticPanelDateTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanelDateTime.Name = "MagneticPanelDateTime"
        Me.MagneticPanelDateTime.Size = New System.Drawing.Size(212, 156)
        Me.MagneticPanelDateTime.TabIndex = 0
        '
        'ShadowButtonBlueBC
        '
        Me.ShadowButtonBlueBC.Location = New System.Drawing.Point(4, 22)
        Me.ShadowButtonBlueBC.Name = "ShadowButtonBlueBC"
        Me.ShadowButtonBlueBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonBlueBC.TabIndex = 1
        Me.ShadowButtonBlueBC.Text = "Cyan"
        '
        'ShadowButtonBlueXBC
        '
        Me.ShadowButtonBlueXBC.Location = New System.Drawing.Point(108, 22)
        Me.ShadowButtonBlueXBC.Name = "ShadowButtonBlueXBC"
        Me.ShadowButtonBlueXBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonBlueXBC.TabIndex = 2
        Me.ShadowButtonBlueXBC.Text = "Clear"
        '
        'ShadowButtonGreenBC
        '
        Me.ShadowButtonGreenBC.Location = New System.Drawing.Point(4, 48)
        Me.ShadowButtonGreenBC.Name = "ShadowButtonGreenBC"
        Me.ShadowButtonGreenBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonGreenBC.TabIndex = 3
        Me.ShadowButtonGreenBC.Text = "Green"
        '
        'ShadowButtonGreenXBC
        '
        Me.ShadowButtonGreenXBC.Location = New System.Drawing.Point(108, 48)
        Me.ShadowButtonGreenXBC.Name = "ShadowButtonGreenXBC"
        Me.ShadowButtonGreenXBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonGreenXBC.TabIndex = 4
        Me.ShadowButtonGreenXBC.Text = "Clear"
        '
        'ShadowButtonRedBC
        '
        Me.ShadowButtonRedBC.Location = New System.Drawing.Point(4, 74)
        Me.ShadowButtonRedBC.Name = "ShadowButtonRedBC"
        Me.ShadowButtonRedBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonRedBC.TabIndex = 5
        Me.ShadowButtonRedBC.Text = "Red"
        '
        'ShadowButtonRedXBC
        '
        Me.ShadowButtonRedXBC.Location = New System.Drawing.Point(108, 74)
        Me.ShadowButtonRedXBC.Name = "ShadowButtonRedXBC"
        Me.ShadowButtonRedXBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonRedXBC.TabIndex = 6
        Me.ShadowButtonRedXBC.Text = "Clear"
        '
        'ShadowButtonYellowBC
        '
        Me.ShadowButtonYellowBC.Location = New System.Drawing.Point(4, 100)
        Me.ShadowButtonYellowBC.Name = "ShadowButtonYellowBC"
        Me.ShadowButtonYellowBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonYellowBC.TabIndex = 7
        Me.ShadowButtonYellowBC.Text = "Yellow"
        '
        'ShadowButtonYellowXBC
        '
        Me.ShadowButtonYellowXBC.Location = New System.Drawing.Point(108, 100)
        Me.ShadowButtonYellowXBC.Name = "ShadowButtonYellowXBC"
        Me.ShadowButtonYellowXBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonYellowXBC.TabIndex = 8
        Me.ShadowButtonYellowXBC.Text = "Clear"
        '
        'ShadowButtonRemoveAllBC
        '
        Me.ShadowButtonRemoveAllBC.Location = New System.Drawing.Point(4, 126)
        Me.ShadowButtonRemoveAllBC.Name = "ShadowButtonRemoveAllBC"
        Me.ShadowButtonRemoveAllBC.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonRemoveAllBC.TabIndex = 9
        Me.ShadowButtonRemoveAllBC.Text = "Clear All Lines"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(4, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Line Back Colour"
        '
        'MagneticPanelBackcolorTools
        '
        Me.MagneticPanelBackcolorTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.ShadowButtonBlueBC, Me.ShadowButtonBlueXBC, Me.ShadowButtonGreenBC, Me.ShadowButtonGreenXBC, Me.ShadowButtonRedBC, Me.ShadowButtonRedXBC, Me.ShadowButtonYellowBC, Me.ShadowButtonYellowXBC, Me.ShadowButtonRemoveAllBC})
        Me.MagneticPanelBackcolorTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanelBackcolorTools.Name = "MagneticPanelBackcolorTools"
        Me.MagneticPanelBackcolorTools.Size = New System.Drawing.Size(212, 156)
        Me.MagneticPanelBackcolorTools.TabIndex = 0
        '
        'ShadowButtonBlueWave
        '
        Me.ShadowButtonBlueWave.Location = New System.Drawing.Point(4, 22)
        Me.ShadowButtonBlueWave.Name = "ShadowButtonBlueWave"
        Me.ShadowButtonBlueWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonBlueWave.TabIndex = 1
        Me.ShadowButtonBlueWave.Text = "Blue"
        '
        'ShadowButtonBlueXWave
        '
        Me.ShadowButtonBlueXWave.Location = New System.Drawing.Point(108, 22)
        Me.ShadowButtonBlueXWave.Name = "ShadowButtonBlueXWave"
        Me.ShadowButtonBlueXWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonBlueXWave.TabIndex = 2
        Me.ShadowButtonBlueXWave.Text = "Clear"
        '
        'ShadowButtonGreenWave
        '
        Me.ShadowButtonGreenWave.Location = New System.Drawing.Point(4, 48)
        Me.ShadowButtonGreenWave.Name = "ShadowButtonGreenWave"
        Me.ShadowButtonGreenWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonGreenWave.TabIndex = 3
        Me.ShadowButtonGreenWave.Text = "Green"
        '
        'ShadowButtonGreenXWave
        '
        Me.ShadowButtonGreenXWave.Location = New System.Drawing.Point(108, 48)
        Me.ShadowButtonGreenXWave.Name = "ShadowButtonGreenXWave"
        Me.ShadowButtonGreenXWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonGreenXWave.TabIndex = 4
        Me.ShadowButtonGreenXWave.Text = "Clear"
        '
        'ShadowButtonRedWave
        '
        Me.ShadowButtonRedWave.Location = New System.Drawing.Point(4, 74)
        Me.ShadowButtonRedWave.Name = "ShadowButtonRedWave"
        Me.ShadowButtonRedWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonRedWave.TabIndex = 5
        Me.ShadowButtonRedWave.Text = "Red"
        '
        'ShadowButtonRedXWave
        '
        Me.ShadowButtonRedXWave.Location = New System.Drawing.Point(108, 74)
        Me.ShadowButtonRedXWave.Name = "ShadowButtonRedXWave"
        Me.ShadowButtonRedXWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonRedXWave.TabIndex = 6
        Me.ShadowButtonRedXWave.Text = "Clear"
        '
        'ShadowButtonYellowWave
        '
        Me.ShadowButtonYellowWave.Location = New System.Drawing.Point(4, 100)
        Me.ShadowButtonYellowWave.Name = "ShadowButtonYellowWave"
        Me.ShadowButtonYellowWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonYellowWave.TabIndex = 7
        Me.ShadowButtonYellowWave.Text = "Yellow"
        '
        'ShadowButtonYellowXWave
        '
        Me.ShadowButtonYellowXWave.Location = New System.Drawing.Point(108, 100)
        Me.ShadowButtonYellowXWave.Name = "ShadowButtonYellowXWave"
        Me.ShadowButtonYellowXWave.Size = New System.Drawing.Size(100, 22)
        Me.ShadowButtonYellowXWave.TabIndex = 8
        Me.ShadowButtonYellowXWave.Text = "Clear"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(4, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Word Error Marks"
        '
        'MagneticPanelCodeTools
        '
        Me.MagneticPanelCodeTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.ShadowButtonBlueWave, Me.ShadowButtonBlueXWave, Me.ShadowButtonGreenWave, Me.ShadowButtonGreenXWave, Me.ShadowButtonRedWave, Me.ShadowButtonRedXWave, Me.ShadowButtonYellowWave, Me.ShadowButtonYellowXWave})
        Me.MagneticPanelCodeTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanelCodeTools.Name = "MagneticPanelCodeTools"
        Me.MagneticPanelCodeTools.Size = New System.Drawing.Size(212, 130)
        Me.MagneticPanelCodeTools.TabIndex = 0
        '
        'Shape3DButtonImeModeOn
        '
        Me.Shape3DButtonImeModeOn.Location = New System.Drawing.Point(4, 22)
        Me.Shape3DButtonImeModeOn.Name = "Shape3DButtonImeModeOn"
        Me.Shape3DButtonImeModeOn.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonImeModeOn.TabIndex = 1
        Me.Shape3DButtonImeModeOn.Text = "On"
        '
        'Shape3DButtonNoControl
        '
        Me.Shape3DButtonNoControl.Location = New System.Drawing.Point(108, 22)
        Me.Shape3DButtonNoControl.Name = "Shape3DButtonNoControl"
        Me.Shape3DButtonNoControl.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonNoControl.TabIndex = 2
        Me.Shape3DButtonNoControl.Text = "No Control"
        '
        'Shape3DButtonHiragana
        '
        Me.Shape3DButtonHiragana.Location = New System.Drawing.Point(4, 48)
        Me.Shape3DButtonHiragana.Name = "Shape3DButtonHiragana"
        Me.Shape3DButtonHiragana.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonHiragana.TabIndex = 3
        Me.Shape3DButtonHiragana.Text = "Hiragana"
        '
        'Shape3DButtonKatakanaHalf
        '
        Me.Shape3DButtonKatakanaHalf.Location = New System.Drawing.Point(108, 48)
        Me.Shape3DButtonKatakanaHalf.Name = "Shape3DButtonKatakanaHalf"
        Me.Shape3DButtonKatakanaHalf.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonKatakanaHalf.TabIndex = 4
        Me.Shape3DButtonKatakanaHalf.Text = "Katakana Half"
        '
        'Shape3DButtonKatakana
        '
        Me.Shape3DButtonKatakana.Location = New System.Drawing.Point(4, 74)
        Me.Shape3DButtonKatakana.Name = "Shape3DButtonKatakana"
        Me.Shape3DButtonKatakana.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonKatakana.TabIndex = 5
        Me.Shape3DButtonKatakana.Text = "Katakana"
        '
        'Shape3DButtonHangulFull
        '
        Me.Shape3DButtonHangulFull.Location = New System.Drawing.Point(108, 74)
        Me.Shape3DButtonHangulFull.Name = "Shape3DButtonHangulFull"
        Me.Shape3DButtonHangulFull.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonHangulFull.TabIndex = 6
        Me.Shape3DButtonHangulFull.Text = "Hangul Full"
        '
        'Shape3DButtonHangul
        '
        Me.Shape3DButtonHangul.Location = New System.Drawing.Point(4, 100)
        Me.Shape3DButtonHangul.Name = "Shape3DButtonHangul"
        Me.Shape3DButtonHangul.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonHangul.TabIndex = 7
        Me.Shape3DButtonHangul.Text = "Hangul"
        '
        'Shape3DButtonAlpha
        '
        Me.Shape3DButtonAlpha.Location = New System.Drawing.Point(108, 100)
        Me.Shape3DButtonAlpha.Name = "Shape3DButtonAlpha"
        Me.Shape3DButtonAlpha.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonAlpha.TabIndex = 8
        Me.Shape3DButtonAlpha.Text = "Alpha"
        '
        'Shape3DButtonAlphaFull
        '
        Me.Shape3DButtonAlphaFull.Location = New System.Drawing.Point(4, 126)
        Me.Shape3DButtonAlphaFull.Name = "Shape3DButtonAlphaFull"
        Me.Shape3DButtonAlphaFull.Size = New System.Drawing.Size(100, 22)
        Me.Shape3DButtonAlphaFull.TabIndex = 9
        Me.Shape3DButtonAlphaFull.Text = "Alpha Full"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.Point(4, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(200, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "IME Mode"
        '
        'MagneticPanelImeMode
        '
        Me.MagneticPanelImeMode.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label27, Me.Shape3DButtonImeModeOn, Me.Shape3DButtonNoControl, Me.Shape3DButtonHiragana, Me.Shape3DButtonKatakanaHalf, Me.Shape3DButtonKatakana, Me.Shape3DButtonHangulFull, Me.Shape3DButtonHangul, Me.Shape3DButtonAlpha, Me.Shape3DButtonAlphaFull})
        Me.MagneticPanelImeMode.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanelImeMode.Name = "MagneticPanelImeMode"
        Me.MagneticPanelImeMode.Size = New System.Drawing.Size(212, 156)
        Me.MagneticPanelImeMode.TabIndex = 0
        '
        'FontComboBox1
        '
        Me.FontComboBox1.Location = New System.Drawing.Point(4, 22)
        Me.FontComboBox1.Name = "FontComboBox1"
        Me.FontComboBox1.Size = New System.Drawing.Size(204, 21)
        Me.FontComboBox1.TabIndex = 0
        '
        'FontDecreaseButton
        '
        Me.FontDecreaseButton.Location = New System.Drawing.Point(4, 48)
        Me.FontDecreaseButton.Name = "FontDecreaseButton"
        Me.FontDecreaseButton.Size = New System.Drawing.Size(100, 22)
        Me.FontDecreaseButton.TabIndex = 1
        Me.FontDecreaseButton.Text = "Smaller"
        '
        'FontIncreaseButton
        '
        Me.FontIncreaseButton.Location = New System.Drawing.Point(108, 48)
        Me.FontIncreaseButton.Name = "FontIncreaseButton"
        Me.FontIncreaseButton.Size = New System.Drawing.Size(100, 22)
        Me.FontIncreaseButton.TabIndex = 2
        Me.FontIncreaseButton.Text = "Larger"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(4, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(200, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Font"
        '
        'MagneticPanel1
        '
        Me.MagneticPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label21, Me.FontComboBox1, Me.FontDecreaseButton, Me.FontIncreaseButton})
        Me.MagneticPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MagneticPanel1.Name = "MagneticPanel1"
        Me.MagneticPanel1.Size = New System.Drawing.Size(212, 78)
        Me.MagneticPanel1.TabIndex = 0
        '
        'PanelTools
        '
        Me.PanelTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.MagneticPanel1, Me.MagneticPanelImeMode, Me.MagneticPanelCodeTools, Me.MagneticPanelBackcolorTools, Me.MagneticPanelDateTime, Me.MagneticPanel2, Me.MagneticPanelCustEditor, Me.MagneticPanel3})
        Me.PanelTools.AutoScroll = True
        Me.PanelTools.Name = "PanelTools"
        Me.PanelTools.Text = "Tools"
        Me.PanelTools.Visible = False
        '
        'lchImage
        '
        Me.lchImage.Text = "Image Name"
        Me.lchImage.Width = 100
        '
        'lchID
        '
        Me.lchID.Text = "PID"
        Me.lchID.Width = 50
        '
        'lchUser
        '
        Me.lchUser.Text = "User Name"
        Me.lchUser.Width = 80
        '
        'lchCaption
        '
        Me.lchCaption.Text = "Window Title"
        Me.lchCaption.Width = 150
        '
        'lvwProcesses
        '
        Me.lvwProcesses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvwProcesses.FullRowSelect = True
        Me.lvwProcesses.Location = New System.Drawing.Point(4, 32)
        Me.lvwProcesses.MultiSelect = False
        Me.lvwProcesses.Name = "lvwProcesses"
        Me.lvwProcesses.Size = New System.Drawing.Size(224, 400)
        Me.lvwProcesses.TabIndex = 3
        Me.lvwProcesses.View = System.Windows.Forms.View.Details
        Me.lvwProcesses.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lchImage, Me.lchID, Me.lchUser, Me.lchCaption})
        '
        'StartTskMgrButton
        '
        Me.StartTskMgrButton.Location = New System.Drawing.Point(4, 4)
        Me.StartTskMgrButton.Name = "StartTskMgrButton"
        Me.StartTskMgrButton.Size = New System.Drawing.Size(70, 22)
        Me.StartTskMgrButton.TabIndex = 0
        Me.StartTskMgrButton.Text = "Start"
        '
        'StopTskMgrButton
        '
        Me.StopTskMgrButton.Location = New System.Drawing.Point(78, 4)
        Me.StopTskMgrButton.Name = "StopTskMgrButton"
        Me.StopTskMgrButton.Size = New System.Drawing.Size(70, 22)
        Me.StopTskMgrButton.TabIndex = 1
        Me.StopTskMgrButton.Text = "Stop"
        '
        'cmdEndProc
        '
        Me.cmdEndProc.Location = New System.Drawing.Point(152, 4)
        Me.cmdEndProc.Name = "cmdEndProc"
        Me.cmdEndProc.Size = New System.Drawing.Size(76, 22)
        Me.cmdEndProc.TabIndex = 2
        Me.cmdEndProc.Text = "End Process"
        '
        'PanelTaskMgr
        '
        Me.PanelTaskMgr.Controls.AddRange(New System.Windows.Forms.Control() {Me.StartTskMgrButton, Me.StopTskMgrButton, Me.cmdEndProc, Me.lvwProcesses})
        Me.PanelTaskMgr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTaskMgr.Name = "PanelTaskMgr"
        Me.PanelTaskMgr.TabIndex = 0
        '
        'XpTaskPage1
        '
        Me.XpTaskPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelTaskMgr})
        Me.XpTaskPage1.Name = "XpTaskPage1"
        Me.XpTaskPage1.TabIndex = 0
        Me.XpTaskPage1.Text = "Task Manager"
        '
        'lchNames
        '
        Me.lchNames.Text = "Service Name"
        Me.lchNames.Width = 100
        '
        'lchCaptions
        '
        Me.lchCaptions.Text = "Display Name"
        Me.lchCaptions.Width = 150
        '
        'lchState
        '
        Me.lchState.Text = "Status"
        Me.lchState.Width = 70
        '
        'lvwServices
        '
        Me.lvwServices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvwServices.FullRowSelect = True
        Me.lvwServices.Location = New System.Drawing.Point(4, 82)
        Me.lvwServices.MultiSelect = False
        Me.lvwServices.Name = "lvwServices"
        Me.lvwServices.Size = New System.Drawing.Size(224, 350)
        Me.lvwServices.TabIndex = 7
        Me.lvwServices.View = System.Windows.Forms.View.Details
        Me.lvwServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lchNames, Me.lchCaptions, Me.lchState})
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Machine:"
        '
        'txtMachine
        '
        Me.txtMachine.Location = New System.Drawing.Point(58, 4)
        Me.txtMachine.Name = "txtMachine"
        Me.txtMachine.Size = New System.Drawing.Size(170, 20)
        Me.txtMachine.TabIndex = 0
        Me.txtMachine.Text = "."
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(4, 30)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(72, 22)
        Me.cmdConnect.TabIndex = 1
        Me.cmdConnect.Text = "Connect"
        '
        'cmdDisconnect
        '
        Me.cmdDisconnect.Location = New System.Drawing.Point(80, 30)
        Me.cmdDisconnect.Name = "cmdDisconnect"
        Me.cmdDisconnect.Size = New System.Drawing.Size(72, 22)
        Me.cmdDisconnect.TabIndex = 2
        Me.cmdDisconnect.Text = "Disconnect"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(156, 30)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(72, 22)
        Me.cmdRefresh.TabIndex = 3
        Me.cmdRefresh.Text = "Refresh"
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(4, 56)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(72, 22)
        Me.cmdStart.TabIndex = 4
        Me.cmdStart.Text = "Start"
        '
        'cmdStop
        '
        Me.cmdStop.Location = New System.Drawing.Point(80, 56)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(72, 22)
        Me.cmdStop.TabIndex = 5
        Me.cmdStop.Text = "Stop"
        '
        'PanelSerices
        '
        Me.PanelSerices.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.txtMachine, Me.cmdConnect, Me.cmdDisconnect, Me.cmdRefresh, Me.cmdStart, Me.cmdStop, Me.lvwServices})
        Me.PanelSerices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSerices.Name = "PanelSerices"
        Me.PanelSerices.TabIndex = 0
        '
        'XpTaskPage2
        '
        Me.XpTaskPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelSerices})
        Me.XpTaskPage2.Name = "XpTaskPage2"
        Me.XpTaskPage2.TabIndex = 1
        Me.XpTaskPage2.Text = "Services"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(8, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Ignore Case"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(114, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(104, 20)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Multiline"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(8, 36)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(104, 20)
        Me.CheckBox3.TabIndex = 2
        Me.CheckBox3.Text = "Singleline"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.CheckBox2, Me.CheckBox3})
        Me.GroupBox1.Location = New System.Drawing.Point(4, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 60)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Options"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(200, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Pattern:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(4, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(224, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(4, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(200, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Text:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(4, 60)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(224, 32)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = ""
        '
        'TestRegExButton
        '
        Me.TestRegExButton.Location = New System.Drawing.Point(4, 160)
        Me.TestRegExButton.Name = "TestRegExButton"
        Me.TestRegExButton.Size = New System.Drawing.Size(80, 22)
        Me.TestRegExButton.TabIndex = 3
        Me.TestRegExButton.Text = "Test"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(4, 186)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(200, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Matches:"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(4, 202)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox3.Size = New System.Drawing.Size(224, 160)
        Me.TextBox3.TabIndex = 4
        Me.TextBox3.Text = ""
        '
        'PanelRegEx
        '
        Me.PanelRegEx.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label20, Me.TextBox1, Me.Label29, Me.TextBox2, Me.GroupBox1, Me.TestRegExButton, Me.Label30, Me.TextBox3})
        Me.PanelRegEx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRegEx.Name = "PanelRegEx"
        Me.PanelRegEx.TabIndex = 0
        '
        'XpTaskPage3
        '
        Me.XpTaskPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelRegEx})
        Me.XpTaskPage3.Name = "XpTaskPage3"
        Me.XpTaskPage3.TabIndex = 2
        Me.XpTaskPage3.Text = "Regular Expressions"
        '
        'UltraTreeSystemTools
        '
        Me.UltraTreeSystemTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTreeSystemTools.Name = "UltraTreeSystemTools"
        Me.UltraTreeSystemTools.TabIndex = 0
        UltraTreeNode160.Tag = "Notepad"
        UltraTreeNode160.Text = "Notepad"
        UltraTreeNode161.Tag = "WordPad"
        UltraTreeNode161.Text = "WordPad"
        UltraTreeNode162.Tag = "Paint"
        UltraTreeNode162.Text = "Paint"
        UltraTreeNode163.Tag = "Calculator"
        UltraTreeNode163.Text = "Calculator"
        UltraTreeNode164.Tag = "Character Map"
        UltraTreeNode164.Text = "Character Map"
        UltraTreeNode165.Tag = "Private Character Editor"
        UltraTreeNode165.Text = "Private Character Editor"
        UltraTreeNode166.Tag = "On-Screen Keyboard"
        UltraTreeNode166.Text = "On-Screen Keyboard"
        UltraTreeNode167.Tag = "Command Prompt"
        UltraTreeNode167.Text = "Command Prompt"
        UltraTreeNode168.Tag = "Telnet"
        UltraTreeNode168.Text = "Telnet"
        UltraTreeNode169.Tag = "Internet Explorer"
        UltraTreeNode169.Text = "Internet Explorer"
        UltraTreeNode170.Tag = "Registry Editor"
        UltraTreeNode170.Text = "Registry Editor"
        UltraTreeNode171.Tag = "System Configuration Editor"
        UltraTreeNode171.Text = "System Configuration Editor"
        UltraTreeNode172.Tag = "Microsoft Management Console"
        UltraTreeNode172.Text = "Microsoft Management Console"
        UltraTreeNode173.Tag = "ODBC Data Sources"
        UltraTreeNode173.Text = "ODBC Data Sources"
        UltraTreeNode174.Tag = "Object Packager"
        UltraTreeNode174.Text = "Object Packager"
        Me.UltraTreeSystemTools.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode160, UltraTreeNode161, UltraTreeNode162, UltraTreeNode163, UltraTreeNode164, UltraTreeNode165, UltraTreeNode166, UltraTreeNode167, UltraTreeNode168, UltraTreeNode169, UltraTreeNode170, UltraTreeNode171, UltraTreeNode172, UltraTreeNode173, UltraTreeNode174})
        '
        'PanelSysTools
        '
        Me.PanelSysTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.UltraTreeSystemTools})
        Me.PanelSysTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSysTools.Name = "PanelSysTools"
        Me.PanelSysTools.TabIndex = 0
        '
        'XpTaskPage4
        '
        Me.XpTaskPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelSysTools})
        Me.XpTaskPage4.Name = "XpTaskPage4"
        Me.XpTaskPage4.TabIndex = 3
        Me.XpTaskPage4.Text = "System Tools"
        '
        'buttonEditChildButton2
        '
        Me.buttonEditChildButton2.Name = "buttonEditChildButton2"
        Me.buttonEditChildButton2.TabIndex = 1
        '
        'buttonEdit2
        '
        Me.buttonEdit2.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttonEditChildButton2})
        Me.buttonEdit2.Location = New System.Drawing.Point(4, 20)
        Me.buttonEdit2.Name = "buttonEdit2"
        Me.buttonEdit2.Size = New System.Drawing.Size(224, 20)
        Me.buttonEdit2.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(4, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(200, 16)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "File or folder:"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(4, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(200, 16)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Find:"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(4, 60)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(224, 20)
        Me.txtSearch.TabIndex = 1
        Me.txtSearch.Text = ""
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(4, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(200, 16)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Replace with:"
        '
        'txtReplace
        '
        Me.txtReplace.Location = New System.Drawing.Point(4, 100)
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(224, 20)
        Me.txtReplace.TabIndex = 2
        Me.txtReplace.Text = ""
        '
        'chkCase
        '
        Me.chkCase.Location = New System.Drawing.Point(4, 126)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(100, 20)
        Me.chkCase.TabIndex = 3
        Me.chkCase.Text = "Match case"
        '
        'chkSubdirectories
        '
        Me.chkSubdirectories.Location = New System.Drawing.Point(108, 126)
        Me.chkSubdirectories.Name = "chkSubdirectories"
        Me.chkSubdirectories.Size = New System.Drawing.Size(120, 20)
        Me.chkSubdirectories.TabIndex = 4
        Me.chkSubdirectories.Text = "Include subfolders"
        '
        'btnReplace
        '
        Me.btnReplace.Location = New System.Drawing.Point(4, 152)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Size = New System.Drawing.Size(80, 22)
        Me.btnReplace.TabIndex = 5
        Me.btnReplace.Text = "Replace"
        '
        'Push3DButtonClearAll
        '
        Me.Push3DButtonClearAll.Location = New System.Drawing.Point(88, 152)
        Me.Push3DButtonClearAll.Name = "Push3DButtonClearAll"
        Me.Push3DButtonClearAll.Size = New System.Drawing.Size(80, 22)
        Me.Push3DButtonClearAll.TabIndex = 6
        Me.Push3DButtonClearAll.Text = "Clear"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 182)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(224, 16)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Replacing in:"
        Me.Label33.Visible = False
        '
        'LblFilename
        '
        Me.LblFilename.Location = New System.Drawing.Point(4, 198)
        Me.LblFilename.Name = "LblFilename"
        Me.LblFilename.Size = New System.Drawing.Size(224, 32)
        Me.LblFilename.TabIndex = 0
        Me.LblFilename.Text = ""
        '
        'PanelReplace
        '
        Me.PanelReplace.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label31, Me.buttonEdit2, Me.Label32, Me.txtSearch, Me.Label34, Me.txtReplace, Me.chkCase, Me.chkSubdirectories, Me.btnReplace, Me.Push3DButtonClearAll, Me.Label33, Me.LblFilename})
        Me.PanelReplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReplace.Name = "PanelReplace"
        Me.PanelReplace.TabIndex = 0
        '
        'XpTaskPage5
        '
        Me.XpTaskPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelReplace})
        Me.XpTaskPage5.Name = "XpTaskPage5"
        Me.XpTaskPage5.TabIndex = 4
        Me.XpTaskPage5.Text = "Find and Replace in Files"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Folder: the one chosen under Find and Replace in Files"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(4, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(224, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "New extension (without the period):"
        '
        'ExtTextBox
        '
        Me.ExtTextBox.Location = New System.Drawing.Point(4, 56)
        Me.ExtTextBox.Name = "ExtTextBox"
        Me.ExtTextBox.Size = New System.Drawing.Size(120, 20)
        Me.ExtTextBox.TabIndex = 0
        Me.ExtTextBox.Text = ""
        '
        'ButtonRenameExt
        '
        Me.ButtonRenameExt.Location = New System.Drawing.Point(128, 55)
        Me.ButtonRenameExt.Name = "ButtonRenameExt"
        Me.ButtonRenameExt.Size = New System.Drawing.Size(80, 22)
        Me.ButtonRenameExt.TabIndex = 1
        Me.ButtonRenameExt.Text = "Rename"
        '
        'Panel2
        '
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label25, Me.ExtTextBox, Me.ButtonRenameExt})
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.Panel2.TabIndex = 0
        '
        'XpTaskPage6
        '
        Me.XpTaskPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel2})
        Me.XpTaskPage6.Name = "XpTaskPage6"
        Me.XpTaskPage6.TabIndex = 5
        Me.XpTaskPage6.Text = "Rename Extensions"
        '
        'ButtonOpenAssembles
        '
        Me.ButtonOpenAssembles.Location = New System.Drawing.Point(4, 4)
        Me.ButtonOpenAssembles.Name = "ButtonOpenAssembles"
        Me.ButtonOpenAssembles.Size = New System.Drawing.Size(70, 22)
        Me.ButtonOpenAssembles.TabIndex = 0
        Me.ButtonOpenAssembles.Text = "Open"
        '
        'ButtonAssemblyInfo
        '
        Me.ButtonAssemblyInfo.Location = New System.Drawing.Point(78, 4)
        Me.ButtonAssemblyInfo.Name = "ButtonAssemblyInfo"
        Me.ButtonAssemblyInfo.Size = New System.Drawing.Size(70, 22)
        Me.ButtonAssemblyInfo.TabIndex = 1
        Me.ButtonAssemblyInfo.Text = "Info"
        '
        'ButtonAssemblyClear
        '
        Me.ButtonAssemblyClear.Location = New System.Drawing.Point(152, 4)
        Me.ButtonAssemblyClear.Name = "ButtonAssemblyClear"
        Me.ButtonAssemblyClear.Size = New System.Drawing.Size(70, 22)
        Me.ButtonAssemblyClear.TabIndex = 2
        Me.ButtonAssemblyClear.Text = "Clear"
        '
        'lbNamespaces
        '
        Me.lbNamespaces.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbNamespaces.IntegralHeight = False
        Me.lbNamespaces.Location = New System.Drawing.Point(4, 30)
        Me.lbNamespaces.Name = "lbNamespaces"
        Me.lbNamespaces.Size = New System.Drawing.Size(224, 150)
        Me.lbNamespaces.TabIndex = 3
        '
        'tvInternals
        '
        Me.tvInternals.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tvInternals.Location = New System.Drawing.Point(4, 184)
        Me.tvInternals.Name = "tvInternals"
        Me.tvInternals.Size = New System.Drawing.Size(224, 250)
        Me.tvInternals.TabIndex = 4
        '
        'PanelAssemblies
        '
        Me.PanelAssemblies.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonOpenAssembles, Me.ButtonAssemblyInfo, Me.ButtonAssemblyClear, Me.lbNamespaces, Me.tvInternals})
        Me.PanelAssemblies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAssemblies.Name = "PanelAssemblies"
        Me.PanelAssemblies.TabIndex = 0
        '
        'XpTaskPage7
        '
        Me.XpTaskPage7.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelAssemblies})
        Me.XpTaskPage7.Name = "XpTaskPage7"
        Me.XpTaskPage7.TabIndex = 6
        Me.XpTaskPage7.Text = "Assembly Browser"
        '
        'XpTaskPaneSysTools
        '
        Me.XpTaskPaneSysTools.Controls.AddRange(New System.Windows.Forms.Control() {Me.XpTaskPage1, Me.XpTaskPage2, Me.XpTaskPage3, Me.XpTaskPage4, Me.XpTaskPage5, Me.XpTaskPage6, Me.XpTaskPage7})
        Me.XpTaskPaneSysTools.Name = "XpTaskPaneSysTools"
        Me.XpTaskPaneSysTools.TabIndex = 0
        Me.XpTaskPaneSysTools.Text = "System Tools"
        Me.XpTaskPaneSysTools.Visible = False
        '
        'PanelCode
        '
        Me.PanelCode.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwBrowser, Me.UltraTreeCode, Me.PopupControlMyCode, Me.ButtonInsertControls})
        Me.PanelCode.Name = "PanelCode"
        Me.PanelCode.TabIndex = 0
        Me.PanelCode.Text = "My Code"
        '
        'PanelSyntax
        '
        Me.PanelSyntax.Controls.AddRange(New System.Windows.Forms.Control() {Me.UltraTreeSyntax})
        Me.PanelSyntax.Name = "PanelSyntax"
        Me.PanelSyntax.TabIndex = 0
        Me.PanelSyntax.Text = "Syntax"
        '
        'PanelFiles
        '
        Me.PanelFiles.Controls.AddRange(New System.Windows.Forms.Control() {Me.FileListBox1, Me.FolderListBox1, Me.DriveComboBox1, Me.FilterComboBox1})
        Me.PanelFiles.Name = "PanelFiles"
        Me.PanelFiles.TabIndex = 0
        Me.PanelFiles.Text = "Files"
        Me.PanelFiles.Visible = False
        '
        'PanelHelp
        '
        Me.PanelHelp.Controls.AddRange(New System.Windows.Forms.Control() {Me.UltraTreeHelp})
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.TabIndex = 0
        Me.PanelHelp.Text = "Help"
        Me.PanelHelp.Visible = False
        '
        'PanelControls
        '
        Me.PanelControls.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBarControls})
        Me.PanelControls.Name = "PanelControls"
        Me.PanelControls.TabIndex = 0
        Me.PanelControls.Text = "Controls"
        '
        'PanelScripts
        '
        Me.PanelScripts.Controls.AddRange(New System.Windows.Forms.Control() {Me.PanelScriptsInside})
        Me.PanelScripts.Name = "PanelScripts"
        Me.PanelScripts.TabIndex = 0
        Me.PanelScripts.Text = "Scripts"
        Me.PanelScripts.Visible = False
        '
        'PanelSymbols
        '
        Me.PanelSymbols.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBoxSymbols})
        Me.PanelSymbols.Name = "PanelSymbols"
        Me.PanelSymbols.TabIndex = 0
        Me.PanelSymbols.Text = "Symbols"
        Me.PanelSymbols.Visible = False
        '
        'PanelOutput
        '
        Me.PanelOutput.Controls.AddRange(New System.Windows.Forms.Control() {Me.EditControlOutput})
        Me.PanelOutput.Name = "PanelOutput"
        Me.PanelOutput.TabIndex = 0
        Me.PanelOutput.Text = "Output"
        Me.PanelOutput.Visible = False
        '
        'LabelStatus
        '
        Me.LabelStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(1016, 20)
        Me.LabelStatus.TabIndex = 1
        Me.LabelStatus.Text = "Syntax:"
        Me.LabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SyntaxDocument1
        '
        Me.SyntaxDocument1.Lines = New String() {""}
        Me.SyntaxDocument1.MaxUndoBufferSize = 1000
        Me.SyntaxDocument1.Modified = False
        '
        'ImageListAuto
        '
        Me.ImageListAuto.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListAuto.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListAuto.ImageStream = CType(resources.GetObject("ImageListAuto.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListAuto.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListVB
        '
        Me.ImageListVB.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListVB.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListVB.ImageStream = CType(resources.GetObject("ImageListVB.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListVB.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListFramework
        '
        Me.ImageListFramework.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageListFramework.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListFramework.ImageStream = CType(resources.GetObject("ImageListFramework.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFramework.TransparentColor = System.Drawing.Color.Transparent
        '
        'imlListView
        '
        Me.imlListView.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imlListView.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlListView.ImageStream = CType(resources.GetObject("imlListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlListView.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ProcessNotepad
        '
        Me.ProcessNotepad.StartInfo.FileName = "notepad.exe"
        Me.ProcessNotepad.SynchronizingObject = Me
        '
        'ProcessWordpad
        '
        Me.ProcessWordpad.StartInfo.FileName = "wordpad.exe"
        Me.ProcessWordpad.SynchronizingObject = Me
        '
        'ProcessPaint
        '
        Me.ProcessPaint.StartInfo.FileName = "mspaint.exe"
        Me.ProcessPaint.SynchronizingObject = Me
        '
        'ProcessCalc
        '
        Me.ProcessCalc.StartInfo.FileName = "calc.exe"
        Me.ProcessCalc.SynchronizingObject = Me
        '
        'ProcessCharMap
        '
        Me.ProcessCharMap.StartInfo.FileName = "charmap.exe"
        Me.ProcessCharMap.SynchronizingObject = Me
        '
        'ProcessCharEdit
        '
        Me.ProcessCharEdit.StartInfo.FileName = "eudcedit.exe"
        Me.ProcessCharEdit.SynchronizingObject = Me
        '
        'ProcessKeyboard
        '
        Me.ProcessKeyboard.StartInfo.FileName = "osk.exe"
        Me.ProcessKeyboard.SynchronizingObject = Me
        '
        'ProcessCmd
        '
        Me.ProcessCmd.StartInfo.FileName = "cmd.exe"
        Me.ProcessCmd.SynchronizingObject = Me
        '
        'ProcessTelnet
        '
        Me.ProcessTelnet.StartInfo.FileName = "telnet.exe"
        Me.ProcessTelnet.SynchronizingObject = Me
        '
        'ProcessIE
        '
        Me.ProcessIE.StartInfo.FileName = "iexplore.exe"
        Me.ProcessIE.SynchronizingObject = Me
        '
        'ProcessRegedit
        '
        Me.ProcessRegedit.StartInfo.FileName = "regedit.exe"
        Me.ProcessRegedit.SynchronizingObject = Me
        '
        'ProcessSysEdit
        '
        Me.ProcessSysEdit.StartInfo.FileName = "sysedit.exe"
        Me.ProcessSysEdit.SynchronizingObject = Me
        '
        'ProcessMMC
        '
        Me.ProcessMMC.StartInfo.FileName = "mmc.exe"
        Me.ProcessMMC.SynchronizingObject = Me
        '
        'ProcessODBC
        '
        Me.ProcessODBC.StartInfo.FileName = "odbcad32.exe"
        Me.ProcessODBC.SynchronizingObject = Me
        '
        'ProcessPackager
        '
        Me.ProcessPackager.StartInfo.FileName = "packager.exe"
        Me.ProcessPackager.SynchronizingObject = Me
        '
        'ProcessCScript
        '
        Me.ProcessCScript.StartInfo.FileName = "cscript.exe"
        Me.ProcessCScript.SynchronizingObject = Me
        '
        'ProcessWScript
        '
        Me.ProcessWScript.StartInfo.FileName = "wscript.exe"
        Me.ProcessWScript.SynchronizingObject = Me
        '
        'ProcessNscriptW
        '
        Me.ProcessNscriptW.StartInfo.FileName = "nscriptw.exe"
        Me.ProcessNscriptW.SynchronizingObject = Me
        '
        'ProcessExecute
        '
        Me.ProcessExecute.SynchronizingObject = Me
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 713)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.DockingManager1.DockControl(Me.PanelCode, Me, System.Windows.Forms.DockStyle.Left, 230)
        Me.DockingManager1.DockControl(Me.PanelSyntax, Me, System.Windows.Forms.DockStyle.Left, 170)
        Me.DockingManager1.DockControl(Me.PanelFiles, Me, System.Windows.Forms.DockStyle.Left, 230)
        Me.DockingManager1.DockControl(Me.PanelHelp, Me, System.Windows.Forms.DockStyle.Left, 230)
        Me.DockingManager1.DockControl(Me.PanelControls, Me, System.Windows.Forms.DockStyle.Right, 200)
        Me.DockingManager1.DockControl(Me.PanelScripts, Me, System.Windows.Forms.DockStyle.Right, 200)
        Me.DockingManager1.DockControl(Me.PanelSymbols, Me, System.Windows.Forms.DockStyle.Right, 160)
        Me.DockingManager1.DockControl(Me.PanelTools, Me, System.Windows.Forms.DockStyle.Right, 232)
        Me.DockingManager1.DockControl(Me.XpTaskPaneSysTools, Me, System.Windows.Forms.DockStyle.Right, 240)
        Me.DockingManager1.DockControl(Me.PanelOutput, Me, System.Windows.Forms.DockStyle.Bottom, 140)
        Me.Controls.Add(Me.LabelStatus)
        Me.Name = "MainForm"
        Me.Text = "VeldaZa"
        CType(Me.CommandBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelStandard.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PanelWindows.ResumeLayout(False)
        Me.PanelBuild.ResumeLayout(False)
        Me.PanelToolsBar.ResumeLayout(False)
        Me.PanelBrowse.ResumeLayout(False)
        Me.PanelXMLTools.ResumeLayout(False)
        Me.PanelNetScripts.ResumeLayout(False)
        Me.PanelExeScripts.ResumeLayout(False)
        Me.CommandBarStandard.ResumeLayout(False)
        Me.CommandBarEditorTools.ResumeLayout(False)
        Me.CommandBarWinView.ResumeLayout(False)
        Me.CommandBarBuild.ResumeLayout(False)
        Me.CommandBarToolbox.ResumeLayout(False)
        Me.CommandBarBrowser.ResumeLayout(False)
        Me.CommandBarXML.ResumeLayout(False)
        Me.CommandBarNetScripts.ResumeLayout(False)
        Me.CommandBarScripts.ResumeLayout(False)
        Me.PanelSmallLeft.ResumeLayout(False)
        Me.PopupControlMyCode.ResumeLayout(False)
        Me.PanelScriptsInside.ResumeLayout(False)
        Me.MagneticPanel3.ResumeLayout(False)
        Me.MagneticPanelCustEditor.ResumeLayout(False)
        Me.MagneticPanel2.ResumeLayout(False)
        Me.MagneticPanelDateTime.ResumeLayout(False)
        Me.MagneticPanelBackcolorTools.ResumeLayout(False)
        Me.MagneticPanelCodeTools.ResumeLayout(False)
        Me.MagneticPanelImeMode.ResumeLayout(False)
        Me.MagneticPanel1.ResumeLayout(False)
        Me.PanelTools.ResumeLayout(False)
        Me.PanelTaskMgr.ResumeLayout(False)
        Me.XpTaskPage1.ResumeLayout(False)
        Me.PanelSerices.ResumeLayout(False)
        Me.XpTaskPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelRegEx.ResumeLayout(False)
        Me.XpTaskPage3.ResumeLayout(False)
        Me.PanelSysTools.ResumeLayout(False)
        Me.XpTaskPage4.ResumeLayout(False)
        Me.buttonEdit2.ResumeLayout(False)
        Me.PanelReplace.ResumeLayout(False)
        Me.XpTaskPage5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.XpTaskPage6.ResumeLayout(False)
        Me.PanelAssemblies.ResumeLayout(False)
        Me.XpTaskPage7.ResumeLayout(False)
        Me.XpTaskPaneSysTools.ResumeLayout(False)
        Me.PanelCode.ResumeLayout(False)
        Me.PanelSyntax.ResumeLayout(False)
        Me.PanelFiles.ResumeLayout(False)
        Me.PanelHelp.ResumeLayout(False)
        Me.PanelControls.ResumeLayout(False)
        Me.PanelScripts.ResumeLayout(False)
        Me.PanelSymbols.ResumeLayout(False)
        Me.PanelOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
