/*
 * Builds the main window: two side-by-side panels, each with a path box, a browse button and a
 * file list, and routes every user action to one shared FileListManager that holds both folders'
 * listings. Choosing or typing a folder sets the manager's left or right path, then CompareLists
 * runs before both lists are refreshed. File operations follow a similar order: RefreshDir on the
 * changed side, then CompareLists, then Refresh. The form tracks which list is active, which item
 * in the opposite list is bolded as the same-named match, and which list a drag started from.
 * Copy, cut, drag and paste all carry full file paths in the FileDrop format, built by DoCopy and
 * consumed by DoPaste.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.Data;
using System.IO;
using Microsoft.Win32;

// summary: The cutting/pasting "clipboard" uses Windows clipboard. If the code sees a file clipboard, a file paste is enabled. It does not check for the given File clipboard is from a cut or a copy

namespace FileCompareNetC {
  /// <summary>
  /// Summary description for Form1.
  /// </summary>
  public class Form1 : System.Windows.Forms.Form {
    private System.Windows.Forms.Panel panelLeft;
    private System.Windows.Forms.Panel panelRight;
    private System.Windows.Forms.Splitter splitter1;
    private System.Windows.Forms.Panel panelLeftTop;
    private System.Windows.Forms.TextBox txtPath0;
    private System.Windows.Forms.Button btnBrowse0;
    private System.Windows.Forms.Panel panelRightTop;
    private System.Windows.Forms.TextBox txtPath1;
    private System.Windows.Forms.Button btnBrowse1;
    private System.Windows.Forms.ListView lvFiles0;
    private System.Windows.Forms.ListView lvFiles1;
    private System.Windows.Forms.ColumnHeader columnHeader1;
    private System.Windows.Forms.ColumnHeader columnHeader2;
    private System.Windows.Forms.ColumnHeader columnHeader3;
    private System.Windows.Forms.ColumnHeader columnHeader4;
    private System.Windows.Forms.ColumnHeader columnHeader5;
    private System.Windows.Forms.ColumnHeader columnHeader6;
    private System.Windows.Forms.ColumnHeader columnHeader7;
    private System.Windows.Forms.ColumnHeader columnHeader8;
    private System.Windows.Forms.ColumnHeader columnHeader9;
    private System.Windows.Forms.ColumnHeader columnHeader10;
    private System.Windows.Forms.ColumnHeader columnHeader11;
    private System.Windows.Forms.ColumnHeader columnHeader12;
    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.IContainer components = null;
    private System.Windows.Forms.MainMenu mainMenu1;
    private System.Windows.Forms.MenuItem menuFile;
    private System.Windows.Forms.MenuItem menuView;
    private System.Windows.Forms.MenuItem menuFileOptions;
    private System.Windows.Forms.MenuItem menuItem3;
    private System.Windows.Forms.MenuItem menuFileExit;
    private System.Windows.Forms.ImageList imageList1;
    private System.Windows.Forms.ContextMenu contextMenu1;
    private System.Windows.Forms.MenuItem popupMenuCompareBoth;
    private System.Windows.Forms.MenuItem menuItem2;
    private System.Windows.Forms.MenuItem popMenuCopy;
    private System.Windows.Forms.MenuItem popMenuCut;
    private System.Windows.Forms.MenuItem popMenuPaste;
    private System.Windows.Forms.StatusBar statusBar;
    private System.Windows.Forms.MenuItem menuViewShowIdentical;
    private System.Windows.Forms.MenuItem menuViewShowLeftOnly;
    private System.Windows.Forms.MenuItem menuViewShowRightOnly;
    private System.Windows.Forms.MenuItem menuViewShowDifferent;

    /// <summary>
    /// Holds both directory listings and their comparison; it is created after InitializeComponent
    /// so that it can be given the two list views.
    /// </summary>
    FileListManager fileListManager;
    /// <summary>
    /// The same instance is handed to the manager, the browse dialog and the options dialog, so
    /// edits made in the options dialog reach the confirm checks below.
    /// </summary>
    UserOptions userOptions;
    /// <summary>
    /// 0 for the left list and 1 for the right. It is set on focus, mouse up and path change, and
    /// decides where copy, paste, compare and the archive toggle act.
    /// </summary>
    int activeList;
    /// <summary>
    /// Index of the bolded matching item in the list named by lastHilightLV; -1 means the focused
    /// file has no match.
    /// </summary>
    int lastHilightIndex = -1;
    /// <summary>
    /// 0 or 1 while a drag that started in that list is in progress, and -1 otherwise; DragEnter
    /// uses it to refuse drops back onto the source list.
    /// </summary>
    int dragSourceList = -1;
    /// <summary>
    /// Set to true only after a path is confirmed as an existing directory or chosen in the browse
    /// dialog; DragEnter refuses drops while it is false.
    /// </summary>
    bool leftPathValid = false;
    bool rightPathValid = false;
    /// <summary>
    /// Names the list that holds the highlighted item, which is always the list opposite the one
    /// whose selection changed.
    /// </summary>
    int lastHilightLV = -1;
    enum eCopyCutOp {
      eCopy,
      eCut
    }
    /// <summary>
    /// Kept between Copy/Cut and Paste and defaults to eCopy, so a paste deletes the source files
    /// only after a Cut made in this form.
    /// </summary>
    eCopyCutOp CopyCutOp;
    private System.Windows.Forms.MenuItem menuItem1;
    private System.Windows.Forms.MenuItem popMenuToggleArchive;
    private System.Windows.Forms.HelpProvider helpProvider1;

    public Form1 () {
      //
      // Required for Windows Form Designer support
      //
      InitializeComponent();
      // Starts with the left panel at half the window width; formSizeChanged keeps that split when
      // the window is resized.
      panelLeft.Size = new Size(this.Size.Width / 2, panelLeft.Size.Height);
      fileListManager = new FileListManager(lvFiles0, lvFiles1);
      userOptions = new UserOptions();
      fileListManager.Options = userOptions;
    }

    /// <summary>
    /// Clean up any resources being used.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if(disposing) {
        if (components != null) {
          components.Dispose();
        }
      }
      base.Dispose(disposing);
    }

    #region Windows Form Designer generated code
    /// <summary>
    /// Required method for Designer support - do not modify
    /// the contents of this method with the code editor.
    /// </summary>
    private void InitializeComponent()
    {
      this.components = new System.ComponentModel.Container();
      System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Form1));
      this.panelLeft = new System.Windows.Forms.Panel();
      this.lvFiles0 = new System.Windows.Forms.ListView();
      this.columnHeader1 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader2 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader3 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader5 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader4 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader6 = new System.Windows.Forms.ColumnHeader();
      this.panelLeftTop = new System.Windows.Forms.Panel();
      this.txtPath0 = new System.Windows.Forms.TextBox();
      this.btnBrowse0 = new System.Windows.Forms.Button();
      this.imageList1 = new System.Windows.Forms.ImageList(this.components);
      this.panelRight = new System.Windows.Forms.Panel();
      this.lvFiles1 = new System.Windows.Forms.ListView();
      this.columnHeader7 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader8 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader9 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader10 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader11 = new System.Windows.Forms.ColumnHeader();
      this.columnHeader12 = new System.Windows.Forms.ColumnHeader();
      this.panelRightTop = new System.Windows.Forms.Panel();
      this.txtPath1 = new System.Windows.Forms.TextBox();
      this.btnBrowse1 = new System.Windows.Forms.Button();
      this.splitter1 = new System.Windows.Forms.Splitter();
      this.mainMenu1 = new System.Windows.Forms.MainMenu();
      this.menuFile = new System.Windows.Forms.MenuItem();
      this.menuFileOptions = new System.Windows.Forms.MenuItem();
      this.menuItem3 = new System.Windows.Forms.MenuItem();
      this.menuFileExit = new System.Windows.Forms.MenuItem();
      this.menuView = new System.Windows.Forms.MenuItem();
      this.menuViewShowIdentical = new System.Windows.Forms.MenuItem();
      this.menuViewShowLeftOnly = new System.Windows.Forms.MenuItem();
      this.menuViewShowRightOnly = new System.Windows.Forms.MenuItem();
      this.menuViewShowDifferent = new System.Windows.Forms.MenuItem();
      this.contextMenu1 = new System.Windows.Forms.ContextMenu();
      this.popupMenuCompareBoth = new System.Windows.Forms.MenuItem();
      this.menuItem2 = new System.Windows.Forms.MenuItem();
      this.popMenuCopy = new System.Windows.Forms.MenuItem();
      this.popMenuCut = new System.Windows.Forms.MenuItem();
      this.popMenuPaste = new System.Windows.Forms.MenuItem();
      this.menuItem1 = new System.Windows.Forms.MenuItem();
      this.popMenuToggleArchive = new System.Windows.Forms.MenuItem();
      this.statusBar = new System.Windows.Forms.StatusBar();
      this.helpProvider1 = new System.Windows.Forms.HelpProvider();
      this.panelLeft.SuspendLayout();
      this.panelLeftTop.SuspendLayout();
      this.panelRight.SuspendLayout();
      this.panelRightTop.SuspendLayout();
      this.SuspendLayout();
      // 
      // panelLeft
      // 
      this.panelLeft.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                            this.lvFiles0,
                                                                            this.panelLeftTop});
      this.panelLeft.Dock = System.Windows.Forms.DockStyle.Left;
      this.panelLeft.Name = "panelLeft";
      this.panelLeft.Size = new System.Drawing.Size(296, 433);
      this.panelLeft.TabIndex = 0;
      // 
      // lvFiles0
      // 
      this.lvFiles0.AllowDrop = true;
      this.lvFiles0.BackColor = System.Drawing.Color.Lavender;
      this.lvFiles0.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
                                                                               this.columnHeader1,
                                                                               this.columnHeader2,
                                                                               this.columnHeader3,
                                                                               this.columnHeader5,
                                                                               this.columnHeader4,
                                                                               this.columnHeader6});
      this.lvFiles0.Dock = System.Windows.Forms.DockStyle.Fill;
      this.lvFiles0.FullRowSelect = true;
      this.lvFiles0.HideSelection = false;
      this.lvFiles0.LabelEdit = true;
      this.lvFiles0.Location = new System.Drawing.Point(0, 24);
      this.lvFiles0.Name = "lvFiles0";
      this.lvFiles0.Size = new System.Drawing.Size(296, 409);
      this.lvFiles0.TabIndex = 4;
      this.lvFiles0.View = System.Windows.Forms.View.Details;
      this.lvFiles0.MouseDown += new System.Windows.Forms.MouseEventHandler(this.lvFilesMouseDown);
      this.lvFiles0.MouseUp += new System.Windows.Forms.MouseEventHandler(this.lvFilesMouseUp);
      this.lvFiles0.KeyUp += new System.Windows.Forms.KeyEventHandler(this.lvFilesKeyUp);
      this.lvFiles0.DragDrop += new System.Windows.Forms.DragEventHandler(this.lvFilesDragDrop);
      this.lvFiles0.AfterLabelEdit += new System.Windows.Forms.LabelEditEventHandler(this.lvFilesItemAfterLabelEdit);
      this.lvFiles0.DragEnter += new System.Windows.Forms.DragEventHandler(this.lvFilesDragEnter);
      this.lvFiles0.ColumnClick += new System.Windows.Forms.ColumnClickEventHandler(this.lvFilesColClick);
      this.lvFiles0.ItemDrag += new System.Windows.Forms.ItemDragEventHandler(this.lvFilesItemDrag);
      this.lvFiles0.Enter += new System.EventHandler(this.lvFilesEnter);
      this.lvFiles0.SelectedIndexChanged += new System.EventHandler(this.lvFilesSelectedIndexChange);
      // 
      // columnHeader1
      // 
      this.columnHeader1.Text = "File Name";
      this.columnHeader1.Width = 150;
      // 
      // columnHeader2
      // 
      this.columnHeader2.Text = "Size";
      this.columnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
      // 
      // columnHeader3
      // 
      this.columnHeader3.Text = "Date";
      this.columnHeader3.Width = 90;
      // 
      // columnHeader5
      // 
      this.columnHeader5.Text = "Attrib";
      // 
      // columnHeader4
      // 
      this.columnHeader4.Text = "CRC32";
      this.columnHeader4.Width = 70;
      // 
      // columnHeader6
      // 
      this.columnHeader6.Text = "Change";
      // 
      // panelLeftTop
      // 
      this.panelLeftTop.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                               this.txtPath0,
                                                                               this.btnBrowse0});
      this.panelLeftTop.Dock = System.Windows.Forms.DockStyle.Top;
      this.panelLeftTop.Name = "panelLeftTop";
      this.panelLeftTop.Size = new System.Drawing.Size(296, 24);
      this.panelLeftTop.TabIndex = 0;
      // 
      // txtPath0
      // 
      this.txtPath0.Dock = System.Windows.Forms.DockStyle.Fill;
      this.txtPath0.Name = "txtPath0";
      this.txtPath0.Size = new System.Drawing.Size(272, 20);
      this.txtPath0.TabIndex = 0;
      this.txtPath0.Text = "";
      this.txtPath0.Validating += new System.ComponentModel.CancelEventHandler(this.txtPathValidating);
      // 
      // btnBrowse0
      // 
      this.btnBrowse0.Dock = System.Windows.Forms.DockStyle.Right;
      this.btnBrowse0.Location = new System.Drawing.Point(272, 0);
      this.btnBrowse0.Name = "btnBrowse0";
      this.btnBrowse0.Size = new System.Drawing.Size(24, 24);
      this.btnBrowse0.TabIndex = 1;
      this.btnBrowse0.Text = "...";
      this.btnBrowse0.Click += new System.EventHandler(this.btnBrowseClick);
      // 
      // imageList1
      // 
      this.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
      this.imageList1.ImageSize = new System.Drawing.Size(16, 16);
      this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
      // 
      // panelRight
      // 
      this.panelRight.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                             this.lvFiles1,
                                                                             this.panelRightTop});
      this.panelRight.Dock = System.Windows.Forms.DockStyle.Fill;
      this.panelRight.Location = new System.Drawing.Point(296, 0);
      this.panelRight.Name = "panelRight";
      this.panelRight.Size = new System.Drawing.Size(408, 433);
      this.panelRight.TabIndex = 1;
      // 
      // lvFiles1
      // 
      this.lvFiles1.AllowDrop = true;
      this.lvFiles1.BackColor = System.Drawing.Color.Lavender;
      this.lvFiles1.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
                                                                               this.columnHeader7,
                                                                               this.columnHeader8,
                                                                               this.columnHeader9,
                                                                               this.columnHeader10,
                                                                               this.columnHeader11,
                                                                               this.columnHeader12});
      this.lvFiles1.Dock = System.Windows.Forms.DockStyle.Fill;
      this.lvFiles1.FullRowSelect = true;
      this.lvFiles1.HideSelection = false;
      this.lvFiles1.LabelEdit = true;
      this.lvFiles1.Location = new System.Drawing.Point(0, 24);
      this.lvFiles1.Name = "lvFiles1";
      this.lvFiles1.Size = new System.Drawing.Size(408, 409);
      this.lvFiles1.TabIndex = 5;
      this.lvFiles1.View = System.Windows.Forms.View.Details;
      this.lvFiles1.MouseDown += new System.Windows.Forms.MouseEventHandler(this.lvFilesMouseDown);
      this.lvFiles1.MouseUp += new System.Windows.Forms.MouseEventHandler(this.lvFilesMouseUp);
      this.lvFiles1.KeyUp += new System.Windows.Forms.KeyEventHandler(this.lvFilesKeyUp);
      this.lvFiles1.DragDrop += new System.Windows.Forms.DragEventHandler(this.lvFilesDragDrop);
      this.lvFiles1.AfterLabelEdit += new System.Windows.Forms.LabelEditEventHandler(this.lvFilesItemAfterLabelEdit);
      this.lvFiles1.DragEnter += new System.Windows.Forms.DragEventHandler(this.lvFilesDragEnter);
      this.lvFiles1.ColumnClick += new System.Windows.Forms.ColumnClickEventHandler(this.lvFilesColClick);
      this.lvFiles1.ItemDrag += new System.Windows.Forms.ItemDragEventHandler(this.lvFilesItemDrag);
      this.lvFiles1.Enter += new System.EventHandler(this.lvFilesEnter);
      this.lvFiles1.SelectedIndexChanged += new System.EventHandler(this.lvFilesSelectedIndexChange);
      // 
      // columnHeader7
      // 
      this.columnHeader7.Text = "File Name";
      this.columnHeader7.Width = 150;
      // 
      // columnHeader8
      // 
      this.columnHeader8.Text = "Size";
      this.columnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
      // 
      // columnHeader9
      // 
      this.columnHeader9.Text = "Date";
      this.columnHeader9.Width = 90;
      // 
      // columnHeader10
      // 
      this.columnHeader10.Text = "Attrib";
      // 
      // columnHeader11
      // 
      this.columnHeader11.Text = "CRC32";
      this.columnHeader11.Width = 70;
      // 
      // columnHeader12
      // 
      this.columnHeader12.Text = "Change";
      // 
      // panelRightTop
      // 
      this.panelRightTop.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                                this.txtPath1,
                                                                                this.btnBrowse1});
      this.panelRightTop.Dock = System.Windows.Forms.DockStyle.Top;
      this.panelRightTop.Name = "panelRightTop";
      this.panelRightTop.Size = new System.Drawing.Size(408, 24);
      this.panelRightTop.TabIndex = 0;
      // 
      // txtPath1
      // 
      this.txtPath1.Dock = System.Windows.Forms.DockStyle.Fill;
      this.txtPath1.Name = "txtPath1";
      this.txtPath1.Size = new System.Drawing.Size(384, 20);
      this.txtPath1.TabIndex = 2;
      this.txtPath1.Text = "";
      this.txtPath1.Validating += new System.ComponentModel.CancelEventHandler(this.txtPathValidating);
      // 
      // btnBrowse1
      // 
      this.btnBrowse1.Dock = System.Windows.Forms.DockStyle.Right;
      this.btnBrowse1.Location = new System.Drawing.Point(384, 0);
      this.btnBrowse1.Name = "btnBrowse1";
      this.btnBrowse1.Size = new System.Drawing.Size(24, 24);
      this.btnBrowse1.TabIndex = 3;
      this.btnBrowse1.Text = "...";
      this.btnBrowse1.Click += new System.EventHandler(this.btnBrowseClick);
      // 
      // splitter1
      // 
      this.splitter1.Location = new System.Drawing.Point(296, 0);
      this.splitter1.Name = "splitter1";
      this.splitter1.Size = new System.Drawing.Size(3, 433);
      this.splitter1.TabIndex = 6;
      this.splitter1.TabStop = false;
      // 
      // mainMenu1
      // 
      this.mainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
                                                                              this.menuFile,
                                                                              this.menuView});
      // 
      // menuFile
      // 
      this.menuFile.Index = 0;
      this.menuFile.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
                                                                             this.menuFileOptions,
                                                                             this.menuItem3,
                                                                             this.menuFileExit});
      this.menuFile.Text = "File";
      // 
      // menuFileOptions
      // 
      this.menuFileOptions.Index = 0;
      this.menuFileOptions.Text = "Options";
      this.menuFileOptions.Click += new System.EventHandler(this.menuFileOptions_Click);
      // 
      // menuItem3
      // 
      this.menuItem3.Index = 1;
      this.menuItem3.Text = "-";
      // 
      // menuFileExit
      // 
      this.menuFileExit.Index = 2;
      this.menuFileExit.Text = "Exit";
      this.menuFileExit.Click += new System.EventHandler(this.menuFileExitClick);
      // 
      // menuView
      // 
      this.menuView.Index = 1;
      this.menuView.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
                                                                             this.menuViewShowIdentical,
                                                                             this.menuViewShowLeftOnly,
                                                                             this.menuViewShowRightOnly,
                                                                             this.menuViewShowDifferent});
      this.menuView.Text = "View";
      // 
      // menuViewShowIdentical
      // 
      this.menuViewShowIdentical.Checked = true;
      this.menuViewShowIdentical.Index = 0;
      this.menuViewShowIdentical.Text = "Show Idential Files";
      this.menuViewShowIdentical.Click += new System.EventHandler(this.menuViewShowIdenticalClick);
      // 
      // menuViewShowLeftOnly
      // 
      this.menuViewShowLeftOnly.Checked = true;
      this.menuViewShowLeftOnly.Index = 1;
      this.menuViewShowLeftOnly.Text = "Show Left-Only Files";
      this.menuViewShowLeftOnly.Click += new System.EventHandler(this.menuViewShowLeftClick);
      // 
      // menuViewShowRightOnly
      // 
      this.menuViewShowRightOnly.Checked = true;
      this.menuViewShowRightOnly.Index = 2;
      this.menuViewShowRightOnly.Text = "Show Right-Only Files";
      this.menuViewShowRightOnly.Click += new System.EventHandler(this.menuViewShowRightClick);
      // 
      // menuViewShowDifferent
      // 
      this.menuViewShowDifferent.Checked = true;
      this.menuViewShowDifferent.Index = 3;
      this.menuViewShowDifferent.Text = "Show Different Files";
      this.menuViewShowDifferent.Click += new System.EventHandler(this.menuViewShowDifferentClick);
      // 
      // contextMenu1
      // 
      this.contextMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
                                                                                 this.popupMenuCompareBoth,
                                                                                 this.menuItem2,
                                                                                 this.popMenuCopy,
                                                                                 this.popMenuCut,
                                                                                 this.popMenuPaste,
                                                                                 this.menuItem1,
                                                                                 this.popMenuToggleArchive});
      // 
      // popupMenuCompareBoth
      // 
      this.popupMenuCompareBoth.Index = 0;
      this.popupMenuCompareBoth.Text = "Compare Both";
      this.popupMenuCompareBoth.Click += new System.EventHandler(this.popupMenuCompareBoth_Click);
      // 
      // menuItem2
      // 
      this.menuItem2.Index = 1;
      this.menuItem2.Text = "-";
      // 
      // popMenuCopy
      // 
      this.popMenuCopy.Index = 2;
      this.popMenuCopy.Text = "Copy";
      this.popMenuCopy.Click += new System.EventHandler(this.popMenuCopy_Click);
      // 
      // popMenuCut
      // 
      this.popMenuCut.Index = 3;
      this.popMenuCut.Text = "Cut";
      this.popMenuCut.Click += new System.EventHandler(this.popMenuCut_Click);
      // 
      // popMenuPaste
      // 
      this.popMenuPaste.Index = 4;
      this.popMenuPaste.Text = "Paste";
      this.popMenuPaste.Click += new System.EventHandler(this.popMenuPaste_Click);
      // 
      // menuItem1
      // 
      this.menuItem1.Index = 5;
      this.menuItem1.Text = "-";
      // 
      // popMenuToggleArchive
      // 
      this.popMenuToggleArchive.Index = 6;
      this.popMenuToggleArchive.Text = "Toggle Archive Flag";
      this.popMenuToggleArchive.Click += new System.EventHandler(this.popMenuToggleArchive_Click);
      // 
      // statusBar
      // 
      this.statusBar.Location = new System.Drawing.Point(0, 433);
      this.statusBar.Name = "statusBar";
      this.statusBar.Size = new System.Drawing.Size(704, 16);
      this.statusBar.TabIndex = 7;
      // 
      // helpProvider1
      // 
      this.helpProvider1.HelpNamespace = "E:\\Documents and Settings\\Administrator\\My Documents\\Visual Studio Projects\\F" +
        "ileCompareNetC\\FileCompareNetC.chm";
      // 
      // Form1
      // 
      this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
      this.BackColor = System.Drawing.Color.LightSteelBlue;
      this.ClientSize = new System.Drawing.Size(704, 449);
      this.Controls.AddRange(new System.Windows.Forms.Control[] {
                                                                  this.splitter1,
                                                                  this.panelRight,
                                                                  this.panelLeft,
                                                                  this.statusBar});
      this.helpProvider1.SetHelpNavigator(this, System.Windows.Forms.HelpNavigator.TableOfContents);
      this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
      this.Menu = this.mainMenu1;
      this.Name = "Form1";
      this.helpProvider1.SetShowHelp(this, true);
      this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
      this.Text = "Directory & File Compare";
      this.SizeChanged += new System.EventHandler(this.formSizeChanged);
      this.panelLeft.ResumeLayout(false);
      this.panelLeftTop.ResumeLayout(false);
      this.panelRight.ResumeLayout(false);
      this.panelRightTop.ResumeLayout(false);
      this.ResumeLayout(false);

    }
    #endregion

    /// <summary>
    /// The main entry point for the application.
    /// </summary>
    [STAThread]
    static void Main() 
    {
      Application.Run(new Form1());
    }

    /// <summary>
    /// Places the folder dialog just under the clicked path box. x starts at the form's left edge
    /// and y is the form's top plus the path bar height. The right box's location is relative to
    /// its panel, so panelRight's offset is added. Example: form at (100,50), panelRight at x 296
    /// and txtPath1 at x 0 give x 396 and y 74.
    /// </summary>
    private void btnBrowseClick(object sender, System.EventArgs e) {
      bool isLeft = (sender == btnBrowse0);
      int x = this.Location.X;
      int y = this.Location.Y + panelLeftTop.Size.Height;
      TextBox txtPath;
      if (isLeft) {
            x += txtPath0.Location.X;
            txtPath = txtPath0;
      }
      else {
        x += txtPath1.Location.X  + panelRight.Location.X;
        txtPath = txtPath1;
      }

      fSelectDir form = new fSelectDir(this, x, y, userOptions);
      // Path is primed with the current text and then read back. An empty result leaves the text
      // box and the validity flag unchanged.
      form.Path = txtPath.Text;
      string path = form.Path;
      if (path != "") {
        txtPath.Text = path;
        txtPathChanged(txtPath);
        if (isLeft)
          leftPathValid = true;
        else
          rightPathValid = true;
      }
    }
    /// <summary>
    /// The sender is the path text box. An empty path only clears that list and leaves the
    /// manager's path as it was. Otherwise both lists are recompared and refreshed, because a
    /// change on one side changes the match status shown on both.
    /// </summary>
    void txtPathChanged(object sender) {
      TextBox txtPath;
      ListView list;
      bool isLeft = (sender == txtPath0);
      if (isLeft) {
            txtPath = txtPath0;
            list = lvFiles0;
      }
      else {
        txtPath = txtPath1;
        list = lvFiles1;
      }
      string path = txtPath.Text;
      if (path == "")
        list.Items.Clear();
      else {
        if (isLeft) {
          activeList = 0;
          fileListManager.LeftPath = path;
        }
        else {
          activeList = 1;
          fileListManager.RightPath = path;
        }
        fileListManager.CompareLists();
        fileListManager.Refresh(0);   // ListView0
        fileListManager.Refresh(1);   // ListView1
      }
    }

    /// <summary>
    /// Linear scan comparing item text exactly and case-sensitively, so "A.txt" does not match
    /// "a.txt". It returns the first hit, or null when there is none.
    /// </summary>
    ListViewItem FindlvFileItem(ListView list, string fileName) {
      ListViewItem item = null;
      foreach (ListViewItem i in list.Items) {
          if (i.Text == fileName) {
            item = i;
            break;
          }
      }
      return item;
    }

    private void menuFileExitClick(object sender, System.EventArgs e) {
      this.Close();
    }

    /// <summary>
    /// Clicking the current sort column flips its order; clicking any other column starts in
    /// ascending order. Example: column 2 ascending, clicked again, becomes descending.
    /// </summary>
    private void lvFilesColClick(object sender, ColumnClickEventArgs e) {
      int index = (sender == lvFiles0) ? 0 : 1;

      SortOrder sorter;
      if (fileListManager.SortColumn[index] == e.Column) {
        if (fileListManager.SortOrder(index) == SortOrder.Ascending)
          sorter = SortOrder.Descending;
        else
          sorter = SortOrder.Ascending;
      }
      else
        sorter = SortOrder.Ascending;

      fileListManager.ApplySort(index, e.Column, sorter);
    }

    private void menuFileOptions_Click(object sender, System.EventArgs e) {
      fUserOptions form = new fUserOptions();
      form.Options = userOptions;
      form.ShowDialog(this);
      fileListManager.Options = userOptions;   // the lists keep a copy of the CRC size limit
    }
    /// <summary>
    /// Restores the list's normal font on the previously bolded item. It returns early when nothing
    /// was recorded, or when that index is past the end because a refresh shortened the list. The
    /// recorded fields are left as they are.
    /// </summary>
    void ClearLastHightlight() {
      if (lastHilightIndex == -1 || lastHilightLV == -1)
        return;
      ListView list = (lastHilightLV == 0) ? lvFiles0 : lvFiles1;
      if (lastHilightIndex >= list.Items.Count)
        return;
      ListViewItem fileItem = list.Items[lastHilightIndex];
      fileItem.Font = list.Font;
    }
    /// <summary>
    /// Bolds the file in the other list whose name matches the focused item, and scrolls it into
    /// view. lastHilightLV is set to the other list before the lookup, while lastHilightIndex
    /// stays -1 unless a match is found.
    /// </summary>
    private void lvFilesSelectedIndexChange(object sender, System.EventArgs e) {
      // clear last highlight
      ClearLastHightlight();
      lastHilightIndex = -1;

      ListView listFrom = (ListView)sender;
      ListView listTo;
      if (listFrom == lvFiles0) {
        listTo = lvFiles1;
        lastHilightLV = 1;
      }
      else
      {
        listTo = lvFiles0;
        lastHilightLV = 0;
      }
      ListViewItem selectedFile = listFrom.FocusedItem;
      if (selectedFile == null)
        return;
      ListViewItem foundFile = FindlvFileItem(listTo, selectedFile.Text);

      if (foundFile != null) {
          // Builds a new font from the list's font with Bold added to its existing style, so
          // italic or underline settings are kept.
          foundFile.Font = new Font(listTo.Font, listTo.Font.Style | FontStyle.Bold);
          foundFile.EnsureVisible();
          lastHilightIndex = foundFile.Index;
      }
    }

    /// <summary>
    /// Focuses the item under the cursor on any button, so FocusedItem, which the highlight and
    /// Compare Both read, also follows right-clicks.
    /// </summary>
    private void lvFilesMouseDown(object sender, MouseEventArgs e) {
      ListView list = (ListView)sender;
      ListViewItem hitItem = list.GetItemAt(e.X, e.Y);
      if (hitItem != null)
          hitItem.Focused = true;
    }

    private void lvFilesMouseUp(object sender, MouseEventArgs e) {
      activeList = (sender == lvFiles0) ? 0 : 1;
      // Menu items are enabled from the current state: Compare Both once a highlight has been
      // recorded, Copy/Cut/Toggle when this list has a selection, and Paste whenever the clipboard
      // holds FileDrop data from any source.
      if (e.Button == MouseButtons.Right) {

        // show popup context menu
        if (lastHilightLV != -1 && lastHilightIndex != -1)
          popupMenuCompareBoth.Enabled = true;
        else
          popupMenuCompareBoth.Enabled = false;

        int nSel = ((ListView)sender).SelectedItems.Count;
        if (nSel > 0) {
          popMenuCopy.Enabled = true;
          popMenuCut.Enabled = true;
          popMenuToggleArchive.Enabled = true;
        }
        else {
          popMenuCopy.Enabled = false;
          popMenuCut.Enabled = false;
          popMenuToggleArchive.Enabled = false;
        }
        IDataObject idata = Clipboard.GetDataObject();
        if (idata != null && idata.GetDataPresent(DataFormats.FileDrop))  // null when the clipboard is empty (Mono)
          popMenuPaste.Enabled = true;
        else
          popMenuPaste.Enabled = false;
        contextMenu1.Show((Control)sender, new Point(e.X, e.Y));
      }
    }
    /// <summary>
    /// The active list supplies its focused item and the other list supplies the highlighted match,
    /// so left is always the path in lvFiles0 and right the path in lvFiles1. Any exception, such
    /// as a missing focused item, is shown as a message.
    /// </summary>
    private void popupMenuCompareBoth_Click(object sender, System.EventArgs e) {
      try {
        string left;
        string right;

        if (activeList == 1) {
          left = GetFullPath(lvFiles0, lvFiles0.Items[this.lastHilightIndex].Text);
          right = GetFullPath(lvFiles1, lvFiles1.FocusedItem.Text);
        }
        else {
          left = GetFullPath(lvFiles0, lvFiles0.FocusedItem.Text);
          right = GetFullPath(lvFiles1, lvFiles1.Items[this.lastHilightIndex].Text);
        }
        Cursor = Cursors.WaitCursor;
        fCompareFiles fileCompare = new fCompareFiles();
        fileCompare.SetFiles(left, right);
      }
      catch (Exception ex) {
        Cursor = Cursors.Default;
        MessageBox.Show(this, ex.Message);
      }
      finally {
        Cursor = Cursors.Default;
      }
    }

    ListView GetOtherList(ListView sender) {
      if (sender == lvFiles0)
        return lvFiles1;
      else
        return lvFiles0;
    }
    /// <summary>
    /// Joins the list's folder and the file name with one backslash. Example: "C:\data" and "a.txt"
    /// give "C:\data\a.txt", while "C:\" gains no extra separator.
    /// </summary>
    string GetFullPath(ListView list, string fileName) {
      string result;
      if (list == lvFiles0)
        result = txtPath0.Text;
      else
        result = txtPath1.Text;
      if (!result.EndsWith(Path.DirectorySeparatorChar.ToString()))
        result += Path.DirectorySeparatorChar;
      return result + fileName;
    }

    /// <summary>
    /// The flag is cleared first, so a path that fails the check stays invalid. A directory that
    /// does not exist just leaves it invalid without cancelling; only an exception keeps the focus
    /// in the box.
    /// </summary>
    private void txtPathValidating(object sender, System.ComponentModel.CancelEventArgs e) {
      bool left = (sender == txtPath0) ? true : false;
      if (left)
        leftPathValid = false;
      else
        rightPathValid = false;

      if (((TextBox)sender).Text == "")
        return;
      try {
        if (Directory.Exists(((TextBox)sender).Text)) {
          txtPathChanged(sender);
          if (left)
            leftPathValid = true;
          else
            rightPathValid = true;
        }
      }
      catch (Exception ex) {
        MessageBox.Show(this, ex.Message);
        e.Cancel = true;
      }

    }

    /// <summary>
    /// Every key is ignored while nothing is selected. Delete asks once, only when the option is on
    /// and more than one file is selected. Each file then goes to the recycler, with a per-file
    /// prompt if that option is set, and only this side's directory is reread.
    /// </summary>
    private void lvFilesKeyUp(object sender, System.Windows.Forms.KeyEventArgs e) {
      try {
        ListView list = (ListView)sender;
        if (list.SelectedItems.Count == 0)
          return;
        bool isLeft = (sender == lvFiles0) ? true : false;
        switch (e.KeyCode)
        {
        case Keys.Delete:
          // if confirmation is required, raise confirmation dialog
          if (userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmDelete) 
            && list.SelectedItems.Count > 1) {
            DialogResult result = MessageBox.Show(this, "Delete all selected files ?", "Delete File", MessageBoxButtons.OKCancel);
            if (result != DialogResult.OK)
              return;
          }
          // The paths are taken from the text box at the time of deletion, so they follow the
          // folder currently typed in, not the one that was listed.
          foreach (ListViewItem item in list.SelectedItems) {
            FileInfo fileName = new FileInfo(GetFullPath(list, item.Text));
            FileUtil.DeleteViaRecycler(this.Handle, fileName, userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmEveryDelete));
          }

          // refresh list
          if (isLeft)
            fileListManager.RefreshDir(0);   
          else
            fileListManager.RefreshDir(1);   

          break;
        case System.Windows.Forms.Keys.F5:
          // refresh list
          if (isLeft)
            fileListManager.RefreshDir(0);   
          else
            fileListManager.RefreshDir(1);   

          break;
        // Modifiers must equal Control exactly, so Ctrl+Shift+A does not select all.
        case System.Windows.Forms.Keys.A:
          if (e.Modifiers == Keys.Control) {
            foreach (ListViewItem item in list.Items)
              item.Selected = true;
          }
          break;
        }
      }
      catch (Exception ex) {
        MessageBox.Show(this, ex.Message);
      }
    }

    /// <summary>
    /// Keeps the left panel at half the form width. A minimized form is skipped so that the split
    /// is not recomputed from its minimized size.
    /// </summary>
    private void formSizeChanged(object sender, System.EventArgs e) {
      if (this.WindowState != FormWindowState.Minimized) {
          int half = this.Width / 2;
          panelLeft.Size = new Size(half, panelLeft.Size.Height);
      }
    }

    /// <summary>
    /// A drop pastes into the target list's folder and then clears the drag source, so later
    /// external drops onto either list are accepted.
    /// </summary>
    private void lvFilesDragDrop(object sender, System.Windows.Forms.DragEventArgs e) {
      object data = e.Data.GetData(DataFormats.FileDrop);
      bool isLeft = (sender == lvFiles0) ? true : false;
      DoPaste(data, isLeft);
      dragSourceList = -1;
    }

    /// <summary>
    /// Checks are made in order: the target path must be valid, the data must be FileDrop, and the
    /// target must not be the list the drag started from. A drop from outside the form has
    /// dragSourceList -1 and is accepted as Copy.
    /// </summary>
    private void lvFilesDragEnter(object sender, System.Windows.Forms.DragEventArgs e) {
      // do not allow drag if path not valid
      if (sender == lvFiles0) {
        if (!leftPathValid) {
          e.Effect = DragDropEffects.None;
          return;
        }
      }
      else {
        if (!rightPathValid) {
          e.Effect = DragDropEffects.None;
          return;
        }
      }
      if (e.Data.GetDataPresent(DataFormats.FileDrop)) 
          // do not allow drag&drop between the same list
          if ((dragSourceList == 0 && sender == lvFiles0) ||
            (dragSourceList == 1 && sender != lvFiles0))
            e.Effect = DragDropEffects.None;
          else
            e.Effect = DragDropEffects.Copy;
      else
        e.Effect = DragDropEffects.None;
    }

    /// <summary>
    /// dragSourceList is set before DoDragDrop, which returns only when the drag ends, so DragEnter
    /// can see it. DoCopy throws when nothing is selected, and that is shown as a message.
    /// </summary>
    private void lvFilesItemDrag(object sender, System.Windows.Forms.ItemDragEventArgs e) {
      try {
        bool isLeft = (sender == lvFiles0) ? true : false;
        System.Windows.Forms.DataObject data = DoCopy(isLeft);
        dragSourceList = isLeft ? 0 : 1;

        DoDragDrop(data, DragDropEffects.Copy);
      }
      catch (Exception ex) {
        MessageBox.Show(this, ex.Message);
      }
    }

    private void lvFilesEnter(object sender, System.EventArgs e) {
      activeList =  (sender == lvFiles0) ? 0 : 1;
    }

    /// <summary>
    /// Returns a FileDrop object with one full path for each selected item. Example: folder "C:\x"
    /// with "a" and "b" selected gives "C:\x\a" and "C:\x\b". Passing true to SetData allows
    /// conversion to compatible formats.
    /// </summary>
    private System.Windows.Forms.DataObject DoCopy(bool isLeft) {
      ListView list =  isLeft ? lvFiles0 : lvFiles1;
      if (list.SelectedItems.Count == 0)
        throw new Exception("No selected items in " + (isLeft? "LEFT" : "RIGHT") + " list");

      string[] files = new string[list.SelectedItems.Count];
      string path;
      if (isLeft)
        path = txtPath0.Text;
      else
        path = txtPath1.Text;
      if (!path.EndsWith(Path.DirectorySeparatorChar.ToString()))
        path += Path.DirectorySeparatorChar;

      int i=0;
      foreach (ListViewItem selectedFile in list.SelectedItems) {
        files[i] = path + selectedFile.Text;
        i++;
      }

      DataObject result = new DataObject();
      result.SetData(DataFormats.FileDrop, true, files);

      return result;
    }
    /// <summary>
    /// obj is FileDrop data, an array of path strings, copied into a string array for FileUtil. The
    /// copy is confirmed first and then the replacement list, and either refusal stops before
    /// anything is copied. Returns true only when the files were copied.
    /// </summary>
    private bool DoPaste(object obj, bool isLeft) {
      // if confirmation is required, raise confirmation dialog
      if (userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmCopy)) {
        DialogResult result = MessageBox.Show(this, "Copy files to this directory?", "Confirm copy", MessageBoxButtons.OKCancel);
        if (result != DialogResult.OK)
          return false;
      }
      Array array = (Array)obj;
      string[] files = new string[array.Length];
      Array.Copy(array, files, array.Length);

      string path;
      if (isLeft)
        path = txtPath0.Text;
      else
        path = txtPath1.Text;
      
      // if to confirm replace, check all files to see if there are files to be replaced
      if (userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmReplace)) {
        string replaceFiles = FileUtil.FindReplaceFiles(files, path);
        if (replaceFiles != "") {
          DialogResult result = MessageBox.Show(this, "The following files will be replaced:\n" +
            replaceFiles, "Confirm replace", MessageBoxButtons.OKCancel);
          if (result != DialogResult.OK)
            return false;
        }
      }


      // The listings are refreshed only when CopyFiles reports success, and only the target side
      // is reread, because a copy leaves the source folder unchanged.
      if (FileUtil.CopyFiles(files, path, userOptions)) {
        if (isLeft) {
          fileListManager.RefreshDir(0);
          fileListManager.CompareLists();
          fileListManager.Refresh(0);   // ListView0
        }
        else {
          fileListManager.RefreshDir(1);
          fileListManager.CompareLists();
          fileListManager.Refresh(1);   // ListView1
        }
        return true;
      }
      return false;
    }

    private void popMenuCopy_Click(object sender, System.EventArgs e) {
      CopyCutOp = eCopyCutOp.eCopy;
      CopyToClipboard(sender);

    }

    private void popMenuCut_Click(object sender, System.EventArgs e) {
      CopyCutOp = eCopyCutOp.eCut;
      CopyToClipboard(sender);
    }
    /// <summary>
    /// The active list decides which side's selection is copied. false means the clipboard does not
    /// keep the data after the application exits.
    /// </summary>
    void CopyToClipboard(object sender) {
      int index = (activeList == 0) ? 0 : 1;
      bool isLeft = (index == 0) ? true : false;
      DataObject result = DoCopy(isLeft);
      Clipboard.SetDataObject(result, false);
      statusBar.Text = "File(s) copied to clipboard. File paste is available.";
    }

    /// <summary>
    /// Pastes into the active list's folder. After a Cut, the source files are deleted and the
    /// opposite list is reread, on the assumption that the source was the other side.
    /// </summary>
    private void popMenuPaste_Click(object sender, System.EventArgs e) {
      IDataObject iData = Clipboard.GetDataObject();

      if(iData.GetDataPresent(DataFormats.FileDrop)) { 
        object data = iData.GetData(DataFormats.FileDrop, true);
        int index = (activeList == 0) ? 0 : 1;
        bool isLeft = (index == 0) ? true : false;
        bool pasted = DoPaste(data, isLeft);
        statusBar.Text = "File(s) pasted from clipboard.";
        // The sources of a Cut are deleted only once they were copied (not after a refusal).
        if (pasted && CopyCutOp == eCopyCutOp.eCut) {
            Array array = (Array)data;
            string[] files = new string[array.Length];
            Array.Copy(array, files, array.Length);

            FileUtil.DeleteFiles(files);
            if (isLeft) { 
              fileListManager.RefreshDir(1);
              fileListManager.CompareLists();
              fileListManager.Refresh(1);   // ListView1
            }
            else {
              fileListManager.RefreshDir(0);
              fileListManager.CompareLists();
              fileListManager.Refresh(0);   // ListView0
            }

            // Resetting to copy means a second paste of the same clipboard data does not try to
            // delete the sources again.
            CopyCutOp = eCopyCutOp.eCopy;
        }
      }
    }

    /// <summary>
    /// Each View item toggles its check mark and passes the new state to the manager under a fixed
    /// key: "Identical", "Left", "Right" or "Different".
    /// </summary>
    private void menuViewShowIdenticalClick(object sender, System.EventArgs e) {
        menuViewShowIdentical.Checked = !menuViewShowIdentical.Checked;
      fileListManager.SetFilter("Identical", menuViewShowIdentical.Checked);
    }

    private void menuViewShowLeftClick(object sender, System.EventArgs e) {
      menuViewShowLeftOnly.Checked = !menuViewShowLeftOnly.Checked;
      fileListManager.SetFilter("Left", menuViewShowLeftOnly.Checked);
    }

    private void menuViewShowRightClick(object sender, System.EventArgs e) {
      menuViewShowRightOnly.Checked = !menuViewShowRightOnly.Checked;
      fileListManager.SetFilter("Right", menuViewShowRightOnly.Checked);
    }

    private void menuViewShowDifferentClick(object sender, System.EventArgs e) {
      menuViewShowDifferent.Checked = !menuViewShowDifferent.Checked;
      fileListManager.SetFilter("Different", menuViewShowDifferent.Checked);
    }

    /// <summary>
    /// A null label means the edit ended without a change, and an empty label is rejected; both
    /// keep the old name. The item at e.Item still shows the old name here, which is why it is read
    /// as oldFileName.
    /// </summary>
    private void lvFilesItemAfterLabelEdit(object sender, System.Windows.Forms.LabelEditEventArgs e) {
      if (e.Label == "" || e.Label == null) {
        e.CancelEdit = true;
        return;
      }
      string oldPath = (sender == lvFiles0) ? txtPath0.Text : txtPath1.Text;
      if (!oldPath.EndsWith(Path.DirectorySeparatorChar.ToString()))
        oldPath += Path.DirectorySeparatorChar;
      string oldFileName = ((ListView)sender).Items[e.Item].Text;
      // The file is renamed on disk first. If that fails, the edit is cancelled so the list keeps
      // showing the real name and the cache is left alone.
      try {
        FileUtil.RenameViaSHFileOp(oldPath + oldFileName, oldPath + e.Label);
      }
      catch (Exception ex) {
        MessageBox.Show(this, ex.Message);
        e.CancelEdit = true;
        return;
      }
      // On success the cached entry is renamed instead of rereading the folder, then both sides
      // are recompared and redrawn.
      int list = (sender == lvFiles0) ? 0 : 1;
      fileListManager.RenameFileInCache(list, oldFileName, e.Label);
      fileListManager.CompareLists();
      fileListManager.Refresh(list);    
      fileListManager.Refresh(1 - list);   // the other list

    }

    /// <summary>
    /// Acts on whichever list was last focused or clicked, as recorded in activeList.
    /// </summary>
    private void popMenuToggleArchive_Click(object sender, System.EventArgs e) {
      fileListManager.ToggleArchive(this.activeList);

    }

    /// <summary>
    /// Opens the help file named by the provider's HelpNamespace at its table of contents.
    /// </summary>
    private void menuHelpShowHelp_Click(object sender, System.EventArgs e) {
      helpProvider1.SetHelpNavigator(this, HelpNavigator.TableOfContents);
      Help.ShowHelp(this, helpProvider1.HelpNamespace);
    }
  }
}
