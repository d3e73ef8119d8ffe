using System.IO;
using System.Linq;
using Xunit;

namespace FileCompareNetC.Tests
{
	/// <summary>The rules the jobs rest on, where they have gone or could go wrong.</summary>
	public class RuleTests
	{
		[Fact]
		public void EachBackupPolicyKeepsTheReplacedFileItsOwnWay()
		{
			using (var ui = new Ui())
			{
				string[] src = { Path.Combine(ui.L, "diff.txt") };
				string target = Path.Combine(ui.R, "diff.txt");
				var o = ui.Options;

				Ui.Write(ui.R, "diff.txt.BAK", "older backup");
				Assert.True(FileUtil.CopyFiles(src, ui.R, o));                  // eAddBakExtension
				Assert.Equal("line A\nline X\nline C\n", File.ReadAllText(target + ".BAK"));

				Ui.Write(ui.R, "diff.txt", "replaced into Backup");
				o.BackupReplacedOption = UserOptions.eBackupReplaced.eCopyToBackupDir;
				Assert.True(FileUtil.CopyFiles(src, ui.R + Path.DirectorySeparatorChar, o));
				Assert.Equal("replaced into Backup", File.ReadAllText(Path.Combine(ui.R, "Backup", "diff.txt")));

				Ui.Write(ui.R, "diff.txt", "lost");
				o.BackupReplacedOption = UserOptions.eBackupReplaced.eNever;
				Assert.True(FileUtil.CopyFiles(src, ui.R, o));
				Assert.Equal("line A\nline B\nline C\n", File.ReadAllText(target));
				Assert.Equal(new[] { "diff.txt" }, Directory.GetFiles(Path.Combine(ui.R, "Backup")).Select(Path.GetFileName));
				Assert.Equal("line A\nline X\nline C\n", File.ReadAllText(target + ".BAK"));
			}
		}

		[Fact]
		public void RefusingThePasteOfACutKeepsTheSourceFiles()
		{
			using (var ui = new Ui())
			{
				ui.OpenBoth();
				ui.Options.SetConfirmOption(UserOptions.ConfirmOption.eConfirmCopy, true);
				ui.Select(ui.Left, "onlyL.txt");
				ui.Click("popMenuCut");
				ui.Select(ui.Right);
				ui.AnswerMessageBox("Cancel");
				ui.Click("popMenuPaste");
				ui.Check();
				Assert.True(File.Exists(Path.Combine(ui.L, "onlyL.txt")));
				Assert.False(File.Exists(Path.Combine(ui.R, "onlyL.txt")));
			}
		}

		[Fact]
		public void TextCompareIgnoresSpacingAndAppendsTrailingRightLines()
		{
			using (var ui = new Ui())
			{
				Ui.Write(ui.L, "a.txt", "x\t y\nz\n");
				Ui.Write(ui.R, "a.txt", "x  y\nz\nextra\n");
				var rows = new TextCompare(Path.Combine(ui.L, "a.txt"), Path.Combine(ui.R, "a.txt")).Combined.Cast<BothLines>()
					.Select(b => b.leftLineNo + ":" + b.rightLineNo + ":" + b.rightLineChange);
				Assert.Equal(new[] { "1:1:Identical", "2:2:Identical", "-1:3:Added" }, rows);
			}
		}
	}
}
