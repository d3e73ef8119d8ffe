// Test helpers: run the host's Launcher.Main on one UI thread with the console captured, answer
// the dialogs it opens from timers on that thread, and start Axwscript.exe as a child process.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace TorvaTo.Tests
{
	[CollectionDefinition("Host")]
	public class HostCollection : ICollectionFixture<HostSettings> { }

	/// <summary>The tests run with the host's default settings; the user's come back at the end.</summary>
	public sealed class HostSettings : IDisposable
	{
		private readonly Dictionary<string, object> saved;

		public HostSettings()
		{
			using (RegistryKey key = Registry.CurrentUser.CreateSubKey(Host.Settings))
				saved = key.GetValueNames().ToDictionary(n => n, n => key.GetValue(n));
			Host.ResetSettings();
		}

		public void Dispose()
		{
			Host.ResetSettings();
			if (saved.Count > 0)
				using (RegistryKey key = Registry.CurrentUser.CreateSubKey(Host.Settings))
					foreach (var v in saved)
						key.SetValue(v.Key, v.Value);
			Directory.Delete(Host.Dir, true);
		}
	}

	internal static class Host
	{
		public static readonly Assembly Exe = typeof(TorvaTo.ScriptHost).Assembly;
		public static readonly string Dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "torvato-tests", Guid.NewGuid().ToString("N"))).FullName;
		private static readonly BlockingCollection<Action> work = new BlockingCollection<Action>();
		private static int generation;
		public const string Settings = @"Software\Eldator\AxWscript";

		static Host()
		{
			// VB scripts compile through the vbnc wrapper in stubs/
			string root = AppDomain.CurrentDomain.BaseDirectory;
			while (!File.Exists(Path.Combine(root, "stubs", "vbnc", "vbnc")))
				root = Path.GetDirectoryName(root.TrimEnd('/'));
			Environment.SetEnvironmentVariable("PATH", Path.Combine(root, "stubs", "vbnc") + ":" + Environment.GetEnvironmentVariable("PATH"));


			// As in the program, whose windows all belong to its main thread, the tests make every
			// window on one thread of their own.
			Thread ui = new Thread(() => { foreach (Action a in work.GetConsumingEnumerable()) a(); });
			ui.IsBackground = true;
			ui.SetApartmentState(ApartmentState.STA);
			ui.Start();
		}

		public static void ResetSettings()
		{
			Registry.CurrentUser.DeleteSubKeyTree(Settings, false);
			Registry.CurrentUser.Flush();
		}

		public static void OnUi(Action body)
		{
			Exception error = null;
			ManualResetEventSlim done = new ManualResetEventSlim();
			work.Add(() => { try { body(); } catch (Exception e) { error = e; } finally { done.Set(); } });
			Assert.True(done.Wait(TimeSpan.FromMinutes(2)), "the UI thread hangs");
			if (error != null)
				ExceptionDispatchInfo.Capture(error).Throw();
		}

		public static string Script(string name, string text)
		{
			string path = Path.Combine(Dir, name);
			File.WriteAllText(path, text);
			return path;
		}

		/// <summary>
		/// Launcher.Main(args) with the console captured. A dialog that no step answers would wait
		/// for ever, so after 20 s it is closed and the test fails with its text.
		/// </summary>
		public static (int Code, string Output) Launch(params string[] args)
		{
			TextWriter old = Console.Out;
			StringWriter sw = new StringWriter();
			string unanswered = null;
			System.Windows.Forms.Timer watchdog = new System.Windows.Forms.Timer();
			watchdog.Interval = 20000;
			watchdog.Tick += (s, e) =>
			{
				foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToArray())
				{
					unanswered += Text(f);
					f.Close();
				}
			};
			watchdog.Start();
			Console.SetOut(sw);
			try
			{
				MethodInfo main = Exe.GetType("TorvaTo.WinHost.Launcher").GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static);
				int code = (int)main.Invoke(null, new object[] { args });
				Assert.True(unanswered == null, unanswered);
				return (code, sw.ToString());
			}
			finally
			{
				watchdog.Stop();
				Console.SetOut(old);
			}
		}

		/// <summary>Axwscript.exe args as a child process, ended after the timeout.</summary>
		public static (int Code, string Output) Child(int timeoutMs, params string[] args)
		{
			ProcessStartInfo psi = new ProcessStartInfo("mono", "\"" + Exe.Location + "\" " + string.Join(" ", args.Select(a => "\"" + a + "\"")));
			psi.UseShellExecute = false;
			psi.RedirectStandardOutput = true;
			using (Process p = Process.Start(psi))
			{
				var output = p.StandardOutput.ReadToEndAsync();
				if (!p.WaitForExit(timeoutMs))
				{
					p.Kill();
					p.WaitForExit();
					return (-1, output.Result);
				}
				return (p.ExitCode, output.Result);
			}
		}

		public sealed class Step
		{
			public Func<object> Find;
			public Action<object> Act;
		}

		/// <summary>A step that acts on an open form of this type name.</summary>
		public static Step OnForm(string typeName, Action<Form> act)
		{
			return new Step { Find = () => Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == typeName && f.Visible), Act = f => act((Form)f) };
		}

		public static Step When(Func<bool> ready, Action act)
		{
			return new Step { Find = () => ready() ? "" : null, Act = o => act() };
		}

		/// <summary>
		/// Runs the steps in turn from timers on the UI thread, each once what it acts on is there.
		/// A step that opens a modal dialog blocks in its timer, so the next step has a timer of its
		/// own. The result tells whether all steps ran.
		/// </summary>
		public static Func<bool> Answer(params Step[] steps)
		{
			int g = ++generation, done = 0;
			DateTime deadline = DateTime.Now.AddSeconds(30);
			Action<int> next = null;
			next = i =>
			{
				if (i == steps.Length)
					return;
				System.Windows.Forms.Timer t = new System.Windows.Forms.Timer();
				t.Interval = 100;
				t.Tick += (s, e) =>
				{
					bool mine = g == generation;
					object target = mine ? steps[i].Find() : null;
					if (target == null && mine && DateTime.Now < deadline)
						return;
					t.Stop();
					if (target == null)
					{
						// Out of time: close what is open so the test ends instead of hanging.
						if (mine)
							foreach (Form f in Application.OpenForms.Cast<Form>().ToArray())
								f.Close();
						return;
					}
					done++;
					next(i + 1);
					steps[i].Act(target);
				};
				t.Start();
			};
			next(0);
			return () => done == steps.Length;
		}

		/// <summary>The text a form shows: its caption and every text it keeps.</summary>
		public static string Text(Form f)
		{
			return f.Text + "\n" + string.Join("\n", f.GetType().GetFields(BindingFlags.NonPublic | BindingFlags.Instance)
				.Where(x => x.FieldType == typeof(string)).Select(x => (string)x.GetValue(f)))
				+ "\n" + string.Join("\n", f.Controls.Cast<Control>().Select(c => c.Text));
		}

		public static T Get<T>(Form f, string name) where T : Control
		{
			return (T)f.Controls.Find(name, true)[0];
		}
	}
}
