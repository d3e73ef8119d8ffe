/*
 * The About box of the settings dialog and the tray menu: the host's banner and version, and an OK
 * button.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace TorvaTo.WinHost
{
	internal class AboutDialog : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Label lBanner;
		private System.Windows.Forms.Button bOK;

		public AboutDialog(FormStartPosition position)
		{
			InitializeComponent();
			this.StartPosition = position;
			lBanner.Text = Version.GetBanner() + "\n\nVersion " + Version.ProductFullVersion;
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.lBanner = new System.Windows.Forms.Label();
			this.bOK = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// lBanner
			// 
			this.lBanner.Location = new System.Drawing.Point(12, 12);
			this.lBanner.Name = "lBanner";
			this.lBanner.Size = new System.Drawing.Size(336, 72);
			this.lBanner.TabIndex = 0;
			// 
			// bOK
			// 
			this.bOK.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.bOK.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.bOK.Location = new System.Drawing.Point(273, 92);
			this.bOK.Name = "bOK";
			this.bOK.TabIndex = 1;
			this.bOK.Text = "OK";
			// 
			// AboutDialog
			// 
			this.AcceptButton = this.bOK;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.bOK;
			this.ClientSize = new System.Drawing.Size(360, 124);
			this.Controls.Add(this.lBanner);
			this.Controls.Add(this.bOK);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "AboutDialog";
			this.ShowInTaskbar = false;
			this.Text = "About Eldator Script .NET";
			this.ResumeLayout(false);

		}
		#endregion
	}
}
