Imports System.Web.UI.WebControls

Imports licX
Imports VeldaZa.MyApp.Windows.Forms
Imports Compona.SourceCode

Imports Compona.Windows.Forms

Imports Com.Keyoti.RapidSpell

Imports System.Xml.XPath
Imports System.Xml.Xsl


Imports System.TimeSpan
Imports System.DateTime
Imports System.Convert
Imports VeldaZa.Xml
Imports VeldaZa.FileWorx
Imports VeldaZa.Timewarp
Imports SortXNET



<System.ComponentModel.LicenseProviderAttribute(GetType(licX.LicXLicenseProvider))> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the main workbench form's state: its controls and components as Friend WithEvents
    ''' fields, and plain fields that carry documents, paths, dates and helper objects between
    ''' the form's handlers. Behind the scenes each WithEvents field is a property. Assigning a
    ''' new object to it detaches Handles-clause handlers from the old object and attaches them
    ''' to the new one, and assigning Nothing detaches them. No field has an initialiser, so
    ''' each starts as Nothing, 0, False or None until code assigns it, and a handler that runs
    ''' earlier sees that default. Fields declared without WithEvents can be wired only with
    ''' AddHandler.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' A control that takes images from an ImageList by ImageIndex depends on the list's order,
    ''' so inserting or removing an image shifts every later index and changes which picture
    ''' those controls show.
    ''' </summary>
    Friend WithEvents ImageList5 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Each Process field is one reusable component. Its Exited event, which WithEvents lets a
    ''' Handles clause catch, is raised only when EnableRaisingEvents is True. Unless
    ''' SynchronizingObject is set, the event arrives on a worker thread, so a handler that
    ''' touches controls has to marshal the call through Invoke.
    ''' </summary>
    Friend WithEvents ProcessMFConfigWiz As System.Diagnostics.Process
    ''' <summary>
    ''' Reading HasExited, ExitCode or Id on a Process that was never started throws
    ''' InvalidOperationException, so any query on this component must come after Start has run.
    ''' </summary>
    Friend WithEvents ProcessNotepad As System.Diagnostics.Process
    ''' <summary>
    ''' A ContextMenu raises Popup just before it appears, which is the point where item Enabled
    ''' or Checked states can be set to match the current editor. It appears for a control whose
    ''' ContextMenu property is set to it, or where Show is called with a control and a point.
    ''' </summary>
    Friend WithEvents ContextMenuEditor As System.Windows.Forms.ContextMenu
    Private mF As Scripting.File



    Dim cp As Compona.SourceCode.TextPoint

    ''' <summary>
    ''' A MenuItem raises Click when chosen, Popup before its submenu opens and Select when it
    ''' is highlighted. WithEvents lets each numbered item be handled by a Handles clause, so a
    ''' handler is tied to the field name and not to the item's caption or position.
    ''' </summary>
    Friend WithEvents MenuItem94 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem95 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem98 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem99 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem109 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem100 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem110 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem112 As System.Windows.Forms.MenuItem

    Friend WithEvents MenuItem132 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem133 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem134 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem114 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem117 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem116 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem118 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem120 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem119 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem121 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem122 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem105 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem102 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem124 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem126 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem125 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem128 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem129 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem101 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem103 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem135 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem104 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem136 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem138 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem137 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem107 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem108 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like every Process field here, this component keeps its StartInfo between runs. A value
    ''' left in FileName or Arguments from an earlier start is reused unless it is set again
    ''' before the next Start.
    ''' </summary>
    Friend WithEvents ProcessMFC As System.Diagnostics.Process
    Friend WithEvents ProcessCharMap As System.Diagnostics.Process
    Friend WithEvents ProcessMMC As System.Diagnostics.Process
    Friend WithEvents ProcessPackager As System.Diagnostics.Process
    ''' <summary>
    ''' A Process that redirects standard output or error must have UseShellExecute set to
    ''' False. Reading both streams synchronously to the end can deadlock once one pipe's buffer
    ''' fills while the other is being read, so one stream has to be read asynchronously.
    ''' </summary>
    Friend WithEvents ProcessCmd As System.Diagnostics.Process
    Friend WithEvents ProcessCalc As System.Diagnostics.Process
    Friend WithEvents ProcessKeyboard As System.Diagnostics.Process
    Friend WithEvents ProcessSysEdit As System.Diagnostics.Process
    Friend WithEvents ProcessTelnet As System.Diagnostics.Process
    ''' <summary>
    ''' Each ImageList keeps its own ImageSize and ColorDepth for every image it holds, so
    ''' images of different sizes are scaled to that one size when drawn.
    ''' </summary>
    Friend WithEvents ImageList6 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList7 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Shows a preview only after a PrintDocument is assigned to its Document property. The
    ''' preview runs that document's PrintPage handler to draw each page, so the preview and the
    ''' printout come from the same drawing code.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ProcessPaint As System.Diagnostics.Process
    Friend WithEvents ProcessODBC As System.Diagnostics.Process
    ''' <summary>
    ''' The user's choices land in its PrinterSettings, or in those of its Document. A
    ''' DialogResult.OK result is the only outcome that means printing should go ahead.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ProcessWordpad As System.Diagnostics.Process
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents designTimeTabTypeLoader As Syncfusion.Reflection.TypeLoader
    Friend WithEvents ProcessCharEdit As System.Diagnostics.Process
    Friend WithEvents ImageList9 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Syncfusion DockingManager that hosts the dockable panels. A control takes part in
    ''' docking only after docking is enabled for it through the manager, and from then on the
    ''' manager, not the control's own Dock property, decides where it sits.
    ''' </summary>
    Friend WithEvents DockingManager1 As Syncfusion.Windows.Forms.Tools.DockingManager
    ''' <summary>
    ''' One of three OpenFileDialog instances here, with OFD and ofdAssemblies. Each keeps its
    ''' own Filter, FileName and InitialDirectory between ShowDialog calls, so settings made on
    ''' one never carry over to the others.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PanelSyntax As System.Windows.Forms.Panel
    ''' <summary>
    ''' Infragistics UltraTree. Its nodes live in its Nodes collection, and nested nodes are
    ''' reached through each parent node's own Nodes collection.
    ''' </summary>
    Friend WithEvents UltraTreeSyntax As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents MenuItem145 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem144 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelCode As System.Windows.Forms.Panel
    Friend WithEvents PanelTools As System.Windows.Forms.Panel
    Friend WithEvents PanelFiles As System.Windows.Forms.Panel
    ''' <summary>
    ''' Drive, folder, filter and file selectors from the NineRays FileControls library. These
    ''' fields alone don't connect them, so a change in one reaches the others only through
    ''' whatever properties or handlers link them.
    ''' </summary>
    Friend WithEvents DriveComboBox1 As NineRays.Windows.Forms.Alvas.FileControls.DriveComboBox
    Friend WithEvents FolderListBox1 As NineRays.Windows.Forms.Alvas.FileControls.FolderListBox
    Friend WithEvents FilterComboBox1 As NineRays.Windows.Forms.Alvas.FileControls.FilterComboBox
    Friend WithEvents FileListBox1 As NineRays.Windows.Forms.Alvas.FileControls.FileListBox
    Friend WithEvents PanelHelp As System.Windows.Forms.Panel
    Friend WithEvents UltraTreeHelp As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents PanelControls As System.Windows.Forms.Panel
    Friend WithEvents PanelScripts As System.Windows.Forms.Panel
    Friend WithEvents PanelSymbols As System.Windows.Forms.Panel
    ''' <summary>
    ''' A ListBox returns -1 from SelectedIndex and Nothing from SelectedItem when nothing is
    ''' selected, so any read of the selected entry has to allow for both.
    ''' </summary>
    Friend WithEvents ListBoxSymbols As System.Windows.Forms.ListBox
    Friend WithEvents MagneticPanel3 As NineRays.Windows.Forms.Magnetic.MagneticPanel
    ''' <summary>
    ''' Shape3DButton fields declared WithEvents, so each button's Click can be caught by its
    ''' own Handles clause.
    ''' </summary>
    Friend WithEvents Shape3DButtonToggleBookmark As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonAddBookmark As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonGoToPrev As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonGoToNext As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonCollapse As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonCreateOutline As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonCollapseAll As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Shape3DButtonRemoveOutline As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents MagneticPanel2 As NineRays.Windows.Forms.Magnetic.MagneticPanel
    ''' <summary>
    ''' Colour formats differ in byte order. ColorTranslator.ToWin32 packs a colour as blue,
    ''' green, red from high to low byte, so opaque red (255, 0, 0) becomes 255 and pure blue
    ''' (0, 0, 255) becomes 16711680.
    ''' </summary>
    Friend WithEvents ShadowButtonColorWin32 As NineRays.Windows.Forms.Magnetic.ShadowButton
    ''' <summary>
    ''' ColorTranslator.ToHtml returns a known name for named colours, such as Red, and
    ''' otherwise two hex digits per channel, so red 255, green 128, blue 0 gives #FF8000.
    ''' </summary>
    Friend WithEvents ShadowButtonColorWeb As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents ShadowButtonColorRGB As NineRays.Windows.Forms.Magnetic.ShadowButton
    ''' <summary>
    ''' A hash-style hex value writes each channel as two uppercase hex digits. With R, G and B
    ''' as 16, 32 and 48 that is #102030, and a leading zero must be kept or the string loses a
    ''' digit.
    ''' </summary>
    Friend WithEvents ShadowButtonColorHashValue As NineRays.Windows.Forms.Magnetic.ShadowButton
    ''' <summary>
    ''' Color.Name returns the known name only for named colours. For others it returns the
    ''' eight hex ARGB digits, so Color.FromArgb(255, 16, 32, 48).Name is ff102030.
    ''' </summary>
    Friend WithEvents ShadowButtonColorNameValue As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Color.ToArgb packs alpha, red, green and blue into one signed Int32, so any opaque
    ''' colour comes out negative: opaque red, &amp;HFFFF0000, is -65536.
    ''' </summary>
    Friend WithEvents ShadowButtonColor32ARGB As NineRays.Windows.Forms.Magnetic.ShadowButton
    ''' <summary>
    ''' Infragistics colour picker. Its chosen value is a System.Drawing.Color, and the formats
    ''' above are all derived from that value's channels.
    ''' </summary>
    Friend WithEvents UltraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents MagneticPanelDateTime As NineRays.Windows.Forms.Magnetic.MagneticPanel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ShadowButtonDateSelect As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToShortDateString, ToLongDateString and the matching time methods follow the current
    ''' culture, so the same DateTime gives different text on machines with different regional
    ''' settings. For example, the short date puts month before day under en-US and day before
    ''' month under en-GB.
    ''' </summary>
    Friend WithEvents ShadowButtonDateTimeShort As NineRays.Windows.Forms.Magnetic.ShadowButton
    Friend WithEvents MenuItem140 As System.Windows.Forms.MenuItem
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MenuItem90 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem89 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem78 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem81 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem82 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem130 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem127 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem123 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem111 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem57 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem56 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem97 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem96 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem52 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem53 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem115 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem113 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem106 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem160 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem201 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem200 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Path.ChangeExtension accepts an extension with or without the leading dot and replaces
    ''' only the text after the last dot, so a.b.txt with vbs becomes a.b.vbs. A path with no
    ''' dot simply gains the extension.
    ''' </summary>
    Friend WithEvents ButtonRenameExt As NineRays.Windows.Forms.Magnetic.Push3DButton
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents ExtTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem195 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ToolBarButton has no Click event of its own. Presses arrive through the owning
    ''' ToolBar's ButtonClick, with e.Button set to the button that was pressed.
    ''' </summary>
    Friend WithEvents ToolBarButtonBuild As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonExecute As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Items added under this item at run time live in its MenuItems collection, and adding the
    ''' same list again without clearing it first leaves duplicate entries.
    ''' </summary>
    Friend WithEvents MenuItemRecentFiles As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem199 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Syncfusion ComboBoxAdv. As with a standard combo box, SelectedIndex is -1 until an entry
    ''' is chosen.
    ''' </summary>
    Friend WithEvents ComboBoxNav As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents ToolBarButtonRefresh As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonWML As System.Windows.Forms.Button
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents JavaScriptButton As System.Windows.Forms.Button
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Font objects are immutable, so changing the size means creating a new Font and assigning
    ''' it. The replaced Font keeps its GDI handle until it is disposed.
    ''' </summary>
    Friend WithEvents FontIncreaseButton As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents FontDecreaseButton As NineRays.Windows.Forms.Magnetic.Shape3DButton
    ''' <summary>
    ''' A size typed into a combo box arrives as text, and Single.Parse on text that isn't a
    ''' number throws FormatException, so TryParse avoids an exception on bad input.
    ''' </summary>
    Friend WithEvents ComboCodeSize As Syncfusion.Windows.Forms.Tools.ComboBoxAdv
    Friend WithEvents MenuItem198 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonPush As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSort As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonCodeCompletion As System.Windows.Forms.Button
    Friend WithEvents ButtonCodeTip As System.Windows.Forms.Button
    Friend WithEvents PanelSmallRight As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonBack As System.Windows.Forms.ToolBarButton
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents ButtonCFScript As System.Windows.Forms.Button
    Friend WithEvents ToolBarButtonNormalize As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Push3DButtonClearAll As NineRays.Windows.Forms.Magnetic.Push3DButton
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread only while Enabled is True. A long
    ''' Tick handler therefore freezes the form, and ticks that come due during it are not
    ''' queued up to run later.
    ''' </summary>
    Friend WithEvents TimerFindReplace As System.Windows.Forms.Timer
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' ErrorProvider shows its icon beside whichever control SetError was called for. Each
    ''' control keeps its own message until SetError is called for it again.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents FolderBrowser1 As Syncfusion.Windows.Forms.FolderBrowser
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblFilename As System.Windows.Forms.Label
    Friend WithEvents PanelReplace As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Directory.GetFiles with SearchOption.AllDirectories includes subfolders and
    ''' TopDirectoryOnly does not. A folder the process cannot read makes the whole
    ''' AllDirectories call throw.
    ''' </summary>
    Friend WithEvents chkSubdirectories As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' String.Replace is case-sensitive and replaces every occurrence. A case-insensitive
    ''' replace needs Regex with RegexOptions.IgnoreCase, and the search text must go through
    ''' Regex.Escape so that characters such as a dot or an asterisk match literally.
    ''' </summary>
    Friend WithEvents chkCase As System.Windows.Forms.CheckBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Replacement text passed to Regex.Replace treats a dollar sign as a group reference, so a
    ''' literal dollar sign has to be written as two dollar signs, and String.Replace has no
    ''' such rule.
    ''' </summary>
    Friend WithEvents txtReplace As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents buttonEditChildButton2 As Syncfusion.Windows.Forms.Tools.ButtonEditChildButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Syncfusion ButtonEdit pairs a text box with child buttons such as
    ''' buttonEditChildButton2. Each child button is a separate WithEvents field with its own
    ''' events.
    ''' </summary>
    Friend WithEvents buttonEdit2 As Syncfusion.Windows.Forms.Tools.ButtonEdit
    Friend WithEvents XpTaskPage7 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents ButtonCSharp As System.Windows.Forms.Button
    Friend WithEvents ToolBarButtonWYSIWYG As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem197 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem196 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonIE As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonHome As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonStop As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonForward As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonGo As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarBrowse As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' Syncfusion EditControl. Text appended to it in a loop redraws on each change, so
    ''' building the whole text first and assigning it once avoids repeated repaints.
    ''' </summary>
    Friend WithEvents EditControlOutput As Syncfusion.Windows.Forms.Edit.EditControl
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem194 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelOutput As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonZIPtoXML As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonSetSyntax As NineRays.Windows.Forms.Magnetic.Shape3DButton
    ''' <summary>
    ''' With DropDownStyle set to DropDown, Text can hold typed text that isn't one of the
    ''' Items, so SelectedItem can be Nothing while Text still has a value.
    ''' </summary>
    Friend WithEvents ComboBoxSyntax As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonKiXtart As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem193 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem192 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem191 As System.Windows.Forms.MenuItem
    Friend WithEvents ButtonClearScript As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem190 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonRunPerl As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Compona SyntaxDocument holds the text and its parse state. A SyntaxBoxControl shows
    ''' whichever document its Document property points at.
    ''' </summary>
    Friend WithEvents SyntaxDocument1 As Compona.SourceCode.SyntaxDocument
    Friend WithEvents MenuItem175 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem174 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Syncfusion AutoComplete component that offers completions for the text controls it is
    ''' attached to. It is declared WithEvents so its events can be handled here.
    ''' </summary>
    Friend WithEvents AutoComplete1 As Syncfusion.Windows.Forms.Tools.AutoComplete
    ''' <summary>
    ''' Like the other ContextMenu fields, it shows its items only when a control's ContextMenu
    ''' is set to it or Show is called on it.
    ''' </summary>
    Friend WithEvents ContextMenuScripts As System.Windows.Forms.ContextMenu
    Friend WithEvents imlListView As System.Windows.Forms.ImageList
    Friend WithEvents ImageListHelp As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Button fields raise their own Click, unlike ToolBarButtons, so each run button can have
    ''' a Handles clause of its own.
    ''' </summary>
    Friend WithEvents ButtonWSH As System.Windows.Forms.Button
    Friend WithEvents PanelScriptsInside As System.Windows.Forms.Panel
    Friend WithEvents ButtonVBScript As System.Windows.Forms.Button
    Friend WithEvents ButtonJScript As System.Windows.Forms.Button
    Friend WithEvents ImageList10 As System.Windows.Forms.ImageList
    Friend WithEvents XpTaskPage5 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents cmdDisconnect As NineRays.Windows.Forms.Magnetic.Shape3DButton
    ''' <summary>
    ''' ServiceController.GetServices takes a machine name, where a dot means the local machine.
    ''' A remote name needs rights on that machine, and without them the call throws.
    ''' </summary>
    Friend WithEvents cmdConnect As NineRays.Windows.Forms.Magnetic.Shape3DButton
    ''' <summary>
    ''' ServiceController.Start on a running service, or Stop on a stopped one, throws
    ''' InvalidOperationException. Both calls return before the change completes, so
    ''' WaitForStatus is the way to wait for Running or Stopped.
    ''' </summary>
    Friend WithEvents cmdStart As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents cmdStop As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents lchState As System.Windows.Forms.ColumnHeader
    Friend WithEvents lchNames As System.Windows.Forms.ColumnHeader
    Friend WithEvents lchCaptions As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A ServiceController caches its Status. Refresh must be called before reading Status
    ''' again, or the list keeps showing the state from the last read.
    ''' </summary>
    Friend WithEvents lvwServices As System.Windows.Forms.ListView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Constructing a Regex from an invalid pattern throws ArgumentException at that moment, so
    ''' a pattern typed by the user fails when the Regex is built rather than at match time.
    ''' </summary>
    Friend WithEvents TestRegExButton As NineRays.Windows.Forms.Magnetic.Shape3DButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lchID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lchUser As System.Windows.Forms.ColumnHeader
    Friend WithEvents lchCaption As System.Windows.Forms.ColumnHeader
    Friend WithEvents lchImage As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Process.MainWindowTitle has no text for processes without a main window. Reading
    ''' MainModule for a process of another user or bitness can throw Win32Exception, so each
    ''' row can fail on its own.
    ''' </summary>
    Friend WithEvents lvwProcesses As System.Windows.Forms.ListView
    Friend WithEvents PanelTaskMgr As System.Windows.Forms.Panel
    Friend WithEvents XpTaskPage1 As Syncfusion.Windows.Forms.Tools.XPTaskPage
    Friend WithEvents WizardContainer1 As Syncfusion.Windows.Forms.Tools.WizardContainer
    Friend WithEvents ImageList8 As System.Windows.Forms.ImageList
    Friend WithEvents RapidSpellDialog1 As Com.Keyoti.RapidSpell.RapidSpellDialog
    Friend WithEvents ComboBoxScripts As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ToolBarButtonDHTML As System.Windows.Forms.ToolBarButton
    Friend WithEvents ButtonPerl As System.Windows.Forms.Button
    Friend WithEvents ToolBarSmartIndentScope As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSmartIndentOff As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSmartIndentOn As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' Process.Start on a file path with UseShellExecute True opens the file with its
    ''' registered program. With UseShellExecute False the path must name an executable.
    ''' </summary>
    Friend WithEvents ProcessExecute As System.Diagnostics.Process
    Friend WithEvents MenuItem172 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem171 As System.Windows.Forms.MenuItem
    Friend WithEvents ContextMenuFileListBox As System.Windows.Forms.ContextMenu
    Friend WithEvents ButtonVB As System.Windows.Forms.Button
    Friend WithEvents ButtonNet As System.Windows.Forms.Button
    Friend WithEvents ButtonHTML As System.Windows.Forms.Button
    Friend WithEvents ButtonXSLT As System.Windows.Forms.Button
    Friend WithEvents ButtonXSD As System.Windows.Forms.Button
    Friend WithEvents PanelSmallLeft As System.Windows.Forms.Panel
    Friend WithEvents MenuItem170 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem169 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem168 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem167 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem166 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem165 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem164 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem163 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem162 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem158 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem161 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem159 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem156 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem155 As System.Windows.Forms.MenuItem
    Friend WithEvents ComboBoxComType As System.Windows.Forms.ComboBox
    Friend WithEvents ProcessAxScript As System.Diagnostics.Process
    Friend WithEvents ProcessAxWscript As System.Diagnostics.Process
    Friend WithEvents ProcessNscriptW As System.Diagnostics.Process
    ''' <summary>
    ''' cscript.exe writes script output to the console, while wscript.exe shows Echo output in
    ''' message boxes. Only a console host's output can be captured through redirected standard
    ''' output.
    ''' </summary>
    Friend WithEvents ProcessCScript As System.Diagnostics.Process
    ''' <summary>
    ''' Both script hosts take the script path as an argument. A path containing spaces must be
    ''' wrapped in quotation marks in Arguments, or the host reads only the part before the
    ''' first space.
    ''' </summary>
    Friend WithEvents ProcessWScript As System.Diagnostics.Process
    Friend WithEvents PanelProgress As System.Windows.Forms.Panel
    Friend WithEvents MenuItem154 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton As System.Windows.Forms.ToolBarButton
    Friend WithEvents PanelBrowse As System.Windows.Forms.Panel
    Friend WithEvents CommandBarBrowser As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents MenuItem146 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonRunJavaScript As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem143 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem142 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem141 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButtonStanSaveAll As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ImageList fields that several controls share keep one copy of the images, so changing an
    ''' image here changes it everywhere that control's ImageIndex points at it.
    ''' </summary>
    Friend WithEvents ImageListFramework As System.Windows.Forms.ImageList
    Friend WithEvents MenuItem139 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem131 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageListAuto As System.Windows.Forms.ImageList
    Friend WithEvents ProcessRegedit As System.Diagnostics.Process
    Friend WithEvents MenuItem93 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem74 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem87 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem36 As System.Windows.Forms.MenuItem
    Friend WithEvents ImageListVB As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButtonViewArrange As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonViewRestoreDock As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem73 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelExeScripts As System.Windows.Forms.Panel
    Friend WithEvents MenuItem72 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelToolsBar As System.Windows.Forms.Panel
    Friend WithEvents MenuItem70 As System.Windows.Forms.MenuItem
    Friend WithEvents CommandBarWinView As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents MenuItem69 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarWindows As System.Windows.Forms.ToolBar
    Friend WithEvents MenuItem68 As System.Windows.Forms.MenuItem
    Friend WithEvents PanelWindows As System.Windows.Forms.Panel
    Friend WithEvents MenuItem67 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarStandard As System.Windows.Forms.ToolBar
    Friend WithEvents MenuItem66 As System.Windows.Forms.MenuItem
    Friend WithEvents btnReplace As NineRays.Windows.Forms.Magnetic.Push3DButton
    Friend WithEvents PanelStandard As System.Windows.Forms.Panel
    Friend WithEvents MenuItem31 As System.Windows.Forms.MenuItem
    Friend WithEvents CommandBarStandard As Syncfusion.Windows.Forms.Tools.CommandBar
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem86 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem88 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem92 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem85 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem37 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem91 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem84 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem83 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem33 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem80 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem79 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem77 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem76 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem75 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem54 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Compona SyntaxBoxControl that displays and edits a SyntaxDocument. Caret positions are
    ''' read from and set through the document's coordinates, not as character offsets into one
    ''' string.
    ''' </summary>
    Friend WithEvents SyntaxBoxControl1 As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents MenuItem71 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem65 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like the other Process fields, it can be started more than once, and each Start attaches
    ''' this one component to the newest process it launched.
    ''' </summary>
    Friend WithEvents ProcessIE As System.Diagnostics.Process
    Friend WithEvents MenuItem64 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem63 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem62 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem61 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem60 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem59 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem58 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem55 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem51 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem50 As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Declared without WithEvents, so its events need AddHandler. Syncfusion tabbed MDI shows
    ''' children as tabs only when attached to a form whose IsMdiContainer is True.
    ''' </summary>
    Dim tabbedMDIManager As Syncfusion.Windows.Forms.Tools.TabbedMDIManager
    ''' <summary>
    ''' Starts False, since Boolean fields default to False.
    ''' </summary>
    Private tabWindowsOn As Boolean
    ''' <summary>
    ''' Private EditDocument reference alongside the Public Child field. They are independent
    ''' fields, so updating one never updates the other.
    ''' </summary>
    Private ActiveDoc As EditDocument
    Dim LP As Integer
    Dim ActiveURL As String
    ''' <summary>
    ''' Public Browser reference, Nothing until assigned. Code in other assemblies can set it as
    ''' well as this class.
    ''' </summary>
    Public ActiveBrowse As Browser

    ''' <summary>
    ''' Declared without WithEvents, so a form held here raises nothing into this class. A
    ''' modeless form shown with Show is disposed when closed, while this field still points at
    ''' it, so IsDisposed must be checked before showing it again.
    ''' </summary>
    Private findreplace As FindReplaceForm
    Dim Tempfile As String
    Dim strfileName As String
    Dim FileComChild As frmMain
    Dim XChild As XMLEdit
    Dim LSText As String
    Dim ChkDate As String
    Dim ChkValidDate As String
    Dim DoubleChkDate As String
    ''' <summary>
    ''' Public String, so other forms can read or set it directly. It is Nothing until first
    ''' assigned.
    ''' </summary>
    Public AutoStatus As String

    ''' <summary>
    ''' An IContainer disposes every component added to it when it is itself disposed, so a
    ''' component placed in it needs no separate Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed As Object, so its members are reached either by late binding, which needs Option
    ''' Strict Off and fails only at run time, or after a cast.
    ''' </summary>
    Private MyRegistryObject As Object
    ''' <summary>
    ''' A TreeNode can belong to only one tree at a time. Adding a node that is already in a
    ''' tree to another tree throws ArgumentException unless the node is removed first.
    ''' </summary>
    Private tnNode As System.Windows.Forms.TreeNode
    Private tnRootNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Compile-time constant, Private by default like Dim at class level. Its value is built
    ''' into every use, so changing it means recompiling every place that reads it.
    ''' </summary>
    Const progName As String = "VeldaZa"
    ''' <summary>
    ''' An assembly loaded into the application domain cannot be unloaded on its own, so setting
    ''' this field to Nothing drops the reference but leaves the assembly loaded and its file
    ''' possibly locked.
    ''' </summary>
    Dim aAssembly As System.Reflection.Assembly
    ''' <summary>
    ''' Starts as DialogResult.None, the zero value of the enum, until a dialog result is stored
    ''' in it.
    ''' </summary>
    Private result As System.Windows.Forms.DialogResult
    Private s As String
    ''' <summary>
    ''' Separate from Environment.CurrentDirectory. Changing the process working directory,
    ''' which an OpenFileDialog can do, does not update this field, and updating this field does
    ''' not change the working directory.
    ''' </summary>
    Private currentDirectory As String
    Private sPath As String
    Private sPath2 As String
    Private LPathSPath As String
    Private LPath As String

End Class
