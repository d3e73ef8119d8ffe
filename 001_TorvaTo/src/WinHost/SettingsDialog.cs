/*
 * Shows a modal options form that loads five per-user values from one HKCU registry key when it is
 * built, lets the user edit them or reset them to defaults, and writes them back only when OK is
 * clicked. The read in the constructor and the write in bOK_Click must use the same key path and
 * value names, or saved settings would not come back. Cancel or closing the form skips the write.
 * The About menu item opens a second dialog.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.Win32;

namespace TorvaTo.WinHost
{
	internal class SettingsDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button bOK;
		private System.Windows.Forms.Button bCancel;
		private System.Windows.Forms.MainMenu mainMenu1;
		private System.Windows.Forms.MenuItem mAbout;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.Button bDefaults;
		private System.Windows.Forms.CheckBox cbShowNotification;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.CheckBox cbStopSeconds;
		private System.Windows.Forms.CheckBox cbCreateLogEntry;
		private System.Windows.Forms.ToolTip toolTip1;
		private System.Windows.Forms.CheckBox cbShowConsoleMessages;
		/// <summary>
		/// The time limit in seconds; InitializeComponent limits it to 10 through 86400, which is
		/// 24 × 60 × 60, one day.
		/// </summary>
		private System.Windows.Forms.NumericUpDown tbStopSecondsValue;
		private System.ComponentModel.IContainer components;

		public SettingsDialog()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// read all states from registry
			RegistryKey rKey = Registry.CurrentUser;
			// CreateSubKey opens the key or creates it, so on a first run every GetValue below
			// returns its second argument as the default.
			rKey = rKey.CreateSubKey("Software\\Eldator\\AxWscript");  // open or create it
			// SetValue stores a bool as the string "True" or "False", and Convert.ToBoolean parses
			// that string back.
			cbStopSeconds.Checked = Convert.ToBoolean(rKey.GetValue("StopAfterSeconds", false));
			// The cast expects a string; bOK_Click stores Text, which is a string, so the two
			// match.
			tbStopSecondsValue.Text = (string)rKey.GetValue("StopAfterSecondsValue", "1");
			cbShowNotification.Checked = Convert.ToBoolean(rKey.GetValue("ShowNotification", true));
			cbShowConsoleMessages.Checked = Convert.ToBoolean(rKey.GetValue("ShowConsole", true));
			cbCreateLogEntry.Checked = Convert.ToBoolean(rKey.GetValue("CreateLogEntry", false));
			rKey.Close();

			if (TorvaTo.ScriptHost.IsWin98) {
				// .NET Framework in Windows 98 does not support creating logs
				cbCreateLogEntry.Enabled = false;
			}

			// Setting Checked raises CheckedChanged only when the value changes, so a stored false
			// leaves the handler uncalled; this direct call sets the number box's Enabled state in
			// every case.
			cbStopSeconds_CheckedChanged(this, null);
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose ( bool disposing )
		{
			// Components are released only when disposing is true, which is the call from
			// Dispose() and not from the finalizer.
			if( disposing )
			{
				if(components != null)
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
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(SettingsDialog));
			this.bOK = new System.Windows.Forms.Button();
			this.bCancel = new System.Windows.Forms.Button();
			this.mainMenu1 = new System.Windows.Forms.MainMenu();
			this.mAbout = new System.Windows.Forms.MenuItem();
			this.panel1 = new System.Windows.Forms.Panel();
			this.tbStopSecondsValue = new System.Windows.Forms.NumericUpDown();
			this.cbShowConsoleMessages = new System.Windows.Forms.CheckBox();
			this.cbCreateLogEntry = new System.Windows.Forms.CheckBox();
			this.cbShowNotification = new System.Windows.Forms.CheckBox();
			this.bDefaults = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.cbStopSeconds = new System.Windows.Forms.CheckBox();
			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.panel1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.tbStopSecondsValue)).BeginInit();
			this.SuspendLayout();
			// 
			// bOK
			// 
			this.bOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.bOK.Location = new System.Drawing.Point(64, 224);
			this.bOK.Name = "bOK";
			this.bOK.TabIndex = 1;
			this.bOK.Text = "OK";
			this.bOK.Click += new System.EventHandler(this.bOK_Click);
			// 
			// bCancel
			// 
			this.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.bCancel.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.bCancel.Location = new System.Drawing.Point(152, 224);
			this.bCancel.Name = "bCancel";
			this.bCancel.TabIndex = 2;
			this.bCancel.Text = "Cancel";
			// 
			// mainMenu1
			// 
			this.mainMenu1.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					  this.mAbout});
			// 
			// mAbout
			// 
			this.mAbout.Index = 0;
			this.mAbout.Text = "&About...";
			this.mAbout.Click += new System.EventHandler(this.mAbout_Click);
			// 
			// panel1
			// 
			this.panel1.BackColor = System.Drawing.SystemColors.ControlLight;
			this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.panel1.Controls.Add(this.tbStopSecondsValue);
			this.panel1.Controls.Add(this.cbShowConsoleMessages);
			this.panel1.Controls.Add(this.cbCreateLogEntry);
			this.panel1.Controls.Add(this.cbShowNotification);
			this.panel1.Controls.Add(this.bDefaults);
			this.panel1.Controls.Add(this.label1);
			this.panel1.Controls.Add(this.cbStopSeconds);
			this.panel1.Location = new System.Drawing.Point(8, 8);
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(232, 200);
			this.panel1.TabIndex = 0;
			// 
			// tbStopSecondsValue
			// 
			this.tbStopSecondsValue.Location = new System.Drawing.Point(116, 10);
			this.tbStopSecondsValue.Maximum = new System.Decimal(new int[] {
																			   86400,
																			   0,
																			   0,
																			   0});
			this.tbStopSecondsValue.Minimum = new System.Decimal(new int[] {
																			   10,
																			   0,
																			   0,
																			   0});
			this.tbStopSecondsValue.Name = "tbStopSecondsValue";
			this.tbStopSecondsValue.Size = new System.Drawing.Size(52, 20);
			this.tbStopSecondsValue.TabIndex = 1;
			this.tbStopSecondsValue.Value = new System.Decimal(new int[] {
																			 10,
																			 0,
																			 0,
																			 0});
			// 
			// cbShowConsoleMessages
			// 
			this.cbShowConsoleMessages.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.cbShowConsoleMessages.Location = new System.Drawing.Point(16, 56);
			this.cbShowConsoleMessages.Name = "cbShowConsoleMessages";
			this.cbShowConsoleMessages.Size = new System.Drawing.Size(168, 24);
			this.cbShowConsoleMessages.TabIndex = 4;
			this.cbShowConsoleMessages.Text = "Show &Console Messages";
			this.toolTip1.SetToolTip(this.cbShowConsoleMessages, "Show a dialog which displays any output to the console");
			// 
			// cbCreateLogEntry
			// 
			this.cbCreateLogEntry.BackColor = System.Drawing.SystemColors.ControlLight;
			this.cbCreateLogEntry.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.cbCreateLogEntry.Location = new System.Drawing.Point(16, 80);
			this.cbCreateLogEntry.Name = "cbCreateLogEntry";
			this.cbCreateLogEntry.Size = new System.Drawing.Size(192, 24);
			this.cbCreateLogEntry.TabIndex = 5;
			this.cbCreateLogEntry.Text = "&Log Errors in the Event Log";
			this.toolTip1.SetToolTip(this.cbCreateLogEntry, "Create an entry in the application event log when a script produces errors");
			// 
			// cbShowNotification
			// 
			this.cbShowNotification.BackColor = System.Drawing.SystemColors.ControlLight;
			this.cbShowNotification.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.cbShowNotification.Location = new System.Drawing.Point(16, 32);
			this.cbShowNotification.Name = "cbShowNotification";
			this.cbShowNotification.Size = new System.Drawing.Size(136, 24);
			this.cbShowNotification.TabIndex = 3;
			this.cbShowNotification.Text = "Show &Notification Icon";
			this.toolTip1.SetToolTip(this.cbShowNotification, "Displays an icon in the lower right notification pane to indicate that a script i" +
				"s running");
			// 
			// bDefaults
			// 
			this.bDefaults.BackColor = System.Drawing.SystemColors.ControlLight;
			this.bDefaults.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.bDefaults.Location = new System.Drawing.Point(144, 160);
			this.bDefaults.Name = "bDefaults";
			this.bDefaults.TabIndex = 6;
			this.bDefaults.Text = "&Defaults";
			this.toolTip1.SetToolTip(this.bDefaults, "Set all dialog settings to their defaults");
			this.bDefaults.Click += new System.EventHandler(this.bDefaults_Click);
			// 
			// label1
			// 
			this.label1.BackColor = System.Drawing.SystemColors.ControlLight;
			this.label1.Location = new System.Drawing.Point(169, 13);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(47, 16);
			this.label1.TabIndex = 2;
			this.label1.Text = "seconds";
			// 
			// cbStopSeconds
			// 
			this.cbStopSeconds.BackColor = System.Drawing.SystemColors.ControlLight;
			this.cbStopSeconds.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.cbStopSeconds.Location = new System.Drawing.Point(16, 8);
			this.cbStopSeconds.Name = "cbStopSeconds";
			this.cbStopSeconds.Size = new System.Drawing.Size(102, 24);
			this.cbStopSeconds.TabIndex = 0;
			this.cbStopSeconds.Text = "&Stop script after";
			this.cbStopSeconds.CheckedChanged += new System.EventHandler(this.cbStopSeconds_CheckedChanged);
			// 
			// SettingsDialog
			// 
			this.AcceptButton = this.bOK;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.bCancel;
			this.ClientSize = new System.Drawing.Size(250, 267);
			this.Controls.Add(this.panel1);
			this.Controls.Add(this.bOK);
			this.Controls.Add(this.bCancel);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Menu = this.mainMenu1;
			this.MinimizeBox = false;
			this.Name = "SettingsDialog";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Eldator Script .NET";
			this.panel1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.tbStopSecondsValue)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// Only the controls change here, with the same defaults the constructor uses; nothing
		/// reaches the registry until OK is clicked.
		/// </summary>
		private void bDefaults_Click(object sender, System.EventArgs e)
		{
			cbStopSeconds.Checked = false;
			tbStopSecondsValue.Text = "1";
			cbShowNotification.Checked = true;
			cbShowConsoleMessages.Checked = true;
			cbCreateLogEntry.Checked = false;
		}

		/// <summary>
		/// bOK's DialogResult is OK, so the form closes after this handler returns.
		/// </summary>
		private void bOK_Click(object sender, System.EventArgs e)
		{
			// save settings to registry
			RegistryKey rKey = Registry.CurrentUser;
			rKey = rKey.CreateSubKey("Software\\Eldator\\AxWscript");  // open or create it
			rKey.SetValue("StopAfterSeconds", cbStopSeconds.Checked);
			rKey.SetValue("StopAfterSecondsValue", tbStopSecondsValue.Text);
			rKey.SetValue("ShowNotification", cbShowNotification.Checked);
			rKey.SetValue("ShowConsole", cbShowConsoleMessages.Checked);
			rKey.SetValue("CreateLogEntry", cbCreateLogEntry.Checked);
			rKey.Close();
		}

		/// <summary>
		/// The number box is editable only while the limit is switched on.
		/// </summary>
		private void cbStopSeconds_CheckedChanged(object sender, System.EventArgs e)
		{
			if (cbStopSeconds.Checked) {
				tbStopSecondsValue.Enabled = true;
			}else{
				tbStopSecondsValue.Enabled = false;
			}
		}

		private void mAbout_Click(object sender, System.EventArgs e)
		{
			// ShowDialog blocks until the About dialog closes.
			AboutDialog aboutDialog = new AboutDialog(FormStartPosition.CenterParent);
			aboutDialog.ShowDialog();	
		}
	}
}
