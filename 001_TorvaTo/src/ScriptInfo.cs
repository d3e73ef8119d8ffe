/*
 * Exposes the running script's name and start time from the shared engine state, plus the process
 * command line; the elapsed time is derived from these on each read.
 */
using System;
using TorvaTo.Engine;
using TorvaTo;

namespace TorvaTo
{
	/// <summary>
	/// Provides information to the script about its execution environment.
	/// </summary>
	public class ScriptInfo
	{
		/// <summary>
		/// Gets the name of the currently executing script.
		/// </summary>
		public static string ScriptName
		{
			get
			{
				return EngineState.ScriptName;
			}
		}

		/// <summary>
		/// Gets the <see cref="System.DateTime"/> on which script execution began.
		/// </summary>
		public static DateTime StartTime
		{
			get
			{
				return EngineState.StartTime;
			}
		}

		/// <summary>
		/// Gets the <see cref="System.TimeSpan"/> representing the total elapsed script execution time.
		/// </summary>
		public static TimeSpan ElapsedTime
		{
			get
			{
				// Computed from the local clock at each read: a start at 10:00:00 read at 10:00:05
				// gives 5 seconds, and a clock change shifts the result.
				return System.DateTime.Now - EngineState.StartTime;
			}
		}

		/// <summary>
		/// Gets the command line with which the script was invoked.
		/// </summary>
		public static string CommandLine
		{
			get
			{
				return Environment.CommandLine;
			}
		}

	}
}
