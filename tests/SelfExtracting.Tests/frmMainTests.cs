using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;
using Microsoft.VisualBasic.Compatibility.VB6;
using Xunit;

namespace SelfExtracting.Tests
{
	public class frmMainTests : IDisposable
	{
		private readonly string dir = Path.Combine(Path.GetTempPath(), "xmlzip-" + Guid.NewGuid().ToString("N"));
		private readonly byte[] big = new byte[70000];

		public frmMainTests()
		{
			// Mono's file dialogs fall back to the desktop folder and refuse every name while it is missing.
			Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory));
			Directory.CreateDirectory(dir);
			new Random(3).NextBytes(big);
			File.WriteAllText(Path.Combine(dir, "a.txt"), "first file");
			File.WriteAllBytes(Path.Combine(dir, "big.bin"), big);
		}

		public void Dispose()
		{
			Directory.Delete(dir, true);
		}

		[Fact]
		public void FilesArePickedThroughTheDriveFolderAndFileListsAndRemoved()
		{
			using (frmMain form = Open())
			{
				DriveListBox drive = Get<DriveListBox>(form, "driveListBox1");
				int iRoot = drive.Items.IndexOf(Path.GetPathRoot(dir));
				if (drive.SelectedIndex == iRoot) Raise(drive, "OnSelectedIndexChanged"); else drive.SelectedIndex = iRoot;
				Assert.Equal(Path.GetPathRoot(dir), Get<DirListBox>(form, "dirListBox1").Path);
				Assert.Equal(Path.GetPathRoot(dir), Get<FileListBox>(form, "fileListBox1").Path);

				Get<DirListBox>(form, "dirListBox1").Path = dir;
				FileListBox files = Get<FileListBox>(form, "fileListBox1");
				files.SelectedItem = "a.txt";
				Get<Button>(form, "cmdAdd").PerformClick();
				files.SelectedItem = "big.bin";
				Raise(files, "OnDoubleClick");
				ListBox list = Get<ListBox>(form, "lstFileList");
				Assert.Equal(new[] { Path.Combine(dir, "a.txt"), Path.Combine(dir, "big.bin") }, list.Items.Cast<string>());

				list.SelectedIndex = 0;
				Get<Button>(form, "cmdRemove").PerformClick();
				Assert.Equal(new[] { Path.Combine(dir, "big.bin") }, list.Items.Cast<string>());
			}
		}

		[Fact]
		public void TheListedFilesArePackedIntoOneXmlFile()
		{
			string archive = Path.Combine(dir, "pack.xml");
			using (frmMain form = Open())
			{
				Pick(form, "a.txt", "big.bin");
				Answer(form, archive, () => Get<Button>(form, "button1").PerformClick());
			}
			XmlDocument doc = new XmlDocument();
			doc.Load(archive);
			Assert.Equal(new[] { "a.txt", "big.bin" }, doc.SelectNodes("/FileList/File/FileName").Cast<XmlNode>().Select(n => n.InnerText));
			Assert.Equal(big.Length.ToString(), doc.SelectSingleNode("/FileList/File[FileName='big.bin']/FileSize").InnerText);
			Assert.Equal(BitConverter.ToString(big).Replace("-", ""), doc.SelectSingleNode("/FileList/File[FileName='big.bin']/FileData").InnerText, true);
		}

		[Fact]
		public void AnArchiveWithACommandIsExtractedIntoTheExtractedFolderBesideIt()
		{
			string archive = Path.Combine(dir, "out", "pack.xml");
			Directory.CreateDirectory(Path.GetDirectoryName(archive));
			using (frmMain form = Open())
			{
				Pick(form, "a.txt", "big.bin");
				Get<TextBox>(form, "txtCommand").Text = "setup.exe /quiet";
				Answer(form, archive, () => Get<Button>(form, "button1").PerformClick());
				Answer(form, archive, () => Get<Button>(form, "cmdExtract").PerformClick());
			}
			XmlDocument doc = new XmlDocument();
			doc.Load(archive);
			Assert.Equal("setup.exe /quiet", doc.DocumentElement.LastChild.InnerText);
			Assert.Equal("first file", File.ReadAllText(Path.Combine(dir, "out", "extracted", "a.txt")));
			Assert.Equal(big, File.ReadAllBytes(Path.Combine(dir, "out", "extracted", "big.bin")));
		}

		[Fact]
		public void ANameThatWouldLeaveTheExtractedFolderIsSkipped()
		{
			string archive = Path.Combine(dir, "out", "pack.xml");
			Directory.CreateDirectory(Path.GetDirectoryName(archive));
			using (frmMain form = Open())
			{
				Pick(form, "a.txt", "big.bin");
				Answer(form, archive, () => Get<Button>(form, "button1").PerformClick());
				File.WriteAllText(archive, File.ReadAllText(archive).Replace("<FileName>a.txt<", "<FileName>../escaped.txt<"));
				Answer(form, archive, () => Get<Button>(form, "cmdExtract").PerformClick());
			}
			Assert.False(File.Exists(Path.Combine(dir, "out", "escaped.txt")));
			Assert.Equal(big, File.ReadAllBytes(Path.Combine(dir, "out", "extracted", "big.bin")));
		}

		[Fact]
		public void ExitClosesTheWindow()
		{
			frmMain form = Open();
			Get<Button>(form, "button2").PerformClick();
			Application.DoEvents();
			Assert.True(form.IsDisposed);
		}

		private static frmMain Open()
		{
			frmMain form = new frmMain();
			form.Show();
			Application.DoEvents();
			return form;
		}

		/// <summary>Opens the test folder in the folder list and adds the named files with the Add button.</summary>
		private void Pick(frmMain form, params string[] names)
		{
			Get<DirListBox>(form, "dirListBox1").Path = dir;
			foreach (string name in names)
			{
				Get<FileListBox>(form, "fileListBox1").SelectedItem = name;
				Get<Button>(form, "cmdAdd").PerformClick();
			}
		}

		/// <summary>Runs the action while a timer answers its dialogs as a user would: it types the
		/// file name into a file dialog and presses Save/Open, and presses OK on a message box.</summary>
		private static void Answer(frmMain form, string fileName, Action action)
		{
			int ticks = 0;
			using (Timer timer = new Timer { Interval = 100 })
			{
				timer.Tick += delegate
				{
					foreach (Form dialog in Application.OpenForms.Cast<Form>().Where(f => f != form).ToArray())
					{
						// A dialog that an answer did not close is closed after 5 seconds, so the test fails instead of hanging.
						if (++ticks > 50) { dialog.Close(); continue; }
						ComboBox name = All(dialog).OfType<ComboBox>().FirstOrDefault(c => c.GetType() == typeof(ComboBox) && c.DropDownStyle == ComboBoxStyle.DropDown);
						if (name != null) name.Text = fileName;
						Button ok = All(dialog).OfType<Button>().FirstOrDefault(b => b.Text == "Save" || b.Text == "Open" || b.Text == "OK");
						if (ok != null) ok.PerformClick(); else dialog.Close();
					}
				};
				timer.Start();
				action();
			}
		}

		private static IEnumerable<Control> All(Control parent)
		{
			foreach (Control child in parent.Controls)
			{
				yield return child;
				foreach (Control grandChild in All(child)) yield return grandChild;
			}
		}

		private static T Get<T>(frmMain form, string field)
		{
			return (T)typeof(frmMain).GetField(field, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
		}

		private static void Raise(Control control, string onEvent)
		{
			control.GetType().GetMethod(onEvent, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(EventArgs) }, null).Invoke(control, new object[] { EventArgs.Empty });
		}
	}
}
