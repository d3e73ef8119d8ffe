Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTreeSystemTools As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents MenuItem147 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem148 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem149 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelSysTools As System.Windows.Forms.Panel
    Friend WithEvents MenuItem150 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarEditorTools As System.Windows.Forms.ToolBar
    Friend WithEvents CommandBarEditorTools As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents CommandBarToolbox As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents XpTaskPage4 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonMsgWiz As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelRegEx As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonFileCompare As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonHTML As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelSerices As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonBatch As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarToolBox As System.Windows.Forms.ToolBar
    Friend WithEvents MenuItem151 As System.Windows.Forms.MenuItem
    Friend WithEvents XpTaskPage3 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents StatusBarAdvPanel1 As Syncfusion.Windows.Forms.Tools.StatusBarAdvPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CommandBarXML As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents MenuItem173 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelXMLTools As System.Windows.Forms.Panel
    Friend WithEvents ToolBarXML As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButtonXMLSchemaVal As System.Windows.Forms.ToolBarButton
    Friend WithEvents XpTaskPaneSysTools As Syncfusion.Windows.Forms.Tools.XPTaskPane
    Friend WithEvents ToolBarButtonXMLEditor As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonXSDSchemaEditor As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonXMLQuery As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonXMLZip As System.Windows.Forms.ToolBarButton
    Friend WithEvents XpTaskPage2 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents ToolBarButtonDirFileCompare As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonVBClassGen As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem152 As System.Windows.Forms.MenuItem
    Friend WithEvents StopTskMgrButton As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents ToolBarButtonHideAll As System.Windows.Forms.ToolBarButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents CommandBarScripts As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents StartTskMgrButton As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents CommandBarBuild As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents PanelBuild As System.Windows.Forms.Panel
    Friend WithEvents PanelBuild2 As System.Windows.Forms.Panel
    Friend WithEvents PanelBuild3 As System.Windows.Forms.Panel
    Friend WithEvents cmdEndProc As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents ToolBarNet As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarScripts As System.Windows.Forms.ToolBar
    Friend WithEvents CommandBarNetScripts As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents cmdRefresh As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents PanelNetScripts As System.Windows.Forms.Panel
    Friend WithEvents ToolBarNetScripts As System.Windows.Forms.ToolBar
    Friend WithEvents txtMachine As System.Windows.Forms.TextBox
    Friend WithEvents ToolBarButtonNScript As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonEldator As System.Windows.Forms.ToolBarButton
    Friend WithEvents ComboBoxScriptType As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem153 As System.Windows.Forms.MenuItem

#End Region

End Class
