/*
 * Starts the Windows host. With no arguments it only shows the settings dialog; otherwise it
 * builds the tray, runs the script on a pool thread and pumps messages on the main thread. A
 * failure that surfaces from the script run becomes a fatal-error report in a message box, with
 * exit code 1.
 */
using System;
using TorvaTo;
using Microsoft.Win32;
using System.Threading;
using TorvaTo.Engine;
using System.Windows.Forms;
using System.Resources;
using System.Drawing.Printing;

namespace TorvaTo.WinHost
{
	internal sealed class Launcher
	{
		/// <summary>
		/// Main entry point for Axwscript.exe.
        /// </summary>
        /// <param name="args">
        /// The script to run and its options. Without any, the settings dialog is shown.
        /// </param>

        [STAThread]
		private static int Main(string[] args)
		{
			if (args.Length == 0)
			{
				SettingsDialog sd = new SettingsDialog();
				sd.ShowDialog();
				return 0;
			}

			// Start our script
			NotificationTray host = new NotificationTray();
			
			try
			{
				RunHandler run = new RunHandler(host.Run);
				IAsyncResult ar = run.BeginInvoke(args,null,null);
				// Runs a message loop with no main form; it returns only after Application.Exit,
				// and EndInvoke then rethrows any exception raised inside Run.
				Application.Run();
				run.EndInvoke(ar);
			}
			catch (Exception ex)
			{
				string message = Version.BuildFatalErrorReport(ex.Message, Thread.CurrentThread.CurrentCulture, ex.GetBaseException());
				MessageBox.Show(message,"TorvaTo .NET",MessageBoxButtons.OK,MessageBoxIcon.Error);
				if (NotificationTray.CreateLogEntry)
					NotificationTray.WriteEventLog(message,System.Diagnostics.EventLogEntryType.Error,0);
				return 1;
			}
			return 0;
		}
		private delegate void RunHandler(string[] args);
	}
}
