/*
 * Hosts a running script in the notification area. The constructor reads the user's settings from
 * the registry into static fields, installs the tray icon unless the command line contains /una,
 * and starts a countdown when a time limit is set. The menu and timer handlers all end in KillApp,
 * which hides the icon and ends the process.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.Win32;
using System.Diagnostics;
using System.Resources;
using TorvaTo.Engine;
using TorvaTo;

namespace TorvaTo.WinHost
{
	internal partial class NotificationTray
	{
		private EngineState baseEngine;

		/// <summary>
		/// These are static so the read-only settings properties can report them without an
		/// instance; each new NotificationTray overwrites them.
		/// </summary>
		private static bool systray;
		private static bool stopWatch;
		private static int seconds;
		private static bool console;
		private static bool eventlog;

		private string cWin;
		private string iWin;

		// This icon represents our application running in the system tray
		private static NotifyIcon ni;

		// This timer controls the execution time of the scripting engine
		private System.Windows.Forms.Timer t;

		public NotificationTray()
		{
			ni = new NotifyIcon();
			t = new System.Windows.Forms.Timer();

			// Must run first, because the systray, stopWatch and seconds checks below depend on
			// the values it loads.
			CheckRegistry();

			// Add our NotifyIcon object to the system tray while we execute
			if (systray && Environment.CommandLine.IndexOf("/una") == -1)
			{
				InstallSysTray();
			}
				
			if (stopWatch)
			{					
				// Add our timer to count how long the script has run
				this.t.Tick += new System.EventHandler(this.EndExecute);
				// Converts seconds to milliseconds: the default of 1 gives 1000 ms, and the Tick
				// then ends the script without asking.
				t.Interval = seconds * 1000;
				t.Start();
			}
		}

		public static bool ShowNotification
		{
			get
			{
				return systray;
			}
		}

		public static void SetTrayVisible(bool value)
		{
			if (value)
			{
				ni.Visible = true;
			}
			else
			{
				ni.Visible = false;
			}
		}

		public static bool StopAfterSeconds
		{
			get
			{
				return stopWatch;
			}
		}

		public static int StopAfterSecondsValue
		{
			get
			{
				return seconds;
			}
		}
			
		public static bool ShowConsole
		{
			get
			{
				return console;
			}
		}

		public static bool CreateLogEntry
		{
			get
			{
				return eventlog;
			}
		}

		internal static void WriteEventLog(string message, EventLogEntryType type, int eventID)
		{
			// Entries are written only on Win32NT platforms; elsewhere the call does nothing.
			if (ScriptHost.IsWinNT) 
            {
				EventLog el = new EventLog();
				try
				{
					el.Log = "Application";
					el.Source = "TorvaTo .NET";
					el.WriteEntry(message, type, eventID);
				}
				finally
				{
					el.Close();
				}
			}
		}

		private void CheckRegistry()
		{
			RegistryKey r = Registry.CurrentUser;
			// CreateSubKey opens the key or creates it when absent, so a first run simply gets the
			// defaults passed to GetValue.
			r = r.CreateSubKey("Software\\Eldator\\AxWscript");
			stopWatch = Convert.ToBoolean(r.GetValue("StopAfterSeconds",false));
			seconds = Convert.ToInt32(r.GetValue("StopAfterSecondsValue","1"));
			systray = Convert.ToBoolean(r.GetValue("ShowNotification",true));
			console = Convert.ToBoolean(r.GetValue("ShowConsole",true));
			eventlog = Convert.ToBoolean(r.GetValue("CreateLogEntry",false));
			// Window sizes are kept as text such as 600, 350 and are not parsed here.
			cWin = Convert.ToString(r.GetValue("ConsoleWin","600, 350"));
			iWin = Convert.ToString(r.GetValue("InfoWin","664, 240"));
			r.Close();

		}

		private void InstallSysTray()
		{
			// Retrieve our icon from the resource manager
			ResourceManager rm = new ResourceManager(typeof(SettingsDialog));
			ni.Icon = (Icon)rm.GetObject("$this.Icon");

			// Associate our double click event
			ni.DoubleClick += new System.EventHandler(this.Exit);

			// give it a context menu
			ContextMenu cm = new ContextMenu();
			cm.MenuItems.Add(new MenuItem("About TorvaTo...",new EventHandler(this.ShowAbout)));
			cm.MenuItems.Add(new MenuItem("-"));
			// Double-clicking the icon and choosing this item both go to Exit, which asks for
			// confirmation.
			cm.MenuItems.Add(new MenuItem("Terminate Script...",new EventHandler(this.Exit)));
			cm.MenuItems.Add(new MenuItem("Script Information...",new EventHandler(this.ShowScriptInfo)));
			ni.ContextMenu = cm;

			// Ensure the icon is displayed in the system tray
			ni.Visible = true;
		}
			
	   // Show our AboutDialog and pause the execution timer.  Then resume execution timer
		private void ShowAbout(object sender, EventArgs e)
		{
			// Pause our timeout timer
			t.Stop();
			AboutDialog ad = new AboutDialog(FormStartPosition.CenterScreen);
			ad.ShowDialog();
			// Resume our timeout timer
			t.Start();
		}
		
		// Exit method generally used by user or when the execution timer ends
		private void Exit(object sender, EventArgs e)
		{
			// The timer is stopped so the time limit cannot fire while the question is open; Start
			// afterwards begins a full new interval rather than resuming the old one.
			t.Stop();
			DialogResult dr = MessageBox.Show("Are you sure you want to terminate this script?","TorvaTo .NET - " + EngineState.ScriptName,MessageBoxButtons.YesNo,MessageBoxIcon.Question,MessageBoxDefaultButton.Button1 );
			if (dr == DialogResult.Yes)
			{
				KillApp();
			}
			// Reached only when the answer is No, since KillApp ends the process.
			t.Start();
		}
		
		private void EndExecute(object sender, EventArgs e)
		{
			KillApp();
		}

		private void KillApp()
		{
			ni.Visible=false;
			Application.Exit();
			// Application.Exit only ends the message loop, while Environment.Exit ends the whole
			// process, including the thread still running the script.
			Environment.Exit(0);
		}
	}
}
