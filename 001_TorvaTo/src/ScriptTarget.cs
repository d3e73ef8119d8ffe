/*
 * Classifies the run mode from two sources: the Arguments bit of the host options and a text
 * search of the command line. Unattended overrides both other modes, so IsWindows and IsConsole
 * are never both true and are both false when unattended.
 */
using System;
using TorvaTo.Host;

namespace TorvaTo
{
	/// <summary>
	/// Indicates for which window mode a script is intended to be run.
	/// </summary>
	public class ScriptTarget
	{
		/// <summary>
		/// Retrieves whether the script is intended to be run in Windows mode (i.e. <code>Wscript.exe</code> mode).
		/// </summary>
		public static bool IsWindows
		{
			get
			{
				if ( ! HostOptions.HasFlag(CommandOptions.Arguments) && ! IsUnattended )
				{
					return true;
				}
				else 
				{
					return false;
				}
			}
		}

		/// <summary>
		/// Retrieves whether the script is intended to be run in Console mode (i.e. <code>Cscript.exe</code> mode).
		/// </summary>
		public static bool IsConsole
		{
			get
			{
				if ( HostOptions.HasFlag(CommandOptions.Arguments) && ! IsUnattended )
				{
					return true;
				}
				else 
				{
					return false;
				}
			}
		}

		/// <summary>
		/// Retrieves whether the script is intended to be run in unattended mode (e.g. <code>AxWscript.exe myscript.js /unattended</code>).
		/// </summary>
		public static bool IsUnattended
		{
            get
            {
                // This is a plain, case-sensitive substring search, so both /una and /unattended
                // match, as does that text anywhere on the line, such as inside a path; /UNA does
                // not match.
                if (TorvaTo.ScriptInfo.CommandLine.IndexOf("/una") != -1)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
        }
	}
}
