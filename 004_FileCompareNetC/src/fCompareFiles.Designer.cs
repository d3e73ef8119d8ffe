namespace FileCompareNetC {
  using System;
  using System.Drawing;
  using System.Collections;
  using System.ComponentModel;
  using System.IO;
  using System.Windows.Forms;
  using System.Drawing.Drawing2D;

  public class fCompareFiles : System.Windows.Forms.Form {
    private Panel panelLeft;
    private Panel panelRight;
    private Splitter splitter1;
    private Panel panelLeftTop;
    private Panel panelRightTop;
    private Label label1;
    private Label lblFilePath0;
    private Label label2;
    private Label label3;
    /// <summary>
    /// Required designer variable.
    /// </summary>
    private System.ComponentModel.Container components = null;
    private Panel panelLeftMain;
    private Panel panelRightMain;
    private Panel panelScroll;
    private VScrollBar vScroll;
    private Panel panelScrollTop;
    private int topLine = 0;
    System.Drawing.Font theFont = new System.Drawing.Font("Arial", 10);
    System.Drawing.Font numFont = new System.Drawing.Font("Courier New", 8);
    System.Drawing.Brush theBrush = System.Drawing.SystemBrushes.WindowText;
    PictureBox picLeft;
    PictureBox picRight;
    ArrayList combined;
    int maxLinesShown;
    float fontHeight;
    HScrollBar hScrollLeft;
    HScrollBar hScrollRight;
    Brush addedBrush;
    Brush deletedBrush;
    Brush fillBrush;
    float longestLeftLine;
    Label lblSize0;
    Label lblCreateDate0;
    Label lblCreateDate1;
    Label lblSize1;
    Label label6;
    Label label7;
    Label lblFilePath1;
    Label label9;
    int widthLeft;
    int widthRight;
    float longestRightLine;
    Label label4;
    Label lblModDate1;
    Label label10;
    Label lblModDate0;
    Label label5;
    Label lblCRC0;
    Label lblCRC1;
    Label label11;
    float numWidth;

    public fCompareFiles() {
      //
      // Required for Windows Form Designer support
      //
      InitializeComponent();
      fontHeight = theFont.GetHeight();

      addedBrush = new System.Drawing.SolidBrush(System.Drawing.Color.LightGreen);
      deletedBrush = new HatchBrush(HatchStyle.DarkUpwardDiagonal, System.Drawing.Color.Red, System.Drawing.SystemColors.Window);
      fillBrush = new System.Drawing.SolidBrush(System.Drawing.Color.LightGray);
    }

    protected override void Dispose( bool disposing ) {
      if( disposing ) {
        if (components != null) {
          components.Dispose();
        }
        theFont.Dispose();
        numFont.Dispose();
        if (addedBrush != null) addedBrush.Dispose();
        if (deletedBrush != null) deletedBrush.Dispose();
        if (fillBrush != null) fillBrush.Dispose();
      }
      base.Dispose( disposing );
    }

    #region Windows Form Designer generated code
    /// <summary>
    /// Required method for Designer support - do not modify
    /// the contents of this method with the code editor.
    /// </summary>
    private void InitializeComponent() {
      System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(fCompareFiles));
      this.panelLeft = new System.Windows.Forms.Panel();
      this.panelLeftMain = new System.Windows.Forms.Panel();
      this.picLeft = new System.Windows.Forms.PictureBox();
      this.hScrollLeft = new System.Windows.Forms.HScrollBar();
      this.panelLeftTop = new System.Windows.Forms.Panel();
      this.lblCRC0 = new System.Windows.Forms.Label();
      this.label5 = new System.Windows.Forms.Label();
      this.lblModDate0 = new System.Windows.Forms.Label();
      this.label4 = new System.Windows.Forms.Label();
      this.lblCreateDate0 = new System.Windows.Forms.Label();
      this.lblSize0 = new System.Windows.Forms.Label();
      this.label3 = new System.Windows.Forms.Label();
      this.label2 = new System.Windows.Forms.Label();
      this.lblFilePath0 = new System.Windows.Forms.Label();
      this.label1 = new System.Windows.Forms.Label();
      this.panelRight = new System.Windows.Forms.Panel();
      this.panelRightMain = new System.Windows.Forms.Panel();
      this.picRight = new System.Windows.Forms.PictureBox();
      this.hScrollRight = new System.Windows.Forms.HScrollBar();
      this.panelRightTop = new System.Windows.Forms.Panel();
      this.lblCRC1 = new System.Windows.Forms.Label();
      this.label11 = new System.Windows.Forms.Label();
      this.lblModDate1 = new System.Windows.Forms.Label();
      this.label10 = new System.Windows.Forms.Label();
      this.lblCreateDate1 = new System.Windows.Forms.Label();
      this.lblSize1 = new System.Windows.Forms.Label();
      this.label6 = new System.Windows.Forms.Label();
      this.label7 = new System.Windows.Forms.Label();
      this.lblFilePath1 = new System.Windows.Forms.Label();
      this.label9 = new System.Windows.Forms.Label();
      this.splitter1 = new System.Windows.Forms.Splitter();
      this.panelScroll = new System.Windows.Forms.Panel();
      this.vScroll = new System.Windows.Forms.VScrollBar();
      this.panelScrollTop = new System.Windows.Forms.Panel();
      this.panelLeft.SuspendLayout();
      this.panelLeftMain.SuspendLayout();
      this.panelLeftTop.SuspendLayout();
      this.panelRight.SuspendLayout();
      this.panelRightMain.SuspendLayout();
      this.panelRightTop.SuspendLayout();
      this.panelScroll.SuspendLayout();
      this.SuspendLayout();
      // 
      // panelLeft
      // 
      this.panelLeft.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.panelLeftMain,
      this.panelLeftTop});
      this.panelLeft.Dock = System.Windows.Forms.DockStyle.Left;
      this.panelLeft.Name = "panelLeft";
      this.panelLeft.Size = new System.Drawing.Size(360, 525);
      this.panelLeft.TabIndex = 0;
      this.panelLeftMain.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.picLeft,
      this.hScrollLeft});
      this.panelLeftMain.Dock = System.Windows.Forms.DockStyle.Fill;
      this.panelLeftMain.Location = new System.Drawing.Point(0, 64);
      this.panelLeftMain.Name = "panelLeftMain";
      this.panelLeftMain.Size = new System.Drawing.Size(360, 461);
      this.panelLeftMain.TabIndex = 1;
      this.picLeft.BackColor = System.Drawing.Color.Lavender;
      this.picLeft.Dock = System.Windows.Forms.DockStyle.Fill;
      this.picLeft.Name = "picLeft";
      this.picLeft.Size = new System.Drawing.Size(360, 445);
      this.picLeft.TabIndex = 0;
      this.picLeft.TabStop = false;
      this.picLeft.SizeChanged += new System.EventHandler(this.picSizeChange);
      this.picLeft.Paint += new System.Windows.Forms.PaintEventHandler(this.picPaint);
      this.hScrollLeft.Dock = System.Windows.Forms.DockStyle.Bottom;
      this.hScrollLeft.Location = new System.Drawing.Point(0, 445);
      this.hScrollLeft.Name = "hScrollLeft";
      this.hScrollLeft.Size = new System.Drawing.Size(360, 16);
      this.hScrollLeft.TabIndex = 1;
      this.hScrollLeft.ValueChanged += new System.EventHandler(this.hScrollValueChanged);
      this.panelLeftTop.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.lblCRC0,
      this.label5,
      this.lblModDate0,
      this.label4,
      this.lblCreateDate0,
      this.lblSize0,
      this.label3,
      this.label2,
      this.lblFilePath0,
      this.label1});
      this.panelLeftTop.Dock = System.Windows.Forms.DockStyle.Top;
      this.panelLeftTop.Name = "panelLeftTop";
      this.panelLeftTop.Size = new System.Drawing.Size(360, 64);
      this.panelLeftTop.TabIndex = 0;
      this.lblCRC0.AutoSize = true;
      this.lblCRC0.BackColor = System.Drawing.Color.Transparent;
      this.lblCRC0.Location = new System.Drawing.Point(240, 16);
      this.lblCRC0.Name = "lblCRC0";
      this.lblCRC0.Size = new System.Drawing.Size(46, 13);
      this.lblCRC0.TabIndex = 10;
      this.lblCRC0.Text = "lblCRC0";
      this.label5.BackColor = System.Drawing.Color.Transparent;
      this.label5.Location = new System.Drawing.Point(176, 16);
      this.label5.Name = "label5";
      this.label5.Size = new System.Drawing.Size(48, 16);
      this.label5.TabIndex = 9;
      this.label5.Text = "CRC:";
      this.lblModDate0.AutoSize = true;
      this.lblModDate0.Location = new System.Drawing.Point(240, 32);
      this.lblModDate0.Name = "lblModDate0";
      this.lblModDate0.Size = new System.Drawing.Size(68, 13);
      this.lblModDate0.TabIndex = 8;
      this.lblModDate0.Text = "lblModDate0";
      this.label4.Location = new System.Drawing.Point(176, 32);
      this.label4.Name = "label4";
      this.label4.Size = new System.Drawing.Size(48, 16);
      this.label4.TabIndex = 7;
      this.label4.Text = "Modified:";
      this.lblCreateDate0.AutoSize = true;
      this.lblCreateDate0.Location = new System.Drawing.Point(64, 32);
      this.lblCreateDate0.Name = "lblCreateDate0";
      this.lblCreateDate0.Size = new System.Drawing.Size(80, 13);
      this.lblCreateDate0.TabIndex = 6;
      this.lblCreateDate0.Text = "lblCreateDate0";
      this.lblSize0.Location = new System.Drawing.Point(64, 16);
      this.lblSize0.Name = "lblSize0";
      this.lblSize0.Size = new System.Drawing.Size(64, 16);
      this.lblSize0.TabIndex = 5;
      this.lblSize0.Text = "lblSize0";
      this.label3.Location = new System.Drawing.Point(0, 32);
      this.label3.Name = "label3";
      this.label3.Size = new System.Drawing.Size(56, 16);
      this.label3.TabIndex = 3;
      this.label3.Text = "Created:";
      this.label2.Location = new System.Drawing.Point(0, 16);
      this.label2.Name = "label2";
      this.label2.Size = new System.Drawing.Size(64, 16);
      this.label2.TabIndex = 2;
      this.label2.Text = "Size:";
      this.lblFilePath0.AutoSize = true;
      this.lblFilePath0.Location = new System.Drawing.Point(64, 0);
      this.lblFilePath0.Name = "lblFilePath0";
      this.lblFilePath0.Size = new System.Drawing.Size(71, 13);
      this.lblFilePath0.TabIndex = 1;
      this.lblFilePath0.Text = "(lblFilePath0)";
      this.label1.Name = "label1";
      this.label1.Size = new System.Drawing.Size(64, 16);
      this.label1.TabIndex = 0;
      this.label1.Text = "File:";
      this.panelRight.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.panelRightMain,
      this.panelRightTop});
      this.panelRight.Dock = System.Windows.Forms.DockStyle.Fill;
      this.panelRight.Location = new System.Drawing.Point(360, 0);
      this.panelRight.Name = "panelRight";
      this.panelRight.Size = new System.Drawing.Size(400, 525);
      this.panelRight.TabIndex = 1;
      this.panelRightMain.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.picRight,
      this.hScrollRight});
      this.panelRightMain.Dock = System.Windows.Forms.DockStyle.Fill;
      this.panelRightMain.Location = new System.Drawing.Point(0, 64);
      this.panelRightMain.Name = "panelRightMain";
      this.panelRightMain.Size = new System.Drawing.Size(400, 461);
      this.panelRightMain.TabIndex = 1;
      this.picRight.BackColor = System.Drawing.Color.Lavender;
      this.picRight.Dock = System.Windows.Forms.DockStyle.Fill;
      this.picRight.Name = "picRight";
      this.picRight.Size = new System.Drawing.Size(400, 445);
      this.picRight.TabIndex = 0;
      this.picRight.TabStop = false;
      this.picRight.Paint += new System.Windows.Forms.PaintEventHandler(this.picPaint);
      this.hScrollRight.Dock = System.Windows.Forms.DockStyle.Bottom;
      this.hScrollRight.Location = new System.Drawing.Point(0, 445);
      this.hScrollRight.Name = "hScrollRight";
      this.hScrollRight.Size = new System.Drawing.Size(400, 16);
      this.hScrollRight.TabIndex = 1;
      this.hScrollRight.ValueChanged += new System.EventHandler(this.hScrollValueChanged);
      this.panelRightTop.Controls.AddRange(new System.Windows.Forms.Control[] {
        this.lblCRC1,
        this.label11,
        this.lblModDate1,
        this.label10,
        this.lblCreateDate1,
        this.lblSize1,
        this.label6,
        this.label7,
        this.lblFilePath1,
        this.label9});
      this.panelRightTop.Dock = System.Windows.Forms.DockStyle.Top;
      this.panelRightTop.Name = "panelRightTop";
      this.panelRightTop.Size = new System.Drawing.Size(400, 64);
      this.panelRightTop.TabIndex = 0;
      this.lblCRC1.AutoSize = true;
      this.lblCRC1.BackColor = System.Drawing.Color.Transparent;
      this.lblCRC1.Location = new System.Drawing.Point(240, 16);
      this.lblCRC1.Name = "lblCRC1";
      this.lblCRC1.Size = new System.Drawing.Size(46, 13);
      this.lblCRC1.TabIndex = 16;
      this.lblCRC1.Text = "lblCRC1";
      this.label11.BackColor = System.Drawing.Color.Transparent;
      this.label11.Location = new System.Drawing.Point(176, 16);
      this.label11.Name = "label11";
      this.label11.Size = new System.Drawing.Size(48, 16);
      this.label11.TabIndex = 15;
      this.label11.Text = "CRC:";
      this.lblModDate1.AutoSize = true;
      this.lblModDate1.Location = new System.Drawing.Point(240, 32);
      this.lblModDate1.Name = "lblModDate1";
      this.lblModDate1.Size = new System.Drawing.Size(68, 13);
      this.lblModDate1.TabIndex = 14;
      this.lblModDate1.Text = "lblModDate1";
      this.label10.Location = new System.Drawing.Point(176, 32);
      this.label10.Name = "label10";
      this.label10.Size = new System.Drawing.Size(48, 16);
      this.label10.TabIndex = 13;
      this.label10.Text = "Modified:";
      this.lblCreateDate1.AutoSize = true;
      this.lblCreateDate1.Location = new System.Drawing.Point(71, 33);
      this.lblCreateDate1.Name = "lblCreateDate1";
      this.lblCreateDate1.Size = new System.Drawing.Size(92, 13);
      this.lblCreateDate1.TabIndex = 12;
      this.lblCreateDate1.Text = "01/02/2003 12:34";
      this.lblSize1.Location = new System.Drawing.Point(71, 16);
      this.lblSize1.Name = "lblSize1";
      this.lblSize1.Size = new System.Drawing.Size(64, 16);
      this.lblSize1.TabIndex = 11;
      this.lblSize1.Text = "label5";
      this.label6.Location = new System.Drawing.Point(7, 32);
      this.label6.Name = "label6";
      this.label6.Size = new System.Drawing.Size(56, 16);
      this.label6.TabIndex = 10;
      this.label6.Text = "Created:";
      this.label7.Location = new System.Drawing.Point(7, 16);
      this.label7.Name = "label7";
      this.label7.Size = new System.Drawing.Size(64, 16);
      this.label7.TabIndex = 9;
      this.label7.Text = "Size:";
      this.lblFilePath1.AutoSize = true;
      this.lblFilePath1.Location = new System.Drawing.Point(71, 0);
      this.lblFilePath1.Name = "lblFilePath1";
      this.lblFilePath1.Size = new System.Drawing.Size(64, 13);
      this.lblFilePath1.TabIndex = 8;
      this.lblFilePath1.Text = "lblFilePath1";
      this.label9.Location = new System.Drawing.Point(7, 0);
      this.label9.Name = "label9";
      this.label9.Size = new System.Drawing.Size(64, 16);
      this.label9.TabIndex = 7;
      this.label9.Text = "File:";
      this.splitter1.BackColor = System.Drawing.SystemColors.ControlDarkDark;
      this.splitter1.Location = new System.Drawing.Point(360, 0);
      this.splitter1.Name = "splitter1";
      this.splitter1.Size = new System.Drawing.Size(3, 525);
      this.splitter1.TabIndex = 2;
      this.splitter1.TabStop = false;
      this.panelScroll.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.vScroll,
      this.panelScrollTop});
      this.panelScroll.Dock = System.Windows.Forms.DockStyle.Right;
      this.panelScroll.Location = new System.Drawing.Point(760, 0);
      this.panelScroll.Name = "panelScroll";
      this.panelScroll.Size = new System.Drawing.Size(16, 525);
      this.panelScroll.TabIndex = 3;
      this.vScroll.Dock = System.Windows.Forms.DockStyle.Fill;
      this.vScroll.Location = new System.Drawing.Point(0, 56);
      this.vScroll.Name = "vScroll";
      this.vScroll.Size = new System.Drawing.Size(16, 469);
      this.vScroll.TabIndex = 0;
      this.vScroll.ValueChanged += new System.EventHandler(this.vScrollValueChanged);
      this.panelScrollTop.Dock = System.Windows.Forms.DockStyle.Top;
      this.panelScrollTop.Name = "panelScrollTop";
      this.panelScrollTop.Size = new System.Drawing.Size(16, 56);
      this.panelScrollTop.TabIndex = 1;
      this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
      this.BackColor = System.Drawing.Color.LightSteelBlue;
      this.ClientSize = new System.Drawing.Size(776, 525);
      this.Controls.AddRange(new System.Windows.Forms.Control[] {
      this.splitter1,
      this.panelRight,
      this.panelLeft,
      this.panelScroll});
      this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
      this.Name = "fCompareFiles";
      this.Text = "File Compare";
      this.Resize += new System.EventHandler(this.formResize);
      this.Activated += new System.EventHandler(this.formActivated);
      this.panelLeft.ResumeLayout(false);
      this.panelLeftMain.ResumeLayout(false);
      this.panelLeftTop.ResumeLayout(false);
      this.panelRight.ResumeLayout(false);
      this.panelRightMain.ResumeLayout(false);
      this.panelRightTop.ResumeLayout(false);
      this.panelScroll.ResumeLayout(false);
      this.ResumeLayout(false);
    }
    #endregion

    public ArrayList Combined{
      set {
        combined = value;
      }
    }

    public void SetFiles(string filePath0, string filePath1) {
      FileInfo fileInfo;

      fileInfo = new FileInfo(filePath0);
      lblFilePath0.Text = filePath0;
      lblCreateDate0.Text = fileInfo.CreationTime.ToShortDateString() + ' ' + fileInfo.CreationTime.ToShortTimeString();
      lblSize0.Text = fileInfo.Length.ToString() + " bytes";
      lblModDate0.Text = fileInfo.LastWriteTime.ToShortDateString() + ' ' + fileInfo.LastWriteTime.ToShortTimeString();
      lblCRC0.Text = FileUtil.ComputeCRC(fileInfo);

      fileInfo = new FileInfo(filePath1);
      lblFilePath1.Text = filePath1;
      lblCreateDate1.Text = fileInfo.CreationTime.ToShortDateString() + ' ' + fileInfo.CreationTime.ToShortTimeString();
      lblSize1.Text = fileInfo.Length.ToString() + " bytes";
      lblModDate1.Text = fileInfo.LastWriteTime.ToShortDateString() + ' ' + fileInfo.LastWriteTime.ToShortTimeString();
      lblCRC1.Text = FileUtil.ComputeCRC(fileInfo);

      // Use this opportunity to compute the combined file...
      TextCompare textCompare = new TextCompare(filePath0, filePath1);
      combined = textCompare.Combined;
      SetLongestLines(textCompare.LongestLine[0], textCompare.LongestLine[1]);
      Show();
      panelLeft.Size = new System.Drawing.Size((Size.Width - panelScroll.Size.Width) / 2, panelLeft.Size.Height);
    }

    public void SetLongestLines(string leftStr, string rightStr) {
      Graphics g = CreateGraphics();
      numWidth = maxStringSizeLength(g, "00000 "); // Make room for the line number.
      longestLeftLine = maxStringSizeLength(g, leftStr) + numWidth;
      longestRightLine = maxStringSizeLength(g, rightStr) + numWidth;
      
      float scrollDelta = (float)System.Math.Ceiling(maxStringSizeLength(g, "WWWWW")); // Scroll by 5 characters
      hScrollLeft.Value = 0; // Reinitialize the scroll position
      widthLeft = (int)System.Math.Ceiling(longestLeftLine);
      hScrollLeft.Maximum = widthLeft;
      hScrollLeft.SmallChange = (int)scrollDelta;
      hScrollLeft.LargeChange = (int)(5 * scrollDelta);
      hScrollRight.Value = 0; // Reinitialize the scroll position
      widthRight = (int)System.Math.Ceiling(longestRightLine);
      hScrollRight.Maximum = widthRight;
      hScrollRight.SmallChange = (int)scrollDelta;
      hScrollRight.LargeChange = (int)(5 * scrollDelta);

      g.Dispose();
      g = null;
    }

    float maxStringSizeLength(Graphics g, string str) {
      return g.MeasureString(str, theFont).Width;
    }

    void picPaint(object sender, System.Windows.Forms.PaintEventArgs e) {
      picPaintGraphics(e.Graphics, sender == picLeft);
    }

    void picPaintGraphics(Graphics g, bool isLeft) {
      int theTopLine = topLine;
      int i;
      string lineOfFile;
      BothLines bothLines;

      g.Clear(SystemColors.Window);
      int hScrollValue = isLeft ? hScrollLeft.Value : hScrollRight.Value;
      for (i = 0; i < maxLinesShown; i++, theTopLine++) {
        if (theTopLine >= combined.Count) {
          return;
        }
        bothLines = (BothLines)combined[theTopLine];
        string lineNoStr;
        float width;
        Line.LineChange lineChange;
        if (isLeft) {
          lineOfFile = bothLines.left;
          lineChange = bothLines.leftLineChange;
          width = picLeft.Size.Width;
          if (bothLines.leftLineNo > -1) {
            lineNoStr = bothLines.leftLineNo.ToString("D5");
          }
          else {
            lineNoStr = "  -  ";
          }
        }
        else {
          lineOfFile = bothLines.right;
          lineChange = bothLines.rightLineChange;
          width = picRight.Size.Width;
          if (bothLines.rightLineNo > -1) {
            lineNoStr = bothLines.rightLineNo.ToString("D5");
          }
          else {
            lineNoStr = "  -  ";
          }
        }
        switch (lineChange) {
          case Line.LineChange.Added:                      
              g.FillRectangle(addedBrush, 0, i * fontHeight, width, fontHeight);
            break;
          case Line.LineChange.Deleted:
              g.FillRectangle(deletedBrush, 0, i * fontHeight, width, fontHeight);
            break;
          case Line.LineChange.Fill:
              g.FillRectangle(fillBrush, 0, i * fontHeight, width, fontHeight);
            break;
        }
        g.DrawString(lineNoStr, numFont, theBrush, -hScrollValue, i * fontHeight);
        g.DrawString(lineOfFile, theFont, theBrush, numWidth - hScrollValue, i * fontHeight);
      }
    }

    private void picSizeChange(object sender, System.EventArgs e) {
      maxLinesShown = (int)(((PictureBox)sender).Size.Height / fontHeight);
      if (combined.Count - maxLinesShown > 0) {
        vScroll.Maximum = combined.Count;
      }
      else {
        vScroll.Value = 0;
        vScroll.Maximum = 0;
      }
    }

    private void vScrollValueChanged(object sender, System.EventArgs e) {
      topLine = vScroll.Value;
      Graphics g = picLeft.CreateGraphics();
      picPaintGraphics(g, true);
      g.Dispose();
      g = picRight.CreateGraphics();
      picPaintGraphics(g, false);
      g.Dispose();
    }

    private void formActivated(object sender, System.EventArgs e) {
      picSizeChange(picLeft, null);
    }

    private void hScrollValueChanged(object sender, System.EventArgs e) {
      if (sender == hScrollLeft) {
        picLeft.Invalidate();
      }
      else {
        picRight.Invalidate();
      }
    }

    private void formResize(object sender, System.EventArgs e) {
      panelLeft.Size = new System.Drawing.Size(Width/2, panelLeft.Height);
      picLeft.Invalidate();
      picRight.Invalidate();
    }
  }
}
