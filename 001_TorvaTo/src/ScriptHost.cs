/*
 * Gives scripts static, read-only facts: the product and schema versions parsed from the Version
 * constants, the runtime and operating system versions, platform checks, the script's arguments
 * and a check for one exact library version. Arguments come from the shared host options only when
 * the Arguments option flag is set. The event log methods always write Information entries to the
 * Application log under a fixed source name, with no platform check.
 */
using System;
using System.Runtime.InteropServices;
using System.IO;
using System.Diagnostics;

namespace TorvaTo
{
	/// <summary>
	/// Provides facilities for use when wishing to drive a script programatically.
	/// </summary>
	public class ScriptHost
	{

		/// <summary>
		/// Represents the version of TorvaTo .NET as a <see cref="Version" /> object.
		/// </summary>
		public static System.Version Version 
		{
			get 
			{
				// The constant is parsed on every read, so each call returns a new object; "1.3.1"
				// + ".0" yields 1.3.1.0.
				return new System.Version( TorvaTo.Version.ProductFullVersion );
			}
		}

		/// <summary>
		/// Represents the version of the Portable Script (.psf) schema in use as a <see cref="Version" /> object.
		/// </summary>
		public static System.Version SchemaVersion 
		{
			get 
			{
				// A two-part string such as "1.8" gives Major 1 and Minor 8, with Build and
				// Revision left at -1.
				return new System.Version( TorvaTo.Version.SchemaVersion );
			}
		}

		/// <summary>
		/// Represents the version of the Microsoft .NET framework currently in use as a <see cref="Version" /> object.
		/// </summary>
		public static System.Version ClrVersion 
		{
			get 
			{
				return Environment.Version;
			}
		}

		/// <summary>
		/// Retrieves an array of string values that contain the arguments passed to the script.
		/// </summary>
		public static string[] Arguments 
		{
			get 
			{
				if ( TorvaTo.Host.HostOptions.HasFlag(TorvaTo.Host.CommandOptions.Arguments) )
				{
					return TorvaTo.Host.HostOptions.GetArguments(TorvaTo.Engine.EngineState.defaultOptions);
				}
				else
				{
					// Returns an empty array rather than null, so callers can iterate without a
					// null check.
					return new string[]{};
				}
			}
		}

		/// <summary>
		/// Retrieves the version of the host operating system in use as a <see cref="Version" /> object.
		/// </summary>
		public static System.Version OSVersion 
		{
			get 
			{
				return Environment.OSVersion.Version;
			}
		}

		/// <summary>
		/// Retrieves whether the host operating system is any version of Windows 98.
		/// </summary>
		public static bool IsWin98
		{
			get
			{
				// True for every platform other than Win32NT, not only for one Windows family.
				return ! IsWinNT;
			}
		}

		/// <summary>
		/// Retrieves whether the host operating system is any version of Windows NT.
		/// </summary>
		public static bool IsWinNT
		{
			get
			{
				return Environment.OSVersion.Platform == PlatformID.Win32NT;
			}
		}

		/// <summary>
		/// Retrieves whether J# is correctly installed on this system.
		/// </summary>
		public static bool IsVjInstalled
		{
			get
			{
				// The runtime directory path ends with a separator, so the file name is simply
				// appended.
				string vjslib = RuntimeEnvironment.GetRuntimeDirectory() + "vjslib.dll";
				if ( File.Exists(vjslib) )
				{
					FileVersionInfo fvi = FileVersionInfo.GetVersionInfo(vjslib);
					// This is an exact string match, so any other product version, older or newer,
					// falls through to false.
					if ( fvi.ProductVersion == "1.1.4322.0" )
					{
						return true;
					}
				}

				return false;
			}
		}

		/// <summary>
		/// Writes the specified message to the Application Event log. Specified the source as TorvaTo .NET.
		/// </summary>
		/// <param name="message">The message to write to the event log.</param>
		public static void WriteEventLog( string message )
		{
			// Delegates to the overload with event identifier 0.
			WriteEventLog(message, 0);
		}

		/// <summary>
		/// Writes the specified message to the Application Event log with the specified event identifier. Specified the source as TorvaTo .NET.
		/// </summary>
		/// <param name="message">The message to write to the event log.</param>
		/// <param name="eventID">The event identifier to use when writing the message to the event log.</param>
		public static void WriteEventLog( string message, int eventID )
		{
			// Each call opens a new EventLog and closes it after one entry, so no handle is kept
			// between calls.
			EventLog el = new EventLog();
			try
			{
				el.Log = "Application";
				el.Source = "TorvaTo .NET";
				el.WriteEntry(message, EventLogEntryType.Information, eventID);
			}
			finally
			{
				el.Close();
			}
		}
	}
}
