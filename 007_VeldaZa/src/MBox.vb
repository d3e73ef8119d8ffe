Imports System.Drawing
Imports NineRays.Windows.Forms.Magnetic
Imports Compona.SourceCode
Imports Compona.Windows.Forms

Partial Public Class MBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control here is declared Friend WithEvents, so any code in the same assembly can reach
    ''' it. Visual Basic attaches methods whose Handles clause names a field to whatever object that
    ''' field holds at the time, so assigning a new instance to one of these fields moves those
    ''' handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents grbMessage As System.Windows.Forms.GroupBox
    Friend WithEvents grbStyle As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Windows Forms makes radio buttons exclusive only among siblings in the same parent
    ''' container, so which of these buttons can be checked together depends on the group box each
    ''' one sits in, not on its name or its place in this list.
    ''' </summary>
    Friend WithEvents rdoAbortRetryIgnore As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRetryCancel As System.Windows.Forms.RadioButton
    Friend WithEvents rdoYesNoCancel As System.Windows.Forms.RadioButton
    Friend WithEvents rdoYesNo As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOkCancel As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These MenuItem fields belong to the older menu classes used with ContextMenu1, not to the
    ''' ToolStrip family, so sub-items go through a MenuItems collection rather than an Items
    ''' collection.
    ''' </summary>
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents rdoButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents rdoSelectCase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBasicMessage As System.Windows.Forms.RadioButton
    Friend WithEvents rdoApplicationName As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' txtCode and SyntaxBoxControl1 are two distinct fields of the same editor type, so code that
    ''' works with the generated text depends on which one it names.
    ''' </summary>
    Friend WithEvents SyntaxBoxControl1 As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents rdoCustomTitle As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNone As System.Windows.Forms.RadioButton
    Friend WithEvents SyntaxDocument1 As Compona.SourceCode.SyntaxDocument
    Friend WithEvents rdoInformation As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents rdoQuestion As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents rdoExclamation As System.Windows.Forms.RadioButton
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents rdoError As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOkOnly As System.Windows.Forms.RadioButton
    Friend WithEvents grbDefault As System.Windows.Forms.GroupBox
    Friend WithEvents grbReturnValue As System.Windows.Forms.GroupBox
    Friend WithEvents tabMessageBox As System.Windows.Forms.TabPage
    Friend WithEvents tabInput As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TextBox.Text is a String, so a position taken from txtXAxis or txtYAxis has to be converted
    ''' to a number, and the text may be empty or non-numeric unless something restricts the input.
    ''' </summary>
    Friend WithEvents txtYAxis As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ImageList images are looked up by index or key, so reordering or removing images in imgTab
    ''' or imgStyle changes what any control referring to them displays.
    ''' </summary>
    Friend WithEvents imgTab As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Check boxes toggle independently of each other and of the radio buttons, so each can be
    ''' combined with any other choice.
    ''' </summary>
    Friend WithEvents chkClose As System.Windows.Forms.CheckBox
    Friend WithEvents txtInputMessage As System.Windows.Forms.TextBox
    Friend WithEvents chkTop As System.Windows.Forms.CheckBox
    Friend WithEvents txtInputTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtReturnValue As System.Windows.Forms.TextBox
    Friend WithEvents txtDefaultValue As System.Windows.Forms.TextBox
    Friend WithEvents chkProperCase As System.Windows.Forms.CheckBox
    Friend WithEvents chkInputOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents grbTitle As System.Windows.Forms.GroupBox
    Friend WithEvents grbCode As System.Windows.Forms.GroupBox
    Friend WithEvents tabCodeView As System.Windows.Forms.TabPage
    Friend WithEvents grbDefalutValue As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A TabControl shows one TabPage at a time, but controls on hidden pages such as
    ''' tabMessageBox, tabInput and tabCodeView stay alive, so fields on an unselected page still
    ''' hold their values.
    ''' </summary>
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents grbDeskTop As System.Windows.Forms.GroupBox
    Friend WithEvents chkPosition As System.Windows.Forms.CheckBox
    Friend WithEvents lblYTop As System.Windows.Forms.Label
    Friend WithEvents lblXLeft As System.Windows.Forms.Label
    Friend WithEvents rdoOptionsNone As System.Windows.Forms.RadioButton
    Friend WithEvents chkInputClose As System.Windows.Forms.CheckBox
    Friend WithEvents grbInputMessage As System.Windows.Forms.GroupBox
    Friend WithEvents chkInputProperCase As System.Windows.Forms.CheckBox
    Friend WithEvents grbInputTitle As System.Windows.Forms.GroupBox
    Friend WithEvents imgStyle As System.Windows.Forms.ImageList
    Friend WithEvents rdoServiceNotification As System.Windows.Forms.RadioButton
    Friend WithEvents picError As System.Windows.Forms.PictureBox
    Friend WithEvents picExclamation As System.Windows.Forms.PictureBox
    Friend WithEvents rdoRtlReading As System.Windows.Forms.RadioButton
    Friend WithEvents picInformation As System.Windows.Forms.PictureBox
    Friend WithEvents picQuestion As System.Windows.Forms.PictureBox
    Friend WithEvents chkWWtxtMessage As System.Windows.Forms.CheckBox
    Friend WithEvents rdoRightAlign As System.Windows.Forms.RadioButton
    Friend WithEvents chkWWInputMessage As System.Windows.Forms.CheckBox
    Friend WithEvents txtCode As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents btnCopyView As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents rdoDefaultDesktopOnly As System.Windows.Forms.RadioButton
    Friend WithEvents btnInputCopy As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents btnInputPreview As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents btnInputReset As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents btnInputExit As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents grbOptions As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents grbIcon As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents btnPreview As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents grbTitleStyle As System.Windows.Forms.GroupBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents btnCopy As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents grbMessageStyle As System.Windows.Forms.GroupBox
    Friend WithEvents txtXAxis As System.Windows.Forms.TextBox
    ''' <summary>
    ''' An IContainer disposes the components added to it when it is itself disposed, and because
    ''' this field is Private, only code inside MBox can add to it or read it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region
End Class
