using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace FileCompareNetC.Tests
{
	/// <summary>
	/// The main window on two fresh folders, driven through its own handlers as the events would
	/// call them. Confirmations are off unless a test turns one on; backups add ".BAK".
	/// </summary>
	sealed class Ui : IDisposable
	{
		public readonly string Root = Path.Combine(Path.GetTempPath(), "fdc-" + Guid.NewGuid().ToString("N"));
		public readonly string L, R;
		public readonly Form1 Form = new Form1();
		public readonly UserOptions Options;
		Exception dialogError;
		readonly System.Collections.Generic.List<Timer> timers = new System.Collections.Generic.List<Timer>();

		public Ui()
		{
			L = Directory.CreateDirectory(Path.Combine(Root, "L")).FullName;
			R = Directory.CreateDirectory(Path.Combine(Root, "R")).FullName;
			Write(L, "same.txt", "same\n"); Write(R, "same.txt", "same\n");
			Write(L, "diff.txt", "line A\nline B\nline C\n"); Write(R, "diff.txt", "line A\nline X\nline C\n");
			Write(L, "onlyL.txt", "only left\n"); Write(R, "onlyR.txt", "only right\n");
			Write(L, "nine.bin", "123456789"); Write(L, "ten.bin", "1234567890"); Write(L, "hundred.bin", new string('0', 100));
			Options = Field<UserOptions>(Form, "userOptions");
			foreach (UserOptions.ConfirmOption c in Enum.GetValues(typeof(UserOptions.ConfirmOption)))
				Options.SetConfirmOption(c, false);
			Options.BackupReplacedOption = UserOptions.eBackupReplaced.eAddBakExtension;
			Options.SetMaxCRCFileSize(1, 2);                                    // 1 MB, whatever the registry holds
			Field<FileListManager>(Form, "fileListManager").Options = Options;
			Form.Show();
			Application.DoEvents();
			// A modal dialog still open after 10 seconds is closed, so the test fails instead of hanging.
			var opened = new System.Collections.Generic.Dictionary<Form, DateTime>();
			Every(200, () =>
			{
				foreach (Form f in Application.OpenForms.Cast<Form>().Where(x => x.Modal && x.Visible).ToArray())
					if (!opened.ContainsKey(f))
						opened[f] = DateTime.Now;
					else if (DateTime.Now > opened[f].AddSeconds(10))
					{
						dialogError = dialogError ?? new Exception("left open: " + f.Text);
						f.Close();
					}
			});
		}

		void Every(int ms, Action tick)
		{
			var timer = new Timer { Interval = ms };
			timer.Tick += (s, e) => tick();
			timers.Add(timer);
			timer.Start();
		}

		public static void Write(string dir, string name, string text) { File.WriteAllText(Path.Combine(dir, name), text); }

		public ListView Left { get { return Field<ListView>(Form, "lvFiles0"); } }
		public ListView Right { get { return Field<ListView>(Form, "lvFiles1"); } }
		public TextBox PathBox(int side) { return Field<TextBox>(Form, "txtPath" + side); }

		/// <summary>Types a folder into a path box and leaves it (Validating).</summary>
		public void Type(int side, string path)
		{
			PathBox(side).Text = path;
			Call(Form, "txtPathValidating", PathBox(side), new System.ComponentModel.CancelEventArgs());
		}

		public void OpenBoth() { Type(0, L); Type(1, R); }

		public static string[] Names(ListView lv) { return lv.Items.Cast<ListViewItem>().Select(i => i.Text).ToArray(); }
		public static string Cell(ListView lv, string name, int col)
		{
			return lv.Items.Cast<ListViewItem>().Single(i => i.Text == name).SubItems[col].Text;
		}

		/// <summary>Selects (and focuses) one file in a list and makes that list the active one.</summary>
		public void Select(ListView lv, params string[] names)
		{
			foreach (ListViewItem i in lv.Items)
			{
				i.Focused = names.Contains(i.Text) && i.Text == names[0];
				i.Selected = names.Contains(i.Text);
			}
			Call(Form, "lvFilesEnter", lv, EventArgs.Empty);
		}

		public void Click(string menuItemField) { Field<MenuItem>(Form, menuItemField).PerformClick(); }
		public void Key(ListView lv, Keys key) { Call(Form, "lvFilesKeyUp", lv, new KeyEventArgs(key)); }

		/// <summary>
		/// Runs act on the next shown form that fits, from inside the modal loop that shows it;
		/// call Check() after the dialog has closed.
		/// </summary>
		public void WhenShown(Func<Form, bool> which, Action<Form> act)
		{
			bool done = false;
			Every(50, () =>
			{
				Form f = done ? null : Application.OpenForms.Cast<Form>().FirstOrDefault(x => x.Visible && which(x));
				if (f == null) return;
				done = true;
				try { act(f); }
				catch (Exception ex) { dialogError = ex; f.Close(); }
			});
		}
		public void Check() { if (dialogError != null) throw new Exception("in the dialog", dialogError); }

		/// <summary>Presses the button with this caption on the open message box.</summary>
		public void AnswerMessageBox(string caption)
		{
			WhenShown(f => f.GetType().Name.Contains("MessageBox"), f =>
				Descendants(f).OfType<Button>().First(b => b.Text == caption).PerformClick());
		}

		static System.Collections.Generic.IEnumerable<Control> Descendants(Control c)
		{
			foreach (Control x in c.Controls)
			{
				yield return x;
				foreach (Control y in Descendants(x)) yield return y;
			}
		}

		public static T Field<T>(object o, string name)
		{
			return (T)o.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(o);
		}
		public static object Call(object o, string name, params object[] args)
		{
			try { return o.GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(o, args); }
			catch (TargetInvocationException ex) { throw ex.InnerException; }
		}

		public void Dispose()
		{
			timers.ForEach(t => t.Dispose());
			foreach (Form f in Application.OpenForms.Cast<Form>().ToArray())
				f.Dispose();
			Form.Dispose();
			Directory.Delete(Root, true);
			Check();
		}
	}
}
