/*
 * The other half of NotificationTray: Run reads the command line into the host options and then
 * compiles the script files in order, each one able to use the types of those before it, and runs
 * the last; or it lists their types, packs them into a Portable Script (.psf) file, or unpacks or
 * shows a .psf. Whatever happens, it ends the message loop Launcher.Main waits in.
 * ShowScriptInfo shows the running script's information.
 */
using System;
using System.IO;
using System.Reflection;
using System.Collections;
using System.Diagnostics;
using System.Windows.Forms;
using System.Text.RegularExpressions;
using TorvaTo.Host;
using TorvaTo.Engine;

namespace TorvaTo.WinHost
{
	internal partial class NotificationTray
	{
		public void Run(string[] args)
		{
			try
			{
				HostOptions options = ReadOptions(args);
				EngineState.defaultOptions = options;

				// The usage text begins with the banner
				if (HostOptions.HasFlag(CommandOptions.Help) || !HostOptions.HasFlag(CommandOptions.File))
				{
					Version.WriteUsage();
					return;
				}
				// The banner and the progress messages are the host's console messages, written only
				// when the user's settings show them (ShowConsole)
				if (!HostOptions.HasFlag(CommandOptions.NoLogo) && ShowConsole)
					Version.WriteBanner();
				if (HostOptions.HasFlag(CommandOptions.DisplayOptions))
				{
					foreach (CommandOptions o in Enum.GetValues(typeof(CommandOptions)))
						if (HostOptions.HasFlag(o))
							Console.WriteLine("{0} {1}", o, options[o].Arguments == null ? "" : String.Join(",", options[o].Arguments));
				}

				ScriptEngine engine = new ScriptEngine(options);
				string[] files = options[CommandOptions.File].Arguments;
				ArrayList packed = new ArrayList();
				for (int i = 0; i < files.Length; i++)
				{
					if (Path.GetExtension(files[i]).ToLower() == XslTransformer.PsfExtension && (HostOptions.HasFlag(CommandOptions.Unpack) || HostOptions.HasFlag(CommandOptions.DisplayInfo)))
					{
						OpenPortable(files[i], options);
						continue;
					}

					FileScript script = new FileScript(files[i]);
					EngineState.ScriptName = script.Path;
					Trace("Compiling " + script.FullPath);
					engine.Compile(script);
					string output = engine.CompilerSettings.OutputAssembly;
					engine.AddOutputReference();

					if (HostOptions.HasFlag(CommandOptions.Pack))
						packed.Add(ScriptSource.Merge(script, ScriptSource.Details(Assembly.LoadFrom(output))));
					else if (HostOptions.HasFlag(CommandOptions.DisplayTypes))
						Console.WriteLine(ScriptEngine.DescribeAssemblyFile(output));
					else if (i == files.Length - 1)
					{
						Trace("Running " + script.Path);
						engine.Run();
					}
				}

				if (HostOptions.HasFlag(CommandOptions.Pack))
				{
					Trace("Packing " + options[CommandOptions.Pack][0]);
					ScriptSource.Pack(options[CommandOptions.Pack][0], (ScriptSource[])packed.ToArray(typeof(ScriptSource)));
				}
			}
			finally
			{
				ni.Visible = false;
				Application.Exit();
			}
		}

		/// <summary>
		/// Each switch becomes an option with its values; any other argument names a script file.
		/// A switch is / or - and a name (or ?), so a path that begins with / is a file.
		/// </summary>
		private static HostOptions ReadOptions(string[] args)
		{
			HostOptions options = new HostOptions();
			foreach (string arg in args)
			{
				if (Regex.IsMatch(arg, @"^[/-]+(\?|[A-Za-z]+)(:|$)"))
				{
					SwitchParser sp = new SwitchParser(arg);
					options.Add(new ArgumentList(GetOption(sp.Name), sp.Arguments));
				}
				else
					options.Add(new ArgumentList(CommandOptions.File, new string[] { arg }));
			}
			return options;
		}

		/// <summary>
		/// The option of each switch of the usage text, by its long and its short name.
		/// </summary>
		private static CommandOptions GetOption(string name)
		{
			switch (name)
			{
				case "o": case "output":			return CommandOptions.OutputDirectory;
				case "r": case "reference":			return CommandOptions.References;
				case "a": case "argument":			return CommandOptions.Arguments;
				case "et": case "entrytype":		return CommandOptions.EntryType;
				case "em": case "entrymethod":		return CommandOptions.EntryMethod;
				case "v": case "verbose":			return CommandOptions.Verbose;
				case "t": case "trace":				return CommandOptions.Trace;
				case "c": case "compile":			return CommandOptions.Compile;
				case "f": case "fast":				return CommandOptions.Fast;
				case "ty": case "types":			return CommandOptions.DisplayTypes;
				case "op": case "options":			return CommandOptions.DisplayOptions;
				case "p": case "pack":				return CommandOptions.Pack;
				case "u": case "unpack":			return CommandOptions.Unpack;
				case "i": case "info":				return CommandOptions.DisplayInfo;
				case "una": case "unattended":		return CommandOptions.Unattended;
				case "n": case "nologo":			return CommandOptions.NoLogo;
				case "?": case "help":				return CommandOptions.Help;
				default: throw new ScriptErrorException(ErrorCode.UnknownSwitch, "/" + name);
			}
		}

		/// <summary>
		/// Unpacks the scripts of a .psf into the Unpack folder, and shows its information page in
		/// the web browser.
		/// </summary>
		private static void OpenPortable(string psf, HostOptions options)
		{
			if (HostOptions.HasFlag(CommandOptions.Unpack))
			{
				string folder = options[CommandOptions.Unpack][0];
				Directory.CreateDirectory(folder);
				foreach (ScriptSource s in ScriptSource.Unpack(psf))
				{
					Trace("Unpacking " + s.Path);
					File.WriteAllText(Path.Combine(folder, Path.GetFileName(s.Path)), s.Source);
				}
			}
			if (HostOptions.HasFlag(CommandOptions.DisplayInfo))
			{
				string page = XslTransformer.TransformXmlFile(psf, Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(psf) + ".html"));
				// Mono opens no document through the desktop's opener, so off Windows the page goes
				// to xdg-open
				if (ScriptHost.IsWinNT)
					Process.Start(page);
				else
					Process.Start("xdg-open", "\"" + page + "\"");
			}
		}

		private static void Trace(string message)
		{
			if (HostOptions.HasFlag(CommandOptions.Trace) && ShowConsole)
				Console.WriteLine(message);
		}

		// Shows the name, start time, elapsed time and command line of the running script
		private void ShowScriptInfo(object sender, EventArgs e)
		{
			MessageBox.Show(String.Format("Script: {0}\nStarted: {1}\nElapsed: {2}\nCommand line: {3}",
				ScriptInfo.ScriptName, ScriptInfo.StartTime, ScriptInfo.ElapsedTime, ScriptInfo.CommandLine),
				"TorvaTo .NET - " + ScriptInfo.ScriptName, MessageBoxButtons.OK, MessageBoxIcon.Information);
		}
	}
}
