namespace SelfExtracting
{
	public partial class frmMain
	{
		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.driveListBox1 = new Microsoft.VisualBasic.Compatibility.VB6.DriveListBox();
			this.dirListBox1 = new Microsoft.VisualBasic.Compatibility.VB6.DirListBox();
			this.fileListBox1 = new Microsoft.VisualBasic.Compatibility.VB6.FileListBox();
			this.cmdAdd = new System.Windows.Forms.Button();
			this.cmdRemove = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.lstFileList = new System.Windows.Forms.ListBox();
			this.label2 = new System.Windows.Forms.Label();
			this.txtCommand = new System.Windows.Forms.TextBox();
			this.button1 = new System.Windows.Forms.Button();
			this.cmdExtract = new System.Windows.Forms.Button();
			this.button2 = new System.Windows.Forms.Button();
			this.lblMessages = new System.Windows.Forms.Label();
			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
			this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.autoComplete1 = new Syncfusion.Windows.Forms.Tools.AutoComplete();
			((System.ComponentModel.ISupportInitialize)(this.autoComplete1)).BeginInit();
			this.SuspendLayout();
			// 
			// driveListBox1
			// 
			this.driveListBox1.Location = new System.Drawing.Point(8, 8);
			this.driveListBox1.Name = "driveListBox1";
			this.driveListBox1.Size = new System.Drawing.Size(224, 21);
			this.driveListBox1.TabIndex = 0;
			this.toolTip1.SetToolTip(this.driveListBox1, "Drive");
			this.driveListBox1.SelectedIndexChanged += new System.EventHandler(this.driveListBox1_SelectedIndexChanged);
			// 
			// dirListBox1
			// 
			this.dirListBox1.IntegralHeight = false;
			this.dirListBox1.Location = new System.Drawing.Point(8, 36);
			this.dirListBox1.Name = "dirListBox1";
			this.dirListBox1.Size = new System.Drawing.Size(224, 160);
			this.dirListBox1.TabIndex = 1;
			this.toolTip1.SetToolTip(this.dirListBox1, "Double-click a folder to open it");
			this.dirListBox1.Change += new System.EventHandler(this.dirListBox1_Change);
			this.dirListBox1.SelectedIndexChanged += new System.EventHandler(this.dirListBox1_SelectedIndexChanged);
			// 
			// fileListBox1
			// 
			this.fileListBox1.IntegralHeight = false;
			this.fileListBox1.Location = new System.Drawing.Point(8, 204);
			this.fileListBox1.Name = "fileListBox1";
			this.fileListBox1.Size = new System.Drawing.Size(224, 176);
			this.fileListBox1.TabIndex = 2;
			this.toolTip1.SetToolTip(this.fileListBox1, "Double-click a file to add it to the list");
			this.fileListBox1.DoubleClick += new System.EventHandler(this.fileListBox1_DoubleClick);
			// 
			// cmdAdd
			// 
			this.cmdAdd.Location = new System.Drawing.Point(240, 168);
			this.cmdAdd.Name = "cmdAdd";
			this.cmdAdd.Size = new System.Drawing.Size(80, 24);
			this.cmdAdd.TabIndex = 3;
			this.cmdAdd.Text = "Add >>";
			this.toolTip1.SetToolTip(this.cmdAdd, "Add the selected file to the list");
			this.cmdAdd.Click += new System.EventHandler(this.cmdAdd_Click);
			// 
			// cmdRemove
			// 
			this.cmdRemove.Location = new System.Drawing.Point(240, 200);
			this.cmdRemove.Name = "cmdRemove";
			this.cmdRemove.Size = new System.Drawing.Size(80, 24);
			this.cmdRemove.TabIndex = 4;
			this.cmdRemove.Text = "<< Remove";
			this.toolTip1.SetToolTip(this.cmdRemove, "Remove the selected file from the list");
			this.cmdRemove.Click += new System.EventHandler(this.cmdRemove_Click);
			// 
			// label1
			// 
			this.label1.Location = new System.Drawing.Point(328, 8);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(256, 20);
			this.label1.TabIndex = 5;
			this.label1.Text = "Files to add to the XML file:";
			// 
			// lstFileList
			// 
			this.lstFileList.HorizontalScrollbar = true;
			this.lstFileList.IntegralHeight = false;
			this.lstFileList.Location = new System.Drawing.Point(328, 36);
			this.lstFileList.Name = "lstFileList";
			this.lstFileList.Size = new System.Drawing.Size(256, 344);
			this.lstFileList.TabIndex = 6;
			this.lstFileList.SelectedIndexChanged += new System.EventHandler(this.lstFileList_SelectedIndexChanged);
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(8, 392);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(120, 20);
			this.label2.TabIndex = 7;
			this.label2.Text = "Execute Command:";
			// 
			// txtCommand
			// 
			this.autoComplete1.SetAutoComplete(this.txtCommand, ((Syncfusion.Windows.Forms.Tools.AutoCompleteModes)(3)));
			this.txtCommand.Location = new System.Drawing.Point(128, 390);
			this.txtCommand.Name = "txtCommand";
			this.txtCommand.Size = new System.Drawing.Size(456, 20);
			this.txtCommand.TabIndex = 8;
			this.txtCommand.Text = "";
			this.toolTip1.SetToolTip(this.txtCommand, "Command stored in the XML file with the files (optional)");
			// 
			// button1
			// 
			this.button1.Location = new System.Drawing.Point(8, 424);
			this.button1.Name = "button1";
			this.button1.Size = new System.Drawing.Size(120, 24);
			this.button1.TabIndex = 9;
			this.button1.Text = "Create XML File";
			this.toolTip1.SetToolTip(this.button1, "Pack the listed files into one XML file");
			this.button1.Click += new System.EventHandler(this.button1_Click);
			// 
			// cmdExtract
			// 
			this.cmdExtract.Location = new System.Drawing.Point(136, 424);
			this.cmdExtract.Name = "cmdExtract";
			this.cmdExtract.Size = new System.Drawing.Size(120, 24);
			this.cmdExtract.TabIndex = 10;
			this.cmdExtract.Text = "Extract XML File";
			this.toolTip1.SetToolTip(this.cmdExtract, "Extract the files of an XML file into its \"extracted\" folder");
			this.cmdExtract.Click += new System.EventHandler(this.cmdExtract_Click);
			// 
			// button2
			// 
			this.button2.Location = new System.Drawing.Point(504, 424);
			this.button2.Name = "button2";
			this.button2.Size = new System.Drawing.Size(80, 24);
			this.button2.TabIndex = 11;
			this.button2.Text = "Exit";
			this.button2.Click += new System.EventHandler(this.button2_Click);
			// 
			// lblMessages
			// 
			this.lblMessages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.lblMessages.Location = new System.Drawing.Point(8, 456);
			this.lblMessages.Name = "lblMessages";
			this.lblMessages.Size = new System.Drawing.Size(576, 20);
			this.lblMessages.TabIndex = 12;
			// 
			// saveFileDialog1
			// 
			this.saveFileDialog1.DefaultExt = "xml";
			this.saveFileDialog1.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*";
			this.saveFileDialog1.Title = "Save the files to";
			// 
			// openFileDialog1
			// 
			this.openFileDialog1.DefaultExt = "xml";
			this.openFileDialog1.Filter = "XML files (*.xml)|*.xml|All files (*.*)|*.*";
			this.openFileDialog1.Title = "Extract the files of";
			// 
			// frmMain
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(592, 484);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.driveListBox1,
																		  this.dirListBox1,
																		  this.fileListBox1,
																		  this.cmdAdd,
																		  this.cmdRemove,
																		  this.label1,
																		  this.lstFileList,
																		  this.label2,
																		  this.txtCommand,
																		  this.button1,
																		  this.cmdExtract,
																		  this.button2,
																		  this.lblMessages});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.Name = "frmMain";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "XML Zip";
			this.Load += new System.EventHandler(this.frmMain_Load);
			((System.ComponentModel.ISupportInitialize)(this.autoComplete1)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion
	}
}
