namespace SelfExtracting
{
	using System;
	using System.ComponentModel;
	using System.Windows.Forms;
	using Microsoft.VisualBasic.Compatibility.VB6;
    	using System.IO;
    	using System.Xml;
	/// <summary>
	/// Summary description for frmMain.
	/// </summary>
	public partial class frmMain : System.Windows.Forms.Form
	{
		
		private System.Windows.Forms.ListBox lstFileList;
		private System.Windows.Forms.Button cmdAdd;
		private System.Windows.Forms.Button cmdRemove;
		private DriveListBox driveListBox1;
		private DirListBox dirListBox1;
		private FileListBox fileListBox1;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TextBox txtCommand;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.ToolTip toolTip1;
		private System.Windows.Forms.Button cmdExtract;
		private System.Windows.Forms.SaveFileDialog saveFileDialog1;
		private System.Windows.Forms.OpenFileDialog openFileDialog1;
		private System.Windows.Forms.Label lblMessages;
		private Syncfusion.Windows.Forms.Tools.AutoComplete autoComplete1;
		private System.Windows.Forms.Button button2;
		private System.Windows.Forms.Label label2;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		public frmMain()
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

        [STAThread]
		static void Main() 
		{
			Application.Run(new frmMain());
		}
        private void frmMain_Load(object sender, System.EventArgs e)
        {
        }

		private void driveListBox1_SelectedIndexChanged(object sender, System.EventArgs e) {
			dirListBox1.Path = driveListBox1.Drive;
			fileListBox1.Path = driveListBox1.Drive;
		}



		private void cmdAdd_Click(object sender, System.EventArgs e) {
			AddToList();
		}


		private void fileListBox1_DoubleClick(object sender, System.EventArgs e) {
			AddToList();
		}

		private void cmdRemove_Click(object sender, System.EventArgs e) {
			if (lstFileList.SelectedIndex < 0) return;
			lstFileList.Items.Remove(lstFileList.SelectedItem);

		}

		private void dirListBox1_Change(object sender, System.EventArgs e) {
			fileListBox1.Path = dirListBox1.Path;
		}

		private void AddToList(){
			string sTmp;
			if (fileListBox1.SelectedIndex < 0) return;
			sTmp = fileListBox1.Path;
			if (!sTmp.EndsWith(Path.DirectorySeparatorChar.ToString())) sTmp += Path.DirectorySeparatorChar;
			lstFileList.Items.Add(sTmp + fileListBox1.SelectedItem.ToString());

		}
		private void button1_Click(object sender, System.EventArgs e) {
			string sDestFile;
			try{
				if (lstFileList.Items.Count == 0)  {
					MessageBox.Show("You must have at least one file in the list box before anything can be attached.");
					return;
				}	
				if (saveFileDialog1.ShowDialog() == DialogResult.Cancel) return;
				if (saveFileDialog1.FileName.Length == 0) return;
				sDestFile = saveFileDialog1.FileName;
				lblMessages.Text = "Creating XML File";
				XmlTextWriter oWriter = new XmlTextWriter(sDestFile,System.Text.Encoding.ASCII);
				oWriter.Formatting = Formatting.Indented;
				oWriter.Indentation = 3;
				oWriter.WriteStartDocument();
				oWriter.WriteStartElement("FileList");
				int iNoItems = lstFileList.Items.Count;
				string sFileName;
				int iPos;
				byte[] aOutput;
				FileStream oFile;
				for (int i = 1; i <= iNoItems ; i++)
				{
					sFileName = lstFileList.Items[i-1].ToString();
					iPos = sFileName.LastIndexOf(Path.DirectorySeparatorChar);
					sFileName = sFileName.Substring(iPos+1,sFileName.Length - (iPos+1));
					lblMessages.Text = "Processing " + sFileName + " - " + lstFileList.Items[i-1].ToString();

					oFile = File.Open(lstFileList.Items[i-1].ToString(),FileMode.Open,FileAccess.Read);
					aOutput = new byte[checked((uint)oFile.Length)];

					if (oFile.Length <= 32000){
						oFile.Read(aOutput,0,(int)oFile.Length);
					}
					else{
						for (long j = 0; j < oFile.Length ; j++){
							aOutput[j] = (byte)oFile.ReadByte();
							if (j % 10000 == 0) Application.DoEvents();
						}
					}

					oFile.Close();
					lblMessages.Text = "Adding " + sFileName + " to XML File";
					oWriter.WriteStartElement("File");
						oWriter.WriteStartElement("FileName");
						oWriter.WriteString(sFileName);
						oWriter.WriteEndElement();
						oWriter.WriteStartElement("FileSize");
						oWriter.WriteString(aOutput.Length.ToString());
						oWriter.WriteEndElement();
						oWriter.WriteStartElement("FileData");
							oWriter.WriteBinHex(aOutput,0,aOutput.Length);	
						oWriter.WriteEndElement();
					oWriter.WriteEndElement();
				}
				if (txtCommand.Text.Length > 0){
					oWriter.WriteStartElement("ExecuteCommand");
                    oWriter.WriteString(txtCommand.Text);
					oWriter.WriteEndElement();
				}

				oWriter.WriteEndElement();
				oWriter.WriteEndDocument();
				oWriter.Flush();
				oWriter.Close();
				lblMessages.Text = "";
				MessageBox.Show("Files added to: " + sDestFile);
			}
			catch (Exception ex){
				MessageBox.Show("An error has ocurred.\r\n\n" + ex.Message);
			}
		}

		private void cmdExtract_Click(object sender, System.EventArgs e) {
			string sFileName = "";
			long lSize = 0;
			byte[] aData;
			byte[] aBuffer = new byte[32000];
			int	  iRead = 32000;
			int i;
			long lTotalRead = 0;

			if (openFileDialog1.ShowDialog() == DialogResult.Cancel) return;
			if (openFileDialog1.FileName.Length == 0) return;

			string sExtractFolder;
			sExtractFolder = GetAppPath(false,openFileDialog1.FileName) + "extracted" + Path.DirectorySeparatorChar;
			System.IO.Directory.CreateDirectory(sExtractFolder);
			string sFile = openFileDialog1.FileName;
			lblMessages.Text = "Openning XML File";
			XmlTextReader tr = new XmlTextReader(sFile);
			tr.XmlResolver = null;
			while (tr.Read()){
				if (tr.NodeType == XmlNodeType.Element){
					switch (tr.Name){
						case "FileName" :
							sFileName = tr.ReadElementString();
							break;
						case "FileSize" :
							lSize = Convert.ToInt64(tr.ReadElementString());
							break;
						case "FileData" :
							if (!IsInsideFolder(sExtractFolder, sExtractFolder + sFileName)) break;
							lblMessages.Text  = "Retrieving data from XML file for: " + sFileName;
							aData = new Byte[checked((uint)lSize)];
							Application.DoEvents();

							iRead = 32000;
							lTotalRead = 0;
							while (iRead == 32000){
								iRead = tr.ReadBinHex(aBuffer, 0, 32000);
								for (i =  0; i < iRead ; i++){
									aData[lTotalRead++] = aBuffer[i];
								}
								Application.DoEvents();
							}
							lblMessages.Text = "Saving " + sFileName + " to disk";
							FileStream oFile = File.Open(sExtractFolder + sFileName, FileMode.CreateNew, FileAccess.Write, FileShare.None);
							for (i = 0; i  < aData.Length; i++){
								oFile.WriteByte( aData[i]);
								if (i % 10000 == 0) Application.DoEvents();
							}
							oFile.Flush();
							oFile.Close();
							break;
					}
				}
			}
			tr.Close();
			MessageBox.Show("Finished extracting files to: " + sExtractFolder);
		}

			private bool IsInsideFolder(string folder, string path){
				string sBase = Path.GetFullPath(folder);
				if (!sBase.EndsWith(Path.DirectorySeparatorChar.ToString())) sBase += Path.DirectorySeparatorChar;
				string sFull = Path.GetFullPath(path);
				return sFull.Length > sBase.Length && sFull.StartsWith(sBase, StringComparison.OrdinalIgnoreCase);
			}

			private string GetAppPath(bool RemoveTrailingSlash,string appPath){
				if (appPath.Length == 0)
					appPath = System.Reflection.Assembly.GetExecutingAssembly().Location;
				int iPos = appPath.LastIndexOf(Path.DirectorySeparatorChar);
        		if (RemoveTrailingSlash)
					return appPath.Remove(iPos,appPath.Length-iPos);
				else
					return appPath.Remove(iPos+1,appPath.Length-(iPos+1));
        	}



		private void dirListBox1_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			
		}

		private void button2_Click(object sender, System.EventArgs e) {
			Application.Exit();
		}

		private void lstFileList_SelectedIndexChanged(object sender, System.EventArgs e) {
		
		}

	}
}
