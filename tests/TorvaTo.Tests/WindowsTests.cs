// The settings dialog, the tray menu, portable scripts and the script API.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace TorvaTo.Tests
{
	[Collection("Host")]
	public class WindowsTests
	{
		[Fact]
		public void SettingsDialog_SavesAndRestoresDefaults_AndTheNextRunObeysIt() => Host.OnUi(() =>
		{
			try
			{
				var saved = Host.Answer(Host.OnForm("SettingsDialog", f =>
				{
					Host.Get<CheckBox>(f, "cbStopSeconds").Checked = true;
					Host.Get<NumericUpDown>(f, "tbStopSecondsValue").Value = 10;
					Host.Get<CheckBox>(f, "cbShowNotification").Checked = false;
					Host.Get<CheckBox>(f, "cbShowConsoleMessages").Checked = false;
					Host.Get<CheckBox>(f, "cbCreateLogEntry").Checked = true;
					Host.Get<Button>(f, "bOK").PerformClick();
				}));
				Assert.Equal(0, Host.Launch().Code);
				Assert.True(saved());

				string[] shown = null, defaults = null;
				Func<Form, string[]> read = f => new[] { "cbStopSeconds", "cbShowNotification", "cbShowConsoleMessages", "cbCreateLogEntry" }
					.Select(n => Host.Get<CheckBox>(f, n).Checked.ToString()).Concat(new[] { Host.Get<NumericUpDown>(f, "tbStopSecondsValue").Text }).ToArray();
				var restored = Host.Answer(Host.OnForm("SettingsDialog", f =>
				{
					shown = read(f);
					Host.Get<Button>(f, "bDefaults").PerformClick();
					defaults = read(f);
					Host.Get<Button>(f, "bCancel").PerformClick();
				}));
				Assert.Equal(0, Host.Launch().Code);
				Assert.True(restored());
				Assert.Equal(new[] { "True", "False", "False", "True", "10" }, shown);
				Assert.Equal(new[] { "False", "True", "True", "False" }, defaults.Take(4));

				// Cancel kept the saved settings, which the host reads: no tray icon, no console messages,
				// stop after 10 s.
				using (RegistryKey key = Registry.CurrentUser.OpenSubKey(Host.Settings))
				{
					Assert.Equal("10", key.GetValue("StopAfterSecondsValue"));
					key.Flush();
				}
				var r = Host.Child(40000, "/t", Host.Script("endless.csx", @"public class Script : TorvaTo.ScriptBase
{
	public static void Main()
	{
		object tray = System.Type.GetType(""TorvaTo.WinHost.NotificationTray, Axwscript"").GetField(""ni"", (System.Reflection.BindingFlags)40).GetValue(null);
		print(""tray "" + ((System.Windows.Forms.NotifyIcon)tray).Visible);
		System.Console.Out.Flush();
		System.Threading.Thread.Sleep(60000);
		print(""finished"");
	}
}
"));
				Assert.Equal(0, r.Code);
				Assert.Contains("tray False", r.Output);
				Assert.DoesNotContain("finished", r.Output);
				// No console messages: neither the banner nor, asked for with /t, the progress.
				Assert.DoesNotContain("Eldator (TM) Script", r.Output);
				Assert.DoesNotContain("Compiling", r.Output);
			}
			finally
			{
				Host.ResetSettings();
			}
		});

		[Fact]
		public void TrayMenu_ShowsAboutAndScriptInformation_AndAsksBeforeTerminating() => Host.OnUi(() =>
		{
			string flag = Path.Combine(Host.Dir, "tray.flag");
			string script = Host.Script("tray.csx", @"public class Script : TorvaTo.ScriptBase
{
	public static void Main()
	{
		for (int i = 0; i < 300 && !System.IO.File.Exists(@""" + flag + @"""); i++)
			System.Threading.Thread.Sleep(100);
		print(""tray script done"");
	}
}
");
			NotifyIcon tray = null;
			Func<int, MenuItem> item = i => tray.ContextMenu.MenuItems[i];
			string about = null, info = null, question = null;
			var answered = Host.Answer(
				Host.When(() => (tray = (NotifyIcon)Host.Exe.GetType("TorvaTo.WinHost.NotificationTray").GetField("ni", BindingFlags.NonPublic | BindingFlags.Static).GetValue(null)) != null && tray.Visible,
					() => item(0).PerformClick()),
				Host.OnForm("AboutDialog", f => { about = Host.Text(f); f.Close(); }),
				Host.When(() => true, () => item(3).PerformClick()),
				Host.OnForm("MessageBoxForm", f => { info = Host.Text(f); f.Close(); }),
				Host.When(() => true, () => item(2).PerformClick()),
				Host.OnForm("MessageBoxForm", f => { question = Host.Text(f); f.DialogResult = DialogResult.No; }),
				Host.When(() => true, () => File.WriteAllText(flag, "")));

			var r = Host.Launch("/n", script);

			Assert.True(answered());
			Assert.Equal("About TorvaTo...", item(0).Text);
			Assert.Contains("Eldator (TM) Script .NET version 1.3", about);
			Assert.Contains("Script: tray.csx", info);
			Assert.Contains("Elapsed: ", info);
			Assert.Contains("Are you sure you want to terminate this script?", question);
			Assert.Equal(0, r.Code);
			Assert.Contains("tray script done", r.Output);
			Assert.False(tray.Visible);
		});

		[Fact]
		public void PortableScript_IsPackedUnpackedAndShown() => Host.OnUi(() =>
		{
			string text = "using TorvaTo;\r\n[ScriptDetails(\"Greeter\", \"Says hello\", Version = \"2.0\")]\r\npublic class Script : ScriptBase\r\n{\r\n\tpublic static void Main() { print(\"hi\"); }\r\n}\r\n";
			string script = Host.Script("greeter.csx", text);
			string psf = Path.Combine(Host.Dir, "greeter.psf"), folder = Path.Combine(Host.Dir, "unpacked");
			string opener = Directory.CreateDirectory(Path.Combine(Host.Dir, "opener")).FullName;
			File.WriteAllText(Path.Combine(opener, "xdg-open"), "#!/bin/sh\necho \"$1\" > \"" + Path.Combine(opener, "opened") + "\"\n");
			System.Diagnostics.Process.Start("chmod", "+x \"" + Path.Combine(opener, "xdg-open") + "\"").WaitForExit();
			string path = Environment.GetEnvironmentVariable("PATH");

			var pack = Host.Launch("/n", "/p:" + psf, script);
			var unpack = Host.Launch("/n", "/u:" + folder, psf);
			Environment.SetEnvironmentVariable("PATH", opener + ":" + path);
			try
			{
				Assert.Equal(0, Host.Launch("/n", "/i", psf).Code);
			}
			finally
			{
				Environment.SetEnvironmentVariable("PATH", path);
			}

			Assert.Equal(0, pack.Code);
			Assert.Contains("<Title>Greeter</Title>", File.ReadAllText(psf));
			Assert.Equal(0, unpack.Code);
			Assert.Equal(text, File.ReadAllText(Path.Combine(folder, "greeter.csx")));
			for (int i = 0; i < 300 && !(File.Exists(Path.Combine(opener, "opened")) && new FileInfo(Path.Combine(opener, "opened")).Length > 0); i++)
				System.Threading.Thread.Sleep(100);
			string page = File.ReadAllText(Path.Combine(opener, "opened")).Trim();
			Assert.Contains("Greeter", File.ReadAllText(page));
			Assert.Contains("Says hello", File.ReadAllText(page));
		});

		[Fact]
		public void ScriptApi_GivesTheArgumentsAndAsksThroughInputBox() => Host.OnUi(() =>
		{
			string script = Host.Script("api.csx", @"using System;
using TorvaTo;
public class Script : ScriptBase
{
	public static void Main(string[] args)
	{
		print(""arguments "" + String.Join(""|"", ScriptHost.Arguments));
		print(""typed "" + InputBox.Show(""Your name?"", ""Script"", ""nobody""));
	}
}
");
			var answered = Host.Answer(Host.OnForm("InputBox", f => f.BeginInvoke((Action)(() =>
			{
				Host.Get<TextBox>(f, "textBox").Text = "Ada";
				Host.Get<Button>(f, "btnOK").PerformClick();
			}))));

			var r = Host.Launch("/n", script, "/a:a,b");

			Assert.True(answered());
			Assert.Equal(0, r.Code);
			Assert.Contains("arguments a|b", r.Output);
			Assert.Contains("typed Ada", r.Output);
		});
	}
}
