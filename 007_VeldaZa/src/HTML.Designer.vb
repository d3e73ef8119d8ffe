<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HTML
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents menuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem96 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem97 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem111 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem113 As System.Windows.Forms.MenuItem
    Friend WithEvents SyntaxBoxControl1 As Compona.Windows.Forms.SyntaxBoxControl
    Friend WithEvents menuItem115 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem123 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem127 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem130 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem106 As System.Windows.Forms.MenuItem
    Friend WithEvents mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents menuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem38 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem41 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem35 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem52 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents menuItem56 As System.Windows.Forms.MenuItem
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents menuItem57 As System.Windows.Forms.MenuItem
    Friend WithEvents HtmlEditor1 As Comzept.Genesis.NetRix.HtmlEditor
    Friend WithEvents menuItemMainFile As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFileNew As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFileSave As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemShowSource As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDocumentProperties As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem53 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFilePrint As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPrintImmediataly As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPrintWithPreview As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPrinterDialog As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPrintPageSetup As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainEdit As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditUndo As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditRedo As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem160 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem73 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem74 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemClearSelection As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditDelete As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemPDFLoad As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemScrollIntoDialog As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditSearch As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemHelpHelp As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem78 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEditSearchAgain As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemJavaScriptEditing As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainFormat As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainHelp As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem81 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPNormal As System.Windows.Forms.MenuItem
    Friend WithEvents menuItembackgroundSpellCheckerStop As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem82 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading2 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItembackgroundSpellCheckerActivate As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading3 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem90 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading4 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSpellCheckerInteractive As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading5 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatPHeading6 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemP As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemoveSpellErrors As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem89 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAddress As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSpellChecker As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDD As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDT As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemNamedMetaTags As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMenu As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemIndex As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainHead As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemIndent As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemUnindent As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemNameSpaceLS As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemOL As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemUL As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWrapSpan As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemNameSpaceASP As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWrapDiv As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWrapQuote As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWrapAnchor As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemNameSpacesMain As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBlockType As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBlockP As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemHighLightService As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBlockDIV As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFrameEditor As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemForeColor As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBackColor As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFramesActivated As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFont As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemB As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemI As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainFrames As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemUnderLine As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemStrike As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTableSliderLine As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSub As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSup As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAlign As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemGrowDuringSlider As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAlignLeft As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAlignRight As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAlignCenter As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemWithCellSelection As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemCheckBlockFormat As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemove As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemoveHyperlink As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTableDesignerPropsMain As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemovePFormat As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemoveCFormat As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemFormatGlobalFormat As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemRemoveCaption As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlDocumentOff As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlDocument As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlBlockOff As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlBlock As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemAddCaption As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlInlineOff As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDirectionRtlInline As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainInsert As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesInsertColumn As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertHyperlink As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBookmark As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesInsertRow As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertHorizontalRule As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertImage As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesInsertTable As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertTextbox As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertCell As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem140 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertTextArea As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertListbox As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesDeleteColumn As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertRadiobutton As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertHtml As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertInputPassword As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesDeleteRow As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem144 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertInputHidden As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem145 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertFileUpload As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemDelCell As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertPre As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertAddress As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertAcronym As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSplitHor As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertDel As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertIns As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertKeyboard As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSplitVert As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertVariable As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertTeletype As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemBidiOverride As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemEntity As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemSplit As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemInsertScript As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemMainTables As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesJoinNext As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemTablesJoinSelected As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemJoinNext As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemJoinPrev As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemJoinTop As System.Windows.Forms.MenuItem
    Friend WithEvents menuItemJoinDown As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.HtmlEditor1 = New Comzept.Genesis.NetRix.HtmlEditor
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.SyntaxBoxControl1 = New Compona.Windows.Forms.SyntaxBoxControl
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.menuItemMainFile = New System.Windows.Forms.MenuItem
        Me.menuItemFileNew = New System.Windows.Forms.MenuItem
        Me.menuItemFileOpen = New System.Windows.Forms.MenuItem
        Me.menuItem7 = New System.Windows.Forms.MenuItem
        Me.menuItemFileSave = New System.Windows.Forms.MenuItem
        Me.menuItemShowSource = New System.Windows.Forms.MenuItem
        Me.menuItem11 = New System.Windows.Forms.MenuItem
        Me.menuItemDocumentProperties = New System.Windows.Forms.MenuItem
        Me.menuItem13 = New System.Windows.Forms.MenuItem
        Me.menuItemFilePrint = New System.Windows.Forms.MenuItem
        Me.menuItemPrintImmediataly = New System.Windows.Forms.MenuItem
        Me.menuItemPrintWithPreview = New System.Windows.Forms.MenuItem
        Me.menuItemPrinterDialog = New System.Windows.Forms.MenuItem
        Me.menuItem160 = New System.Windows.Forms.MenuItem
        Me.menuItemPrintPageSetup = New System.Windows.Forms.MenuItem
        Me.menuItem15 = New System.Windows.Forms.MenuItem
        Me.menuItemFileExit = New System.Windows.Forms.MenuItem
        Me.menuItemMainEdit = New System.Windows.Forms.MenuItem
        Me.menuItemEditUndo = New System.Windows.Forms.MenuItem
        Me.menuItemEditRedo = New System.Windows.Forms.MenuItem
        Me.menuItem19 = New System.Windows.Forms.MenuItem
        Me.menuItemEditCopy = New System.Windows.Forms.MenuItem
        Me.menuItem21 = New System.Windows.Forms.MenuItem
        Me.menuItemEditCut = New System.Windows.Forms.MenuItem
        Me.menuItemSelectAll = New System.Windows.Forms.MenuItem
        Me.menuItemClearSelection = New System.Windows.Forms.MenuItem
        Me.menuItemEditDelete = New System.Windows.Forms.MenuItem
        Me.menuItem106 = New System.Windows.Forms.MenuItem
        Me.menuItem1 = New System.Windows.Forms.MenuItem
        Me.menuItemScrollIntoDialog = New System.Windows.Forms.MenuItem
        Me.menuItem24 = New System.Windows.Forms.MenuItem
        Me.menuItemEditSearch = New System.Windows.Forms.MenuItem
        Me.menuItemEditSearchAgain = New System.Windows.Forms.MenuItem
        Me.menuItem5 = New System.Windows.Forms.MenuItem
        Me.menuItemJavaScriptEditing = New System.Windows.Forms.MenuItem
        Me.menuItemMainFormat = New System.Windows.Forms.MenuItem
        Me.menuItem41 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPNormal = New System.Windows.Forms.MenuItem
        Me.menuItem113 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading1 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading2 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading3 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading4 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading5 = New System.Windows.Forms.MenuItem
        Me.menuItemFormatPHeading6 = New System.Windows.Forms.MenuItem
        Me.menuItemP = New System.Windows.Forms.MenuItem
        Me.menuItemAddress = New System.Windows.Forms.MenuItem
        Me.menuItem115 = New System.Windows.Forms.MenuItem
        Me.menuItemDD = New System.Windows.Forms.MenuItem
        Me.menuItemDT = New System.Windows.Forms.MenuItem
        Me.menuItemMenu = New System.Windows.Forms.MenuItem
        Me.menuItemIndex = New System.Windows.Forms.MenuItem
        Me.menuItem53 = New System.Windows.Forms.MenuItem
        Me.menuItemIndent = New System.Windows.Forms.MenuItem
        Me.menuItemUnindent = New System.Windows.Forms.MenuItem
        Me.menuItem52 = New System.Windows.Forms.MenuItem
        Me.menuItemOL = New System.Windows.Forms.MenuItem
        Me.menuItemUL = New System.Windows.Forms.MenuItem
        Me.menuItem96 = New System.Windows.Forms.MenuItem
        Me.menuItem97 = New System.Windows.Forms.MenuItem
        Me.menuItemWrapSpan = New System.Windows.Forms.MenuItem
        Me.menuItemWrapDiv = New System.Windows.Forms.MenuItem
        Me.menuItemWrapQuote = New System.Windows.Forms.MenuItem
        Me.menuItemWrapAnchor = New System.Windows.Forms.MenuItem
        Me.menuItemBlockType = New System.Windows.Forms.MenuItem
        Me.menuItem6 = New System.Windows.Forms.MenuItem
        Me.menuItemBlockP = New System.Windows.Forms.MenuItem
        Me.menuItemBlockDIV = New System.Windows.Forms.MenuItem
        Me.menuItem56 = New System.Windows.Forms.MenuItem
        Me.menuItem57 = New System.Windows.Forms.MenuItem
        Me.menuItemForeColor = New System.Windows.Forms.MenuItem
        Me.menuItemBackColor = New System.Windows.Forms.MenuItem
        Me.menuItemFont = New System.Windows.Forms.MenuItem
        Me.menuItemB = New System.Windows.Forms.MenuItem
        Me.menuItemI = New System.Windows.Forms.MenuItem
        Me.menuItemUnderLine = New System.Windows.Forms.MenuItem
        Me.menuItemStrike = New System.Windows.Forms.MenuItem
        Me.menuItemSub = New System.Windows.Forms.MenuItem
        Me.menuItemSup = New System.Windows.Forms.MenuItem
        Me.menuItemAlign = New System.Windows.Forms.MenuItem
        Me.menuItemAlignLeft = New System.Windows.Forms.MenuItem
        Me.menuItemAlignRight = New System.Windows.Forms.MenuItem
        Me.menuItemAlignCenter = New System.Windows.Forms.MenuItem
        Me.menuItem111 = New System.Windows.Forms.MenuItem
        Me.menuItemCheckBlockFormat = New System.Windows.Forms.MenuItem
        Me.menuItem123 = New System.Windows.Forms.MenuItem
        Me.menuItemRemove = New System.Windows.Forms.MenuItem
        Me.menuItemRemoveHyperlink = New System.Windows.Forms.MenuItem
        Me.menuItemRemovePFormat = New System.Windows.Forms.MenuItem
        Me.menuItemRemoveCFormat = New System.Windows.Forms.MenuItem
        Me.menuItemFormatGlobalFormat = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlDocumentOff = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlDocument = New System.Windows.Forms.MenuItem
        Me.menuItem127 = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlBlockOff = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlBlock = New System.Windows.Forms.MenuItem
        Me.menuItem130 = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlInlineOff = New System.Windows.Forms.MenuItem
        Me.menuItemDirectionRtlInline = New System.Windows.Forms.MenuItem
        Me.menuItemMainInsert = New System.Windows.Forms.MenuItem
        Me.menuItemInsertHyperlink = New System.Windows.Forms.MenuItem
        Me.menuItemBookmark = New System.Windows.Forms.MenuItem
        Me.menuItemInsertHorizontalRule = New System.Windows.Forms.MenuItem
        Me.menuItemInsertImage = New System.Windows.Forms.MenuItem
        Me.menuItemTablesInsertTable = New System.Windows.Forms.MenuItem
        Me.menuItem73 = New System.Windows.Forms.MenuItem
        Me.menuItem74 = New System.Windows.Forms.MenuItem
        Me.menuItem82 = New System.Windows.Forms.MenuItem
        Me.menuItem81 = New System.Windows.Forms.MenuItem
        Me.menuItemInsertTextbox = New System.Windows.Forms.MenuItem
        Me.menuItemInsertTextArea = New System.Windows.Forms.MenuItem
        Me.menuItemInsertListbox = New System.Windows.Forms.MenuItem
        Me.menuItem78 = New System.Windows.Forms.MenuItem
        Me.menuItemInsertRadiobutton = New System.Windows.Forms.MenuItem
        Me.menuItemInsertHtml = New System.Windows.Forms.MenuItem
        Me.menuItemInsertInputPassword = New System.Windows.Forms.MenuItem
        Me.menuItemInsertInputHidden = New System.Windows.Forms.MenuItem
        Me.menuItemInsertFileUpload = New System.Windows.Forms.MenuItem
        Me.menuItem89 = New System.Windows.Forms.MenuItem
        Me.menuItem90 = New System.Windows.Forms.MenuItem
        Me.menuItemInsertPre = New System.Windows.Forms.MenuItem
        Me.menuItemInsertAddress = New System.Windows.Forms.MenuItem
        Me.menuItemInsertAcronym = New System.Windows.Forms.MenuItem
        Me.menuItemInsertDel = New System.Windows.Forms.MenuItem
        Me.menuItemInsertIns = New System.Windows.Forms.MenuItem
        Me.menuItemInsertKeyboard = New System.Windows.Forms.MenuItem
        Me.menuItemInsertVariable = New System.Windows.Forms.MenuItem
        Me.menuItemInsertTeletype = New System.Windows.Forms.MenuItem
        Me.menuItemBidiOverride = New System.Windows.Forms.MenuItem
        Me.menuItemEntity = New System.Windows.Forms.MenuItem
        Me.menuItem140 = New System.Windows.Forms.MenuItem
        Me.menuItemInsertScript = New System.Windows.Forms.MenuItem
        Me.menuItemMainTables = New System.Windows.Forms.MenuItem
        Me.menuItemTablesJoinNext = New System.Windows.Forms.MenuItem
        Me.menuItemJoinNext = New System.Windows.Forms.MenuItem
        Me.menuItemJoinPrev = New System.Windows.Forms.MenuItem
        Me.menuItemJoinTop = New System.Windows.Forms.MenuItem
        Me.menuItemJoinDown = New System.Windows.Forms.MenuItem
        Me.menuItemTablesJoinSelected = New System.Windows.Forms.MenuItem
        Me.menuItemSplit = New System.Windows.Forms.MenuItem
        Me.menuItemSplitVert = New System.Windows.Forms.MenuItem
        Me.menuItemSplitHor = New System.Windows.Forms.MenuItem
        Me.menuItem35 = New System.Windows.Forms.MenuItem
        Me.menuItemDelCell = New System.Windows.Forms.MenuItem
        Me.menuItemTablesDeleteRow = New System.Windows.Forms.MenuItem
        Me.menuItemTablesDeleteColumn = New System.Windows.Forms.MenuItem
        Me.menuItem38 = New System.Windows.Forms.MenuItem
        Me.menuItemInsertCell = New System.Windows.Forms.MenuItem
        Me.menuItemTablesInsertRow = New System.Windows.Forms.MenuItem
        Me.menuItemTablesInsertColumn = New System.Windows.Forms.MenuItem
        Me.menuItem8 = New System.Windows.Forms.MenuItem
        Me.menuItemAddCaption = New System.Windows.Forms.MenuItem
        Me.menuItemRemoveCaption = New System.Windows.Forms.MenuItem
        Me.menuItem12 = New System.Windows.Forms.MenuItem
        Me.menuItemTableDesignerPropsMain = New System.Windows.Forms.MenuItem
        Me.menuItemWithCellSelection = New System.Windows.Forms.MenuItem
        Me.menuItemGrowDuringSlider = New System.Windows.Forms.MenuItem
        Me.menuItemTableSliderLine = New System.Windows.Forms.MenuItem
        Me.menuItemMainFrames = New System.Windows.Forms.MenuItem
        Me.menuItem144 = New System.Windows.Forms.MenuItem
        Me.menuItem145 = New System.Windows.Forms.MenuItem
        Me.menuItemFramesActivated = New System.Windows.Forms.MenuItem
        Me.menuItemFrameEditor = New System.Windows.Forms.MenuItem
        Me.menuItem10 = New System.Windows.Forms.MenuItem
        Me.menuItemHighLightService = New System.Windows.Forms.MenuItem
        Me.menuItemNameSpacesMain = New System.Windows.Forms.MenuItem
        Me.menuItemNameSpaceASP = New System.Windows.Forms.MenuItem
        Me.menuItemNameSpaceLS = New System.Windows.Forms.MenuItem
        Me.menuItem16 = New System.Windows.Forms.MenuItem
        Me.menuItemMainHead = New System.Windows.Forms.MenuItem
        Me.menuItemNamedMetaTags = New System.Windows.Forms.MenuItem
        Me.menuItem9 = New System.Windows.Forms.MenuItem
        Me.menuItemSpellChecker = New System.Windows.Forms.MenuItem
        Me.menuItemRemoveSpellErrors = New System.Windows.Forms.MenuItem
        Me.menuItemSpellCheckerInteractive = New System.Windows.Forms.MenuItem
        Me.menuItem14 = New System.Windows.Forms.MenuItem
        Me.menuItembackgroundSpellCheckerActivate = New System.Windows.Forms.MenuItem
        Me.menuItembackgroundSpellCheckerStop = New System.Windows.Forms.MenuItem
        Me.menuItemMainHelp = New System.Windows.Forms.MenuItem
        Me.menuItemHelpHelp = New System.Windows.Forms.MenuItem
        Me.menuItemPDFLoad = New System.Windows.Forms.MenuItem
        Me.menuItemAbout = New System.Windows.Forms.MenuItem
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(664, 382)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.HtmlEditor1})
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(656, 356)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Editor"
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.AbsolutePositioningEnabled = False
        Me.HtmlEditor1.AllowInPlaceNavigation = False
        Me.HtmlEditor1.AutoUrlModeEnabled = False
        Me.HtmlEditor1.BlockDefault = Comzept.Genesis.NetRix.BlockDefaultType.DEFAULT
        Me.HtmlEditor1.Border3d = True
        Me.HtmlEditor1.BordersVisible = False
        Me.HtmlEditor1.CurrentCulture = "en-US"
        Me.HtmlEditor1.DesignModeEnabled = False
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.FlatScrollBars = False
        Me.HtmlEditor1.GlyphKind = Comzept.Genesis.NetRix.WebEditing.Glyphs.HtmlGlyphsKind.Auto
        Me.HtmlEditor1.GlyphsVisible = False
        Me.HtmlEditor1.GridSize = 8
        Me.HtmlEditor1.GridVisible = False
        Me.HtmlEditor1.InternalShortcutKeys = True
        Me.HtmlEditor1.LinkedStylesheetsEnabled = False
        Me.HtmlEditor1.MultipleSelectionEnabled = False
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.NamespaceIcons = Nothing
        Me.HtmlEditor1.ScriptEnabled = False
        Me.HtmlEditor1.ScriptObject = Nothing
        Me.HtmlEditor1.ScrollBarsEnabled = True
        Me.HtmlEditor1.Size = New System.Drawing.Size(656, 356)
        Me.HtmlEditor1.SnapEnabled = False
        Me.HtmlEditor1.TabIndex = 0
        Me.HtmlEditor1.TableContextMenu = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SyntaxBoxControl1})
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(656, 356)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Source"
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
        Me.SyntaxBoxControl1.BracketMatching = False
        Me.SyntaxBoxControl1.CopyAsRTF = False
        Me.SyntaxBoxControl1.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.SyntaxBoxControl1.LockCursorUpdate = False
        Me.SyntaxBoxControl1.Name = "SyntaxBoxControl1"
        Me.SyntaxBoxControl1.ScopeIndicatorColor = System.Drawing.Color.DarkBlue
        Me.SyntaxBoxControl1.ShowTabGuides = True
        Me.SyntaxBoxControl1.Size = New System.Drawing.Size(656, 356)
        Me.SyntaxBoxControl1.SmoothScroll = True
        Me.SyntaxBoxControl1.SmoothScrollSpeed = 500
        Me.SyntaxBoxControl1.SplitviewH = -4
        Me.SyntaxBoxControl1.SplitviewV = -4
        Me.SyntaxBoxControl1.TabGuideColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.SyntaxBoxControl1.TabIndex = 1
        Me.SyntaxBoxControl1.WhitespaceColor = System.Drawing.SystemColors.ControlDark
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemMainFile, Me.menuItemMainEdit, Me.menuItemMainFormat, Me.menuItemMainInsert, Me.menuItemMainTables, Me.menuItemMainFrames, Me.menuItem10, Me.menuItemMainHelp})
        '
        'menuItemMainFile
        '
        Me.menuItemMainFile.Index = 0
        Me.menuItemMainFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemFileNew, Me.menuItemFileOpen, Me.menuItem7, Me.menuItemFileSave, Me.menuItemShowSource, Me.menuItem11, Me.menuItemDocumentProperties, Me.menuItem13, Me.menuItemFilePrint, Me.menuItem15, Me.menuItemFileExit})
        Me.menuItemMainFile.Text = "&File"
        '
        'menuItemFileNew
        '
        Me.menuItemFileNew.Index = 0
        Me.menuItemFileNew.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.menuItemFileNew.Text = "&New"
        '
        'menuItemFileOpen
        '
        Me.menuItemFileOpen.Index = 1
        Me.menuItemFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.menuItemFileOpen.Text = "&Open"
        '
        'menuItem7
        '
        Me.menuItem7.Index = 2
        Me.menuItem7.Text = "-"
        '
        'menuItemFileSave
        '
        Me.menuItemFileSave.Index = 3
        Me.menuItemFileSave.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.menuItemFileSave.Text = "&Save"
        '
        'menuItemShowSource
        '
        Me.menuItemShowSource.Index = 4
        Me.menuItemShowSource.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.menuItemShowSource.Text = "Show So&urce"
        '
        'menuItem11
        '
        Me.menuItem11.Index = 5
        Me.menuItem11.Text = "-"
        '
        'menuItemDocumentProperties
        '
        Me.menuItemDocumentProperties.Index = 6
        Me.menuItemDocumentProperties.Text = "&Document Properties"
        '
        'menuItem13
        '
        Me.menuItem13.Index = 7
        Me.menuItem13.Text = "-"
        '
        'menuItemFilePrint
        '
        Me.menuItemFilePrint.Index = 8
        Me.menuItemFilePrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemPrintImmediataly, Me.menuItemPrintWithPreview, Me.menuItemPrinterDialog, Me.menuItem160, Me.menuItemPrintPageSetup})
        Me.menuItemFilePrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.menuItemFilePrint.Text = "&Print"
        '
        'menuItemPrintImmediataly
        '
        Me.menuItemPrintImmediataly.Index = 0
        Me.menuItemPrintImmediataly.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        Me.menuItemPrintImmediataly.Text = "&Print To Current Printer"
        '
        'menuItemPrintWithPreview
        '
        Me.menuItemPrintWithPreview.Index = 1
        Me.menuItemPrintWithPreview.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftS
        Me.menuItemPrintWithPreview.Text = "Print with &Standard Preview"
        '
        'menuItemPrinterDialog
        '
        Me.menuItemPrinterDialog.Index = 2
        Me.menuItemPrinterDialog.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftV
        Me.menuItemPrinterDialog.Text = "Pre&view Templates"
        '
        'menuItem160
        '
        Me.menuItem160.Index = 3
        Me.menuItem160.Text = "-"
        '
        'menuItemPrintPageSetup
        '
        Me.menuItemPrintPageSetup.Index = 4
        Me.menuItemPrintPageSetup.Text = "&Setup Printer"
        '
        'menuItem15
        '
        Me.menuItem15.Index = 9
        Me.menuItem15.Text = "-"
        '
        'menuItemFileExit
        '
        Me.menuItemFileExit.Index = 10
        Me.menuItemFileExit.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.menuItemFileExit.Text = "&Exit"
        '
        'menuItemMainEdit
        '
        Me.menuItemMainEdit.Index = 1
        Me.menuItemMainEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemEditUndo, Me.menuItemEditRedo, Me.menuItem19, Me.menuItemEditCopy, Me.menuItem21, Me.menuItemEditCut, Me.menuItemSelectAll, Me.menuItemClearSelection, Me.menuItemEditDelete, Me.menuItem106, Me.menuItem1, Me.menuItemScrollIntoDialog, Me.menuItem24, Me.menuItemEditSearch, Me.menuItemEditSearchAgain, Me.menuItem5, Me.menuItemJavaScriptEditing})
        Me.menuItemMainEdit.Text = "&Edit"
        '
        'menuItemEditUndo
        '
        Me.menuItemEditUndo.Index = 0
        Me.menuItemEditUndo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.menuItemEditUndo.Text = "&Undo"
        '
        'menuItemEditRedo
        '
        Me.menuItemEditRedo.Index = 1
        Me.menuItemEditRedo.Shortcut = System.Windows.Forms.Shortcut.CtrlY
        Me.menuItemEditRedo.Text = "&Redo"
        '
        'menuItem19
        '
        Me.menuItem19.Index = 2
        Me.menuItem19.Text = "-"
        '
        'menuItemEditCopy
        '
        Me.menuItemEditCopy.Index = 3
        Me.menuItemEditCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.menuItemEditCopy.Text = "&Copy"
        '
        'menuItem21
        '
        Me.menuItem21.Index = 4
        Me.menuItem21.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.menuItem21.Text = "Cu&t"
        '
        'menuItemEditCut
        '
        Me.menuItemEditCut.Index = 5
        Me.menuItemEditCut.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.menuItemEditCut.Text = "&Paste"
        '
        'menuItemSelectAll
        '
        Me.menuItemSelectAll.Index = 6
        Me.menuItemSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.menuItemSelectAll.Text = "Select A&ll"
        '
        'menuItemClearSelection
        '
        Me.menuItemClearSelection.Index = 7
        Me.menuItemClearSelection.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.menuItemClearSelection.Text = "&Unselect"
        '
        'menuItemEditDelete
        '
        Me.menuItemEditDelete.Index = 8
        Me.menuItemEditDelete.Text = "&Delete"
        '
        'menuItem106
        '
        Me.menuItem106.Index = 9
        Me.menuItem106.Text = "-"
        '
        'menuItem1
        '
        Me.menuItem1.Index = 10
        Me.menuItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlF6
        Me.menuItem1.Text = "&Edit Selection or Tag"
        '
        'menuItemScrollIntoDialog
        '
        Me.menuItemScrollIntoDialog.Index = 11
        Me.menuItemScrollIntoDialog.Shortcut = System.Windows.Forms.Shortcut.F7
        Me.menuItemScrollIntoDialog.Text = "Scroll &Operations"
        Me.menuItemScrollIntoDialog.Visible = False
        '
        'menuItem24
        '
        Me.menuItem24.Index = 12
        Me.menuItem24.Text = "-"
        '
        'menuItemEditSearch
        '
        Me.menuItemEditSearch.Index = 13
        Me.menuItemEditSearch.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.menuItemEditSearch.Text = "&Search and Replace"
        '
        'menuItemEditSearchAgain
        '
        Me.menuItemEditSearchAgain.Index = 14
        Me.menuItemEditSearchAgain.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.menuItemEditSearchAgain.Text = "Search &again"
        '
        'menuItem5
        '
        Me.menuItem5.Index = 15
        Me.menuItem5.Text = "-"
        '
        'menuItemJavaScriptEditing
        '
        Me.menuItemJavaScriptEditing.Index = 16
        Me.menuItemJavaScriptEditing.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.menuItemJavaScriptEditing.Text = "&JavaScript Editing"
        '
        'menuItemMainFormat
        '
        Me.menuItemMainFormat.Index = 2
        Me.menuItemMainFormat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem41, Me.menuItemBlockType, Me.menuItem56, Me.menuItemAlign, Me.menuItem111, Me.menuItem123, Me.menuItemRemove, Me.menuItemFormatGlobalFormat})
        Me.menuItemMainFormat.Text = "F&ormat"
        '
        'menuItem41
        '
        Me.menuItem41.Index = 0
        Me.menuItem41.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemFormatPNormal, Me.menuItem113, Me.menuItemFormatPHeading, Me.menuItemP, Me.menuItemAddress, Me.menuItem115, Me.menuItemMenu, Me.menuItemIndex, Me.menuItem53, Me.menuItemIndent, Me.menuItemUnindent, Me.menuItem52, Me.menuItemOL, Me.menuItemUL, Me.menuItem96, Me.menuItem97})
        Me.menuItem41.Text = "&Paragraph"
        '
        'menuItemFormatPNormal
        '
        Me.menuItemFormatPNormal.Index = 0
        Me.menuItemFormatPNormal.Text = "&Normal"
        '
        'menuItem113
        '
        Me.menuItem113.Index = 1
        Me.menuItem113.Text = "-"
        '
        'menuItemFormatPHeading
        '
        Me.menuItemFormatPHeading.Index = 2
        Me.menuItemFormatPHeading.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemFormatPHeading1, Me.menuItemFormatPHeading2, Me.menuItemFormatPHeading3, Me.menuItemFormatPHeading4, Me.menuItemFormatPHeading5, Me.menuItemFormatPHeading6})
        Me.menuItemFormatPHeading.Text = "Heading"
        '
        'menuItemFormatPHeading1
        '
        Me.menuItemFormatPHeading1.Index = 0
        Me.menuItemFormatPHeading1.Shortcut = System.Windows.Forms.Shortcut.Alt1
        Me.menuItemFormatPHeading1.Text = "&Heading 1"
        '
        'menuItemFormatPHeading2
        '
        Me.menuItemFormatPHeading2.Index = 1
        Me.menuItemFormatPHeading2.Shortcut = System.Windows.Forms.Shortcut.Alt2
        Me.menuItemFormatPHeading2.Text = "&Heading 2"
        '
        'menuItemFormatPHeading3
        '
        Me.menuItemFormatPHeading3.Index = 2
        Me.menuItemFormatPHeading3.Shortcut = System.Windows.Forms.Shortcut.Alt3
        Me.menuItemFormatPHeading3.Text = "&Heading 3"
        '
        'menuItemFormatPHeading4
        '
        Me.menuItemFormatPHeading4.Index = 3
        Me.menuItemFormatPHeading4.Shortcut = System.Windows.Forms.Shortcut.Alt4
        Me.menuItemFormatPHeading4.Text = "&Heading 4"
        '
        'menuItemFormatPHeading5
        '
        Me.menuItemFormatPHeading5.Index = 4
        Me.menuItemFormatPHeading5.Shortcut = System.Windows.Forms.Shortcut.Alt5
        Me.menuItemFormatPHeading5.Text = "&Heading 5"
        '
        'menuItemFormatPHeading6
        '
        Me.menuItemFormatPHeading6.Index = 5
        Me.menuItemFormatPHeading6.Shortcut = System.Windows.Forms.Shortcut.Alt6
        Me.menuItemFormatPHeading6.Text = "&Heading 6"
        '
        'menuItemP
        '
        Me.menuItemP.Index = 3
        Me.menuItemP.Text = "&Paragraph"
        '
        'menuItemAddress
        '
        Me.menuItemAddress.Index = 4
        Me.menuItemAddress.Text = "&Address"
        '
        'menuItem115
        '
        Me.menuItem115.Index = 5
        Me.menuItem115.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemDD, Me.menuItemDT})
        Me.menuItem115.Text = "&Definition"
        '
        'menuItemDD
        '
        Me.menuItemDD.Index = 0
        Me.menuItemDD.Text = "&Definition"
        '
        'menuItemDT
        '
        Me.menuItemDT.Index = 1
        Me.menuItemDT.Text = "&Definition Term"
        '
        'menuItemMenu
        '
        Me.menuItemMenu.Index = 6
        Me.menuItemMenu.Text = "&Menu List"
        '
        'menuItemIndex
        '
        Me.menuItemIndex.Index = 7
        Me.menuItemIndex.Text = "Inde&x List"
        '
        'menuItem53
        '
        Me.menuItem53.Index = 8
        Me.menuItem53.Text = "-"
        '
        'menuItemIndent
        '
        Me.menuItemIndent.Index = 9
        Me.menuItemIndent.Text = "&Indent"
        '
        'menuItemUnindent
        '
        Me.menuItemUnindent.Index = 10
        Me.menuItemUnindent.Text = "&Unindent"
        '
        'menuItem52
        '
        Me.menuItem52.Index = 11
        Me.menuItem52.Text = "-"
        '
        'menuItemOL
        '
        Me.menuItemOL.Index = 12
        Me.menuItemOL.Text = "&Ordered List"
        '
        'menuItemUL
        '
        Me.menuItemUL.Index = 13
        Me.menuItemUL.Text = "&Unordered List"
        '
        'menuItem96
        '
        Me.menuItem96.Index = 14
        Me.menuItem96.Text = "-"
        '
        'menuItem97
        '
        Me.menuItem97.Index = 15
        Me.menuItem97.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemWrapSpan, Me.menuItemWrapDiv, Me.menuItemWrapQuote, Me.menuItemWrapAnchor})
        Me.menuItem97.Text = "&Wrap around"
        '
        'menuItemWrapSpan
        '
        Me.menuItemWrapSpan.Index = 0
        Me.menuItemWrapSpan.Text = "<SPAN>"
        '
        'menuItemWrapDiv
        '
        Me.menuItemWrapDiv.Index = 1
        Me.menuItemWrapDiv.Text = "<DIV>"
        '
        'menuItemWrapQuote
        '
        Me.menuItemWrapQuote.Index = 2
        Me.menuItemWrapQuote.Text = "<BLOCKQUOTE>"
        '
        'menuItemWrapAnchor
        '
        Me.menuItemWrapAnchor.Index = 3
        Me.menuItemWrapAnchor.Text = "<A>"
        '
        'menuItemBlockType
        '
        Me.menuItemBlockType.Index = 1
        Me.menuItemBlockType.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem6, Me.menuItemBlockP, Me.menuItemBlockDIV})
        Me.menuItemBlockType.Text = "Para&graph Tag On Enter"
        '
        'menuItem6
        '
        Me.menuItem6.Enabled = False
        Me.menuItem6.Index = 0
        Me.menuItem6.Text = "These Option Require Document Reload:"
        '
        'menuItemBlockP
        '
        Me.menuItemBlockP.Checked = True
        Me.menuItemBlockP.Index = 1
        Me.menuItemBlockP.RadioCheck = True
        Me.menuItemBlockP.Text = "&P (Default)"
        '
        'menuItemBlockDIV
        '
        Me.menuItemBlockDIV.Index = 2
        Me.menuItemBlockDIV.RadioCheck = True
        Me.menuItemBlockDIV.Text = "&DIV"
        '
        'menuItem56
        '
        Me.menuItem56.Index = 2
        Me.menuItem56.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem57, Me.menuItemFont, Me.menuItemB, Me.menuItemI, Me.menuItemUnderLine, Me.menuItemStrike, Me.menuItemSub, Me.menuItemSup})
        Me.menuItem56.Text = "&Character"
        '
        'menuItem57
        '
        Me.menuItem57.Index = 0
        Me.menuItem57.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemForeColor, Me.menuItemBackColor})
        Me.menuItem57.Text = "&Color"
        '
        'menuItemForeColor
        '
        Me.menuItemForeColor.Index = 0
        Me.menuItemForeColor.Text = "&Forecolor"
        '
        'menuItemBackColor
        '
        Me.menuItemBackColor.Index = 1
        Me.menuItemBackColor.Text = "&Backcolor"
        '
        'menuItemFont
        '
        Me.menuItemFont.Index = 1
        Me.menuItemFont.Text = "&Font"
        '
        'menuItemB
        '
        Me.menuItemB.Index = 2
        Me.menuItemB.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftB
        Me.menuItemB.Text = "Toggle &Bold"
        '
        'menuItemI
        '
        Me.menuItemI.Index = 3
        Me.menuItemI.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftI
        Me.menuItemI.Text = "Toggle &Italics"
        '
        'menuItemUnderLine
        '
        Me.menuItemUnderLine.Index = 4
        Me.menuItemUnderLine.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftU
        Me.menuItemUnderLine.Text = "Toggle &Underline"
        '
        'menuItemStrike
        '
        Me.menuItemStrike.Index = 5
        Me.menuItemStrike.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftT
        Me.menuItemStrike.Text = "Toggle &Strikethrough"
        '
        'menuItemSub
        '
        Me.menuItemSub.Index = 6
        Me.menuItemSub.Text = "Toggle Subscri&pt"
        '
        'menuItemSup
        '
        Me.menuItemSup.Index = 7
        Me.menuItemSup.Text = "Toggle Sup&erscript"
        '
        'menuItemAlign
        '
        Me.menuItemAlign.Index = 3
        Me.menuItemAlign.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemAlignLeft, Me.menuItemAlignRight, Me.menuItemAlignCenter})
        Me.menuItemAlign.Text = "&Alignment"
        '
        'menuItemAlignLeft
        '
        Me.menuItemAlignLeft.Index = 0
        Me.menuItemAlignLeft.Text = "&Left"
        '
        'menuItemAlignRight
        '
        Me.menuItemAlignRight.Index = 1
        Me.menuItemAlignRight.Text = "&Right"
        '
        'menuItemAlignCenter
        '
        Me.menuItemAlignCenter.Index = 2
        Me.menuItemAlignCenter.Text = "&Center"
        '
        'menuItem111
        '
        Me.menuItem111.Index = 4
        Me.menuItem111.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemCheckBlockFormat})
        Me.menuItem111.Text = "C&heck for Format"
        Me.menuItem111.Visible = False
        '
        'menuItemCheckBlockFormat
        '
        Me.menuItemCheckBlockFormat.Index = 0
        Me.menuItemCheckBlockFormat.Text = "&Current Blockformat"
        '
        'menuItem123
        '
        Me.menuItem123.Index = 5
        Me.menuItem123.Text = "-"
        '
        'menuItemRemove
        '
        Me.menuItemRemove.Index = 6
        Me.menuItemRemove.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemRemoveHyperlink, Me.menuItemRemovePFormat, Me.menuItemRemoveCFormat})
        Me.menuItemRemove.Text = "&Remove Formatting"
        '
        'menuItemRemoveHyperlink
        '
        Me.menuItemRemoveHyperlink.Index = 0
        Me.menuItemRemoveHyperlink.Text = "&Hyperlink"
        '
        'menuItemRemovePFormat
        '
        Me.menuItemRemovePFormat.Index = 1
        Me.menuItemRemovePFormat.Text = "&Paragraph Format"
        '
        'menuItemRemoveCFormat
        '
        Me.menuItemRemoveCFormat.Index = 2
        Me.menuItemRemoveCFormat.Text = "&Character Format"
        '
        'menuItemFormatGlobalFormat
        '
        Me.menuItemFormatGlobalFormat.Index = 7
        Me.menuItemFormatGlobalFormat.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemDirectionRtlDocumentOff, Me.menuItemDirectionRtlDocument, Me.menuItem127, Me.menuItemDirectionRtlBlockOff, Me.menuItemDirectionRtlBlock, Me.menuItem130, Me.menuItemDirectionRtlInlineOff, Me.menuItemDirectionRtlInline})
        Me.menuItemFormatGlobalFormat.Text = "&Global Format Conditions"
        '
        'menuItemDirectionRtlDocumentOff
        '
        Me.menuItemDirectionRtlDocumentOff.Index = 0
        Me.menuItemDirectionRtlDocumentOff.Text = "Document &LeftToRight (dir=" & Chr(34) & "ltr" & Chr(34) & ")"
        '
        'menuItemDirectionRtlDocument
        '
        Me.menuItemDirectionRtlDocument.Index = 1
        Me.menuItemDirectionRtlDocument.Text = "Document &RightToLeft (dir=" & Chr(34) & "rtl" & Chr(34) & ")"
        '
        'menuItem127
        '
        Me.menuItem127.Index = 2
        Me.menuItem127.Text = "-"
        '
        'menuItemDirectionRtlBlockOff
        '
        Me.menuItemDirectionRtlBlockOff.Index = 3
        Me.menuItemDirectionRtlBlockOff.Text = "Block &LeftToRight (dir=" & Chr(34) & "ltr" & Chr(34) & ")"
        '
        'menuItemDirectionRtlBlock
        '
        Me.menuItemDirectionRtlBlock.Index = 4
        Me.menuItemDirectionRtlBlock.Text = "Block &RightToLeft (dir=" & Chr(34) & "rtl" & Chr(34) & ")"
        '
        'menuItem130
        '
        Me.menuItem130.Index = 5
        Me.menuItem130.Text = "-"
        '
        'menuItemDirectionRtlInlineOff
        '
        Me.menuItemDirectionRtlInlineOff.Index = 6
        Me.menuItemDirectionRtlInlineOff.Text = "Inline &LeftToRight (dir=" & Chr(34) & "ltr" & Chr(34) & ")"
        '
        'menuItemDirectionRtlInline
        '
        Me.menuItemDirectionRtlInline.Index = 7
        Me.menuItemDirectionRtlInline.Text = "Inline &RightToLeft (dir=" & Chr(34) & "rtl" & Chr(34) & ")"
        '
        'menuItemMainInsert
        '
        Me.menuItemMainInsert.Index = 3
        Me.menuItemMainInsert.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemInsertHyperlink, Me.menuItemBookmark, Me.menuItemInsertHorizontalRule, Me.menuItemInsertImage, Me.menuItemTablesInsertTable, Me.menuItem73, Me.menuItem74, Me.menuItem89, Me.menuItem90, Me.menuItemEntity, Me.menuItem140, Me.menuItemInsertScript})
        Me.menuItemMainInsert.Text = "&Insert"
        '
        'menuItemInsertHyperlink
        '
        Me.menuItemInsertHyperlink.Index = 0
        Me.menuItemInsertHyperlink.Text = "&Hyperlink <a href=" & Chr(34) & Chr(34) & ">"
        '
        'menuItemBookmark
        '
        Me.menuItemBookmark.Index = 1
        Me.menuItemBookmark.Text = "&Bookmark <a name=" & Chr(34) & Chr(34) & ">"
        '
        'menuItemInsertHorizontalRule
        '
        Me.menuItemInsertHorizontalRule.Index = 2
        Me.menuItemInsertHorizontalRule.Text = "Horizontal &Rule"
        '
        'menuItemInsertImage
        '
        Me.menuItemInsertImage.Index = 3
        Me.menuItemInsertImage.Text = "&Image"
        '
        'menuItemTablesInsertTable
        '
        Me.menuItemTablesInsertTable.Index = 4
        Me.menuItemTablesInsertTable.Shortcut = System.Windows.Forms.Shortcut.F8
        Me.menuItemTablesInsertTable.Text = "T&able"
        '
        'menuItem73
        '
        Me.menuItem73.Index = 5
        Me.menuItem73.Text = "-"
        '
        'menuItem74
        '
        Me.menuItem74.Index = 6
        Me.menuItem74.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem82, Me.menuItem81, Me.menuItemInsertTextbox, Me.menuItemInsertTextArea, Me.menuItemInsertListbox, Me.menuItem78, Me.menuItemInsertRadiobutton, Me.menuItemInsertHtml, Me.menuItemInsertInputPassword, Me.menuItemInsertInputHidden, Me.menuItemInsertFileUpload})
        Me.menuItem74.Text = "&Form"
        '
        'menuItem82
        '
        Me.menuItem82.Index = 0
        Me.menuItem82.Text = "&Form Tag"
        '
        'menuItem81
        '
        Me.menuItem81.Index = 1
        Me.menuItem81.Text = "-"
        '
        'menuItemInsertTextbox
        '
        Me.menuItemInsertTextbox.Index = 2
        Me.menuItemInsertTextbox.Text = "&Textbox"
        '
        'menuItemInsertTextArea
        '
        Me.menuItemInsertTextArea.Index = 3
        Me.menuItemInsertTextArea.Text = "Te&xtarea"
        '
        'menuItemInsertListbox
        '
        Me.menuItemInsertListbox.Index = 4
        Me.menuItemInsertListbox.Text = "&Select Box"
        '
        'menuItem78
        '
        Me.menuItem78.Index = 5
        Me.menuItem78.Text = "&Input Button"
        '
        'menuItemInsertRadiobutton
        '
        Me.menuItemInsertRadiobutton.Index = 6
        Me.menuItemInsertRadiobutton.Text = "&Radio Button"
        '
        'menuItemInsertHtml
        '
        Me.menuItemInsertHtml.Index = 7
        Me.menuItemInsertHtml.Text = "&Checkbox"
        '
        'menuItemInsertInputPassword
        '
        Me.menuItemInsertInputPassword.Index = 8
        Me.menuItemInsertInputPassword.Text = "&Password"
        '
        'menuItemInsertInputHidden
        '
        Me.menuItemInsertInputHidden.Index = 9
        Me.menuItemInsertInputHidden.Text = "&Hidden Field"
        '
        'menuItemInsertFileUpload
        '
        Me.menuItemInsertFileUpload.Index = 10
        Me.menuItemInsertFileUpload.Text = "File Upload"
        '
        'menuItem89
        '
        Me.menuItem89.Index = 7
        Me.menuItem89.Text = "-"
        '
        'menuItem90
        '
        Me.menuItem90.Index = 8
        Me.menuItem90.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemInsertPre, Me.menuItemInsertAddress, Me.menuItemInsertAcronym, Me.menuItemInsertDel, Me.menuItemInsertIns, Me.menuItemInsertKeyboard, Me.menuItemInsertVariable, Me.menuItemInsertTeletype, Me.menuItemBidiOverride})
        Me.menuItem90.Text = "&Other Tags"
        '
        'menuItemInsertPre
        '
        Me.menuItemInsertPre.Index = 0
        Me.menuItemInsertPre.Text = "<PRE>"
        '
        'menuItemInsertAddress
        '
        Me.menuItemInsertAddress.Index = 1
        Me.menuItemInsertAddress.Text = "<ADDRESS>"
        '
        'menuItemInsertAcronym
        '
        Me.menuItemInsertAcronym.Index = 2
        Me.menuItemInsertAcronym.Text = "<ACRONYM>"
        '
        'menuItemInsertDel
        '
        Me.menuItemInsertDel.Index = 3
        Me.menuItemInsertDel.Text = "<DEL>"
        '
        'menuItemInsertIns
        '
        Me.menuItemInsertIns.Index = 4
        Me.menuItemInsertIns.Text = "<INS>"
        '
        'menuItemInsertKeyboard
        '
        Me.menuItemInsertKeyboard.Index = 5
        Me.menuItemInsertKeyboard.Text = "<KBD>"
        '
        'menuItemInsertVariable
        '
        Me.menuItemInsertVariable.Index = 6
        Me.menuItemInsertVariable.Text = "<VAR>"
        '
        'menuItemInsertTeletype
        '
        Me.menuItemInsertTeletype.Index = 7
        Me.menuItemInsertTeletype.Text = "<TT>"
        '
        'menuItemBidiOverride
        '
        Me.menuItemBidiOverride.Index = 8
        Me.menuItemBidiOverride.Text = "<BDO>"
        '
        'menuItemEntity
        '
        Me.menuItemEntity.Index = 9
        Me.menuItemEntity.Text = "&Entity..."
        '
        'menuItem140
        '
        Me.menuItem140.Index = 10
        Me.menuItem140.Text = "-"
        '
        'menuItemInsertScript
        '
        Me.menuItemInsertScript.Index = 11
        Me.menuItemInsertScript.Text = "&Script"
        '
        'menuItemMainTables
        '
        Me.menuItemMainTables.Enabled = False
        Me.menuItemMainTables.Index = 4
        Me.menuItemMainTables.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemTablesJoinNext, Me.menuItemTablesJoinSelected, Me.menuItemSplit, Me.menuItem35, Me.menuItemDelCell, Me.menuItemTablesDeleteRow, Me.menuItemTablesDeleteColumn, Me.menuItem38, Me.menuItemInsertCell, Me.menuItemTablesInsertRow, Me.menuItemTablesInsertColumn, Me.menuItem8, Me.menuItemAddCaption, Me.menuItemRemoveCaption, Me.menuItem12, Me.menuItemTableDesignerPropsMain})
        Me.menuItemMainTables.Text = "&Tables"
        '
        'menuItemTablesJoinNext
        '
        Me.menuItemTablesJoinNext.Index = 0
        Me.menuItemTablesJoinNext.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemJoinNext, Me.menuItemJoinPrev, Me.menuItemJoinTop, Me.menuItemJoinDown})
        Me.menuItemTablesJoinNext.Text = "&Merge"
        '
        'menuItemJoinNext
        '
        Me.menuItemJoinNext.Index = 0
        Me.menuItemJoinNext.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF7
        Me.menuItemJoinNext.Text = "Merge with &Right Cell"
        '
        'menuItemJoinPrev
        '
        Me.menuItemJoinPrev.Index = 1
        Me.menuItemJoinPrev.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF8
        Me.menuItemJoinPrev.Text = "Merge with &Left Cell"
        '
        'menuItemJoinTop
        '
        Me.menuItemJoinTop.Index = 2
        Me.menuItemJoinTop.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF9
        Me.menuItemJoinTop.Text = "Merge with &Upper Cell"
        '
        'menuItemJoinDown
        '
        Me.menuItemJoinDown.Index = 3
        Me.menuItemJoinDown.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF10
        Me.menuItemJoinDown.Text = "Merge with &Down Cell"
        '
        'menuItemTablesJoinSelected
        '
        Me.menuItemTablesJoinSelected.Index = 1
        Me.menuItemTablesJoinSelected.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.menuItemTablesJoinSelected.Text = "Merg&e selected Cells"
        '
        'menuItemSplit
        '
        Me.menuItemSplit.Index = 2
        Me.menuItemSplit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemSplitVert, Me.menuItemSplitHor})
        Me.menuItemSplit.Text = "Split"
        '
        'menuItemSplitVert
        '
        Me.menuItemSplitVert.Index = 0
        Me.menuItemSplitVert.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF5
        Me.menuItemSplitVert.Text = "Split &Vertical"
        '
        'menuItemSplitHor
        '
        Me.menuItemSplitHor.Index = 1
        Me.menuItemSplitHor.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF6
        Me.menuItemSplitHor.Text = "Split &Horizontal"
        '
        'menuItem35
        '
        Me.menuItem35.Index = 3
        Me.menuItem35.Text = "-"
        '
        'menuItemDelCell
        '
        Me.menuItemDelCell.Index = 4
        Me.menuItemDelCell.Shortcut = System.Windows.Forms.Shortcut.AltF5
        Me.menuItemDelCell.Text = "De&lete Cell"
        '
        'menuItemTablesDeleteRow
        '
        Me.menuItemTablesDeleteRow.Index = 5
        Me.menuItemTablesDeleteRow.Shortcut = System.Windows.Forms.Shortcut.AltF6
        Me.menuItemTablesDeleteRow.Text = "&Delete Row"
        '
        'menuItemTablesDeleteColumn
        '
        Me.menuItemTablesDeleteColumn.Index = 6
        Me.menuItemTablesDeleteColumn.Shortcut = System.Windows.Forms.Shortcut.AltF7
        Me.menuItemTablesDeleteColumn.Text = "Delete &Column"
        '
        'menuItem38
        '
        Me.menuItem38.Index = 7
        Me.menuItem38.Text = "-"
        '
        'menuItemInsertCell
        '
        Me.menuItemInsertCell.Index = 8
        Me.menuItemInsertCell.Shortcut = System.Windows.Forms.Shortcut.AltF8
        Me.menuItemInsertCell.Text = "I&nsert Cell (Right from Caret)"
        '
        'menuItemTablesInsertRow
        '
        Me.menuItemTablesInsertRow.Index = 9
        Me.menuItemTablesInsertRow.Shortcut = System.Windows.Forms.Shortcut.AltF9
        Me.menuItemTablesInsertRow.Text = "&Insert Row (Below Caret)"
        '
        'menuItemTablesInsertColumn
        '
        Me.menuItemTablesInsertColumn.Index = 10
        Me.menuItemTablesInsertColumn.Shortcut = System.Windows.Forms.Shortcut.AltF10
        Me.menuItemTablesInsertColumn.Text = "Insert C&olumn (Right from Caret)"
        '
        'menuItem8
        '
        Me.menuItem8.Index = 11
        Me.menuItem8.Text = "-"
        '
        'menuItemAddCaption
        '
        Me.menuItemAddCaption.Index = 12
        Me.menuItemAddCaption.Text = "Add &Caption"
        '
        'menuItemRemoveCaption
        '
        Me.menuItemRemoveCaption.Index = 13
        Me.menuItemRemoveCaption.Text = "&Remove Caption"
        '
        'menuItem12
        '
        Me.menuItem12.Index = 14
        Me.menuItem12.Text = "-"
        '
        'menuItemTableDesignerPropsMain
        '
        Me.menuItemTableDesignerPropsMain.Index = 15
        Me.menuItemTableDesignerPropsMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemWithCellSelection, Me.menuItemGrowDuringSlider, Me.menuItemTableSliderLine})
        Me.menuItemTableDesignerPropsMain.Text = "&Table Designer Properties"
        '
        'menuItemWithCellSelection
        '
        Me.menuItemWithCellSelection.Checked = True
        Me.menuItemWithCellSelection.Index = 0
        Me.menuItemWithCellSelection.Text = "&With Cell Selection"
        '
        'menuItemGrowDuringSlider
        '
        Me.menuItemGrowDuringSlider.Index = 1
        Me.menuItemGrowDuringSlider.Text = "&Grow Table During Slider Operations"
        '
        'menuItemTableSliderLine
        '
        Me.menuItemTableSliderLine.Index = 2
        Me.menuItemTableSliderLine.Text = "Table Slider &Line"
        '
        'menuItemMainFrames
        '
        Me.menuItemMainFrames.Enabled = False
        Me.menuItemMainFrames.Index = 5
        Me.menuItemMainFrames.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem144, Me.menuItem145, Me.menuItemFramesActivated, Me.menuItemFrameEditor})
        Me.menuItemMainFrames.Text = "F&rames"
        '
        'menuItem144
        '
        Me.menuItem144.Index = 0
        Me.menuItem144.Text = "Insert &IFrame"
        '
        'menuItem145
        '
        Me.menuItem145.Index = 1
        Me.menuItem145.Text = "-"
        '
        'menuItemFramesActivated
        '
        Me.menuItemFramesActivated.Index = 2
        Me.menuItemFramesActivated.Text = "Frame Content Editable"
        '
        'menuItemFrameEditor
        '
        Me.menuItemFrameEditor.Index = 3
        Me.menuItemFrameEditor.Text = "&Interactive Frameditor"
        '
        'menuItem10
        '
        Me.menuItem10.Index = 6
        Me.menuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemHighLightService, Me.menuItemNameSpacesMain, Me.menuItem16, Me.menuItemMainHead, Me.menuItem9, Me.menuItemSpellChecker, Me.menuItemRemoveSpellErrors, Me.menuItemSpellCheckerInteractive, Me.menuItem14})
        Me.menuItem10.Text = "&Demo Features"
        Me.menuItem10.Visible = False
        '
        'menuItemHighLightService
        '
        Me.menuItemHighLightService.Index = 0
        Me.menuItemHighLightService.Text = "&HighLight Tag"
        '
        'menuItemNameSpacesMain
        '
        Me.menuItemNameSpacesMain.Index = 1
        Me.menuItemNameSpacesMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemNameSpaceASP, Me.menuItemNameSpaceLS})
        Me.menuItemNameSpacesMain.Text = "&Register Namespace"
        '
        'menuItemNameSpaceASP
        '
        Me.menuItemNameSpaceASP.Index = 0
        Me.menuItemNameSpaceASP.Text = "&ASP (ASP.NET Webcontrols)"
        '
        'menuItemNameSpaceLS
        '
        Me.menuItemNameSpaceLS.Index = 1
        Me.menuItemNameSpaceLS.Text = "&LS (phpTemple)"
        '
        'menuItem16
        '
        Me.menuItem16.Index = 2
        Me.menuItem16.Text = "-"
        '
        'menuItemMainHead
        '
        Me.menuItemMainHead.Index = 3
        Me.menuItemMainHead.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemNamedMetaTags})
        Me.menuItemMainHead.Text = "Hea&d"
        '
        'menuItemNamedMetaTags
        '
        Me.menuItemNamedMetaTags.Index = 0
        Me.menuItemNamedMetaTags.Text = "Edit &Meta Tags"
        '
        'menuItem9
        '
        Me.menuItem9.Index = 4
        Me.menuItem9.Text = "-"
        '
        'menuItemSpellChecker
        '
        Me.menuItemSpellChecker.Index = 5
        Me.menuItemSpellChecker.Shortcut = System.Windows.Forms.Shortcut.CtrlF9
        Me.menuItemSpellChecker.Text = "&Synchronous Spell Checker"
        '
        'menuItemRemoveSpellErrors
        '
        Me.menuItemRemoveSpellErrors.Index = 6
        Me.menuItemRemoveSpellErrors.Text = "Remove Spell &Errors"
        '
        'menuItemSpellCheckerInteractive
        '
        Me.menuItemSpellCheckerInteractive.Index = 7
        Me.menuItemSpellCheckerInteractive.Text = "Spell &Checker (Interactive)"
        '
        'menuItem14
        '
        Me.menuItem14.Index = 8
        Me.menuItem14.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItembackgroundSpellCheckerActivate, Me.menuItembackgroundSpellCheckerStop})
        Me.menuItem14.Text = "&Background Spellchecker"
        '
        'menuItembackgroundSpellCheckerActivate
        '
        Me.menuItembackgroundSpellCheckerActivate.Index = 0
        Me.menuItembackgroundSpellCheckerActivate.Text = "&Activate"
        '
        'menuItembackgroundSpellCheckerStop
        '
        Me.menuItembackgroundSpellCheckerStop.Index = 1
        Me.menuItembackgroundSpellCheckerStop.Text = "&Stop"
        '
        'menuItemMainHelp
        '
        Me.menuItemMainHelp.Index = 7
        Me.menuItemMainHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItemHelpHelp, Me.menuItemPDFLoad, Me.menuItemAbout})
        Me.menuItemMainHelp.Text = "&Help"
        '
        'menuItemHelpHelp
        '
        Me.menuItemHelpHelp.Index = 0
        Me.menuItemHelpHelp.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.menuItemHelpHelp.Text = "&Order Website"
        '
        'menuItemPDFLoad
        '
        Me.menuItemPDFLoad.Index = 1
        Me.menuItemPDFLoad.Text = "&Manual (PDF) Download"
        '
        'menuItemAbout
        '
        Me.menuItemAbout.Index = 2
        Me.menuItemAbout.Text = "&About"
        '
        'HTML
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(664, 382)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1})
        Me.Menu = Me.mainMenu1
        Me.Name = "HTML"
        Me.Text = "HTML"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
