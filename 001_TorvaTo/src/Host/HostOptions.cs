/*
 * Keeps the values of each option in a per-instance hashtable, while the set of options present is
 * one static flag value shared by every HostOptions.
 */
#region Using Directives

using System;
using System.Collections;

#endregion

namespace TorvaTo.Host
{
	/// <summary>
	/// The host options provide a list of options the host can
	/// choose from
	/// </summary>
	internal sealed partial class HostOptions
	{
		// Contains all option arguments
		private Hashtable htbl;

        /// <summary>
        /// Get/sets whether verbose output is enabled
        /// </summary>
        public bool Verbose { get { return bVerbose; } set { bVerbose = value; } }
        /// <summary>
        /// Run decides whether to add stack traces from the Verbose command flag, not from this
        /// property.
        /// </summary>
        private bool bVerbose = false;

		/// <summary>
		/// Contains the options that have been set
		/// </summary>
		private static CommandOptions givenOptions;

		/// <summary>
		/// Gets the script arguments that were found
		/// </summary>
		/// <param name="options">The options to read from</param>
		/// <returns>The script arguments</returns>
		public static String[] GetArguments(HostOptions options)
		{
			return options[TorvaTo.Host.CommandOptions.Arguments].Arguments;
		}

		/// <summary>
		/// Determines whether specified option is contained in the list
		/// </summary>
		/// <param name="option">The option to check</param>
		/// <returns>True if the option is set</returns>
		public static bool HasFlag(
			CommandOptions option)
		{
			// True when any bit of option is in the static set, so a combined value matches as
			// soon as one of its flags was given.
			if ((option & givenOptions) == 0) 
				return false;
			else
				return true;
		}

		/// <summary>
		/// Gets the number of options in the list
		/// </summary>
		public int Count
		{
			// htbl must be assigned before Count is read.
			get { return htbl.Count; }
		}

		/// <summary>
		/// Add a new item to the existing list
		/// </summary>
		/// <param name="list">The list to add to</param>
		/// <param name="args">The item to add</param>
		public static HostOptions AddOption(HostOptions list, ArgumentList args)
		{
			// Returns the same list so calls can be chained.
			list.Add(args);
			return list;
		}
	}
}
