using System;
using System.Collections;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace FileCompareNetC.Tests
{
	/// <summary>The jobs of the main window, one test each, as a user reaches them.</summary>
	public class Form1Tests
	{
		const int SIZE = 1, CRC = 4, CHANGE = 5;

		[Fact]
		public void TypedFoldersAreListedWithSizeCrcAndTheirDifferences()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				Assert.Equal(new[] { "diff.txt", "hundred.bin", "nine.bin", "onlyL.txt", "same.txt", "ten.bin" }, Ui.Names(ui.Left).OrderBy(n => n, StringComparer.Ordinal));
				Assert.Equal("9", Ui.Cell(ui.Left, "nine.bin", SIZE));
				Assert.Equal("CBF43926", Ui.Cell(ui.Left, "nine.bin", CRC));
				Assert.Equal("Only here", Ui.Cell(ui.Left, "onlyL.txt", CHANGE));
				Assert.Equal("CRC", Ui.Cell(ui.Left, "diff.txt", CHANGE));
				Assert.Equal("", Ui.Cell(ui.Left, "same.txt", CHANGE));
				Assert.Equal("Only here", Ui.Cell(ui.Right, "onlyR.txt", CHANGE));

				ui.Type(1, ui.L);                                                   // L against L: nothing differs
				Assert.Equal("", Ui.Cell(ui.Left, "diff.txt", CHANGE));
				ui.Type(0, ui.R);                                                   // R against L
				Assert.Equal("Only here", Ui.Cell(ui.Right, "onlyL.txt", CHANGE));
				ui.Type(0, ui.L);
				Assert.Equal("", Ui.Cell(ui.Right, "diff.txt", CHANGE));
			}
		}

		[Fact]
		public void TheFolderDialogWalksToTheTypedFolderMakesAndDeletesAFolderAndOkListsIt()
		{
			using (var ui = new Ui())
			{
				ui.PathBox(0).Text = ui.L;          // typed, not yet left: nothing listed
				string sub = Path.Combine(ui.L, "Sub");
				bool made = false;
				ui.WhenShown(f => f is fSelectDir, d =>
				{
					var tree = Ui.Field<TreeView>(d, "tree");
					Assert.Equal("L", tree.SelectedNode.Text);
					Ui.Field<MenuItem>(d, "popMenuCreateSubdirectory").PerformClick();
					Ui.Call(d, "treeAfterLabelEdit", tree, new NodeLabelEditEventArgs(tree.SelectedNode, "Sub"));
					made = Directory.Exists(sub);
					Ui.Call(d, "treeKeyUp", tree, new KeyEventArgs(Keys.Delete));
					Assert.Equal("L", tree.SelectedNode.Text);
					Ui.Field<Button>(d, "btnOK").PerformClick();
				});
				Ui.Field<Button>(ui.Form, "btnBrowse0").PerformClick();
				ui.Check();
				Assert.True(made);
				Assert.False(Directory.Exists(sub));
				Assert.Equal(ui.L, ui.PathBox(0).Text);
				Assert.Contains("nine.bin", Ui.Names(ui.Left));
				Assert.True(ui.Form.Enabled);
			}
		}

		[Fact]
		public void CancelInTheFolderDialogKeepsThePathAndTheList()
		{
			using (var ui = new Ui())
			{
				ui.PathBox(0).Text = ui.L;
				ui.WhenShown(f => f is fSelectDir, d => Ui.Field<Button>(d, "btnCancel").PerformClick());
				Ui.Field<Button>(ui.Form, "btnBrowse0").PerformClick();
				ui.Check();
				Assert.Empty(ui.Left.Items);
			}
		}

		[Fact]
		public void TheViewMenuHidesEachKindOfFile()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				ui.Click("menuViewShowLeftOnly");
				Assert.Equal(new[] { "diff.txt", "same.txt" }, Ui.Names(ui.Left).OrderBy(n => n));
				Assert.Contains("onlyR.txt", Ui.Names(ui.Right));
				ui.Click("menuViewShowIdentical");
				Assert.Equal(new[] { "diff.txt" }, Ui.Names(ui.Left));
				ui.Click("menuViewShowDifferent");
				ui.Click("menuViewShowRightOnly");
				Assert.Empty(ui.Left.Items);
				Assert.Empty(ui.Right.Items);
			}
		}

		[Fact]
		public void ClickingTheSizeColumnSortsBySizeAsNumbersThenDescending()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				Func<string[]> sizes = () => ui.Left.Items.Cast<ListViewItem>().Select(i => i.SubItems[SIZE].Text).ToArray();
				Ui.Call(ui.Form, "lvFilesColClick", ui.Left, new ColumnClickEventArgs(SIZE));
				Assert.Equal(new[] { "5", "9", "10", "10", "21", "100" }, sizes());
				Ui.Call(ui.Form, "lvFilesColClick", ui.Left, new ColumnClickEventArgs(SIZE));
				Assert.Equal(new[] { "100", "21", "10", "10", "9", "5" }, sizes());
			}
		}

		[Fact]
		public void CompareBothShowsTheTwoFilesSideBySide()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				ui.Select(ui.Left, "diff.txt");
				ui.Click("popupMenuCompareBoth");
				var cmp = Application.OpenForms.OfType<fCompareFiles>().Single();
				var rows = Ui.Field<ArrayList>(cmp, "combined").Cast<BothLines>()
					.Select(b => b.left + "|" + b.right + "|" + b.leftLineChange + "|" + b.rightLineChange);
				Assert.Equal(new[] {
					"line A|line A|Identical|Identical",
					"line B||Added|Fill",
					"|line X|Fill|Added",
					"line C|line C|Identical|Identical" }, rows);
				Assert.Equal(Path.Combine(ui.R, "diff.txt"), Ui.Field<Label>(cmp, "lblFilePath1").Text);

				ui.Select(ui.Right, "onlyR.txt");                                   // no partner on the left
				Ui.Field<ContextMenu>(ui.Form, "contextMenu1").MenuItems.Clear();   // Mono's popup, empty, returns at once
				Ui.Call(ui.Form, "lvFilesMouseUp", ui.Right, new MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0));
				Assert.False(Ui.Field<MenuItem>(ui.Form, "popupMenuCompareBoth").Enabled);
			}
		}

		[Fact]
		public void CopyPasteKeepsABakOfTheReplacedFileAndCutPasteMovesTheFile()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				ui.Select(ui.Left, "diff.txt");
				ui.Click("popMenuCopy");
				ui.Select(ui.Right);
				ui.Click("popMenuPaste");
				Assert.Equal("line A\nline B\nline C\n", File.ReadAllText(Path.Combine(ui.R, "diff.txt")));
				Assert.Equal("line A\nline X\nline C\n", File.ReadAllText(Path.Combine(ui.R, "diff.txt.BAK")));
				Assert.Equal("", Ui.Cell(ui.Right, "diff.txt", CHANGE));
				Assert.Equal("Only here", Ui.Cell(ui.Right, "diff.txt.BAK", CHANGE));
				Assert.Equal("", Ui.Cell(ui.Left, "diff.txt", CHANGE));

				ui.Select(ui.Left, "onlyL.txt");
				ui.Click("popMenuCut");
				ui.Select(ui.Right);
				ui.Click("popMenuPaste");
				Assert.True(File.Exists(Path.Combine(ui.R, "onlyL.txt")));
				Assert.False(File.Exists(Path.Combine(ui.L, "onlyL.txt")));
				Assert.DoesNotContain("onlyL.txt", Ui.Names(ui.Left));
				Assert.Equal("Only here", Ui.Cell(ui.Right, "onlyL.txt", CHANGE));
			}
		}

		[Fact]
		public void DeleteRenameRefreshAndSelectAllActOnTheFolder()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				ui.Select(ui.Left, "diff.txt");
				ui.Key(ui.Left, Keys.Delete);
				Assert.False(File.Exists(Path.Combine(ui.L, "diff.txt")));
				Assert.DoesNotContain("diff.txt", Ui.Names(ui.Left));
				Assert.Equal("Only here", Ui.Cell(ui.Right, "diff.txt", CHANGE));

				int index = Array.IndexOf(Ui.Names(ui.Left), "onlyL.txt");
				Ui.Call(ui.Form, "lvFilesItemAfterLabelEdit", ui.Left, new LabelEditEventArgs(index, "onlyR.txt"));
				Assert.True(File.Exists(Path.Combine(ui.L, "onlyR.txt")));
				Assert.Equal("Size,CRC", Ui.Cell(ui.Left, "onlyR.txt", CHANGE)); // now matched by the right one
				Assert.Equal("Size,CRC", Ui.Cell(ui.Right, "onlyR.txt", CHANGE));

				Ui.Write(ui.L, "diff.txt", "new");
				ui.Select(ui.Left, "same.txt");
				ui.Key(ui.Left, Keys.F5);
				Assert.Contains("diff.txt", Ui.Names(ui.Left));
				Assert.StartsWith("Size", Ui.Cell(ui.Right, "diff.txt", CHANGE));
				ui.Select(ui.Left, "same.txt");
				ui.Key(ui.Left, Keys.A | Keys.Control);
				Assert.Equal(ui.Left.Items.Count, ui.Left.SelectedItems.Count);
			}
		}

		[Fact]
		public void OptionsAreSavedInTheRegistryReadBackAndUsedAtTheNextRefresh()
		{
			const string KEY = @"Software\ElmeVio\FileCompareNet";
			var key = Registry.CurrentUser.CreateSubKey(KEY);
			var saved = key.GetValueNames().ToDictionary(n => n, n => key.GetValue(n));
			try
			{
				using (var ui = new Ui())
				{
					Ui.Write(ui.L, "big.bin", new string('0', 3000)); Ui.Write(ui.R, "big.bin", new string('0', 3000));
					ui.OpenBoth();
					ui.WhenShown(f => f is fUserOptions, d =>
					{
						Ui.Field<TextBox>(d, "txtCRCSize").Text = "";
						ui.AnswerMessageBox("OK");
						Ui.Field<Button>(d, "btnOK").PerformClick();                           // no number: reported, the dialog stays
						Assert.True(d.Visible);
						Ui.Field<TextBox>(d, "txtCRCSize").Text = "2";
						Ui.Field<ComboBox>(d, "cbCRCSize").SelectedIndex = 1;                 // KB
						Ui.Field<CheckBox>(d, "chkReplace").Checked = true;
						Ui.Field<ComboBox>(d, "cbBackupOverwrittenFiles").SelectedIndex = 2;  // Backup dir
						Ui.Field<Button>(d, "btnOK").PerformClick();
					});
					ui.Click("menuFileOptions");
					ui.Check();
					ui.Select(ui.Left, "big.bin"); ui.Key(ui.Left, Keys.F5);
					ui.Select(ui.Right, "big.bin"); ui.Key(ui.Right, Keys.F5);
					Assert.Equal("", Ui.Cell(ui.Left, "big.bin", CRC));             // over 2 KB: no CRC
					Assert.Equal("", Ui.Cell(ui.Right, "big.bin", CRC));
					Assert.Equal("CBF43926", Ui.Cell(ui.Left, "nine.bin", CRC));
				}
				var read = new UserOptions();
				Assert.Equal(2048, read.MaxCRCFileSize);
				Assert.True(read.GetConfirmOption(UserOptions.ConfirmOption.eConfirmReplace));
				Assert.False(read.GetConfirmOption(UserOptions.ConfirmOption.eConfirmCopy));
				Assert.Equal(UserOptions.eBackupReplaced.eCopyToBackupDir, read.BackupReplacedOption);
			}
			finally
			{
				key = Registry.CurrentUser.CreateSubKey(KEY);   // Mono drops every open key of a path that the program closes
				foreach (string n in key.GetValueNames())
					key.DeleteValue(n);
				foreach (var v in saved)
					key.SetValue(v.Key, v.Value);
			}
		}

		[Fact]
		public void ExitClosesTheWindow()
		{
			using (var ui = new Ui())
			{
				ui.Click("menuFileExit");
				Assert.True(ui.Form.IsDisposed);
			}
		}
	}
}
