/*
 * Dialog that edits a UserOptions object. Assigning Options copies its values into the controls,
 * OK copies them back, saves them with WriteOptions and closes, and Cancel closes without saving.
 * Options must be assigned before OK is pressed, because the OK handler works on that object.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace FileCompareNetC
{
	public class fUserOptions : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ImageList imageList1;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.CheckBox chkCopy;
		private System.Windows.Forms.ComboBox cbCRCSize;
		private System.Windows.Forms.TextBox txtCRCSize;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.CheckBox chkDelete;
		private System.Windows.Forms.CheckBox chkReplace;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.ComboBox cbBackupOverwrittenFiles;
		private System.Windows.Forms.Button btnOK;
		private System.Windows.Forms.Button btnCancel;
		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.CheckBox chkEveryDelete;

		/// <summary>
		/// Set only through Options. The dialog edits this same object, so the caller sees the new
		/// values after OK.
		/// </summary>
		private UserOptions userOptions=null;

		public fUserOptions()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(fUserOptions));
			this.imageList1 = new System.Windows.Forms.ImageList(this.components);
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.btnCancel = new System.Windows.Forms.Button();
			this.btnOK = new System.Windows.Forms.Button();
			this.cbBackupOverwrittenFiles = new System.Windows.Forms.ComboBox();
			this.label2 = new System.Windows.Forms.Label();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.chkEveryDelete = new System.Windows.Forms.CheckBox();
			this.chkReplace = new System.Windows.Forms.CheckBox();
			this.chkDelete = new System.Windows.Forms.CheckBox();
			this.chkCopy = new System.Windows.Forms.CheckBox();
			this.cbCRCSize = new System.Windows.Forms.ComboBox();
			this.txtCRCSize = new System.Windows.Forms.TextBox();
			this.label1 = new System.Windows.Forms.Label();
			this.groupBox1.SuspendLayout();
			this.groupBox2.SuspendLayout();
			this.SuspendLayout();
			// 
			// imageList1
			// 
			this.imageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
			this.imageList1.ImageSize = new System.Drawing.Size(16, 16);
			this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
			this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
			// 
			// groupBox1
			// 
			this.groupBox1.BackColor = System.Drawing.Color.LightSteelBlue;
			this.groupBox1.Controls.AddRange(new System.Windows.Forms.Control[] {
																					this.btnCancel,
																					this.btnOK,
																					this.cbBackupOverwrittenFiles,
																					this.label2,
																					this.groupBox2,
																					this.cbCRCSize,
																					this.txtCRCSize,
																					this.label1});
			this.groupBox1.Location = new System.Drawing.Point(8, 8);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(304, 272);
			this.groupBox1.TabIndex = 0;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Options";
			// 
			// btnCancel
			// 
			this.btnCancel.BackColor = System.Drawing.Color.Lavender;
			this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.btnCancel.Location = new System.Drawing.Point(172, 236);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Size = new System.Drawing.Size(64, 20);
			this.btnCancel.TabIndex = 9;
			this.btnCancel.Text = "Cancel";
			this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
			// 
			// btnOK
			// 
			this.btnOK.BackColor = System.Drawing.Color.Lavender;
			this.btnOK.Location = new System.Drawing.Point(72, 236);
			this.btnOK.Name = "btnOK";
			this.btnOK.Size = new System.Drawing.Size(64, 20);
			this.btnOK.TabIndex = 8;
			this.btnOK.Text = "OK";
			this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
			// 
			// cbBackupOverwrittenFiles
			// 
			this.cbBackupOverwrittenFiles.Items.AddRange(new object[] {
																		  "Never",
																		  "Add .BAK extension",
																		  "Copy to Backup dir"});
			this.cbBackupOverwrittenFiles.Location = new System.Drawing.Point(162, 184);
			this.cbBackupOverwrittenFiles.Name = "cbBackupOverwrittenFiles";
			this.cbBackupOverwrittenFiles.Size = new System.Drawing.Size(136, 21);
			this.cbBackupOverwrittenFiles.TabIndex = 7;
			// 
			// label2
			// 
			this.label2.Location = new System.Drawing.Point(16, 184);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(136, 16);
			this.label2.TabIndex = 8;
			this.label2.Text = "Backup Overwritten Files";
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.AddRange(new System.Windows.Forms.Control[] {
																					this.chkEveryDelete,
																					this.chkReplace,
																					this.chkDelete,
																					this.chkCopy});
			this.groupBox2.Location = new System.Drawing.Point(13, 56);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(280, 120);
			this.groupBox2.TabIndex = 0;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "Confirm Action";
			// 
			// chkEveryDelete
			// 
			this.chkEveryDelete.BackColor = System.Drawing.Color.Transparent;
			this.chkEveryDelete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.chkEveryDelete.ImageList = this.imageList1;
			this.chkEveryDelete.Location = new System.Drawing.Point(24, 72);
			this.chkEveryDelete.Name = "chkEveryDelete";
			this.chkEveryDelete.Size = new System.Drawing.Size(280, 16);
			this.chkEveryDelete.TabIndex = 5;
			this.chkEveryDelete.Text = "on Every File Delete";
			this.chkEveryDelete.CheckedChanged += new System.EventHandler(this.checkChanged);
			// 
			// chkReplace
			// 
			this.chkReplace.BackColor = System.Drawing.Color.Transparent;
			this.chkReplace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.chkReplace.ImageList = this.imageList1;
			this.chkReplace.Location = new System.Drawing.Point(24, 96);
			this.chkReplace.Name = "chkReplace";
			this.chkReplace.Size = new System.Drawing.Size(280, 16);
			this.chkReplace.TabIndex = 6;
			this.chkReplace.Text = "on File Replace";
			this.chkReplace.CheckedChanged += new System.EventHandler(this.checkChanged);
			// 
			// chkDelete
			// 
			this.chkDelete.BackColor = System.Drawing.Color.Transparent;
			this.chkDelete.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.chkDelete.ImageList = this.imageList1;
			this.chkDelete.Location = new System.Drawing.Point(24, 48);
			this.chkDelete.Name = "chkDelete";
			this.chkDelete.Size = new System.Drawing.Size(280, 16);
			this.chkDelete.TabIndex = 4;
			this.chkDelete.Text = "on File Delete";
			this.chkDelete.CheckedChanged += new System.EventHandler(this.checkChanged);
			// 
			// chkCopy
			// 
			this.chkCopy.BackColor = System.Drawing.Color.Transparent;
			this.chkCopy.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.chkCopy.ImageList = this.imageList1;
			this.chkCopy.Location = new System.Drawing.Point(24, 24);
			this.chkCopy.Name = "chkCopy";
			this.chkCopy.Size = new System.Drawing.Size(280, 16);
			this.chkCopy.TabIndex = 3;
			this.chkCopy.Text = "on File Copy";
			this.chkCopy.CheckedChanged += new System.EventHandler(this.checkChanged);
			// 
			// cbCRCSize
			// 
			this.cbCRCSize.Items.AddRange(new object[] {
														   "Bytes",
														   "KB",
														   "MB"});
			this.cbCRCSize.Location = new System.Drawing.Point(244, 24);
			this.cbCRCSize.Name = "cbCRCSize";
			this.cbCRCSize.Size = new System.Drawing.Size(56, 21);
			this.cbCRCSize.TabIndex = 2;
			this.cbCRCSize.Text = "comboBox1";
			// 
			// txtCRCSize
			// 
			this.txtCRCSize.Location = new System.Drawing.Point(206, 24);
			this.txtCRCSize.Name = "txtCRCSize";
			this.txtCRCSize.Size = new System.Drawing.Size(32, 20);
			this.txtCRCSize.TabIndex = 1;
			this.txtCRCSize.Text = "";
			// 
			// label1
			// 
			this.label1.BackColor = System.Drawing.Color.Transparent;
			this.label1.Location = new System.Drawing.Point(4, 24);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(208, 32);
			this.label1.TabIndex = 4;
			this.label1.Text = "Don\'t compute CRC for files larger than";
			// 
			// fUserOptions
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.BackColor = System.Drawing.Color.Lavender;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new System.Drawing.Size(322, 287);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.groupBox1});
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "fUserOptions";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "Options";
			this.groupBox1.ResumeLayout(false);
			this.groupBox2.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Shared CheckedChanged handler for the four confirmation boxes: image 0 when checked,
		/// image 1 when not, then a repaint so the icon changes at once.
		/// </summary>
		private void checkChanged(object sender, EventArgs e)
		{
			CheckBox chk = (CheckBox)sender;

			chk.ImageIndex = chk.Checked?0:1;
			chk.Invalidate();
		}

		private void btnCancel_Click(object sender, System.EventArgs e)
		{
			this.Close();
		}

		private void btnOK_Click(object sender, System.EventArgs e)
		{
			// Text that is not a whole number is reported and the dialog stays open, before any option
			// is changed or written; with no unit selected, index -1 reaches SetMaxCRCFileSize and
			// the old limit is kept.
			string maxCrcSize=txtCRCSize.Text;
			int maxCrcUnits;
			try
			{
				maxCrcUnits=System.Convert.ToInt32(maxCrcSize);
			}
			catch (Exception ex)
			{
				MessageBox.Show(this,ex.Message);
				txtCRCSize.Focus();
				return;
			}
			userOptions.SetMaxCRCFileSize(maxCrcUnits,cbCRCSize.SelectedIndex);
			userOptions.SetConfirmOption(UserOptions.ConfirmOption.eConfirmCopy,chkCopy.Checked);
			userOptions.SetConfirmOption(UserOptions.ConfirmOption.eConfirmDelete,chkDelete.Checked);
			userOptions.SetConfirmOption(UserOptions.ConfirmOption.eConfirmEveryDelete,chkEveryDelete.Checked);
			userOptions.SetConfirmOption(UserOptions.ConfirmOption.eConfirmReplace,chkReplace.Checked);
			// The item order matches the eBackupReplaced values 0, 1 and 2, so the index is stored
			// as it is.
			userOptions.BackupReplacedOption=cbBackupOverwrittenFiles.SelectedIndex;

			userOptions.WriteOptions();

			this.Close();
		}

		public UserOptions Options
		{
			set
			{
				userOptions=value;
				txtCRCSize.Text=userOptions.MaxCRCFileSizeUnits.ToString();
				cbCRCSize.SelectedIndex=userOptions.MaxCRCFileSizeMeasure;
				chkCopy.Checked=userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmCopy);
				// Called directly because CheckedChanged fires only when the value changes, so a
				// box loaded as unchecked would otherwise get no icon.
				checkChanged(chkCopy,null);
				chkDelete.Checked=userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmDelete);
				checkChanged(chkDelete,null);
				chkEveryDelete.Checked=userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmEveryDelete);
				checkChanged(chkEveryDelete,null);
				chkReplace.Checked=userOptions.GetConfirmOption(UserOptions.ConfirmOption.eConfirmReplace);
				checkChanged(chkReplace,null);
				cbBackupOverwrittenFiles.SelectedIndex=userOptions.BackupReplacedOption;
			}
		}
	}
}
