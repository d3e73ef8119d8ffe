/*
 * The other half of HostOptions: a new instance starts with an empty table and no option present;
 * Add stores the values of one option and marks it present in the shared flag set.
 */
using System;
using System.Collections;

namespace TorvaTo.Host
{
	internal sealed partial class HostOptions
	{
		public HostOptions()
		{
			htbl = new Hashtable();
			givenOptions = 0;
		}

		/// <summary>
		/// Gets the values given for an option, or null when it was not given
		/// </summary>
		public ArgumentList this[CommandOptions option]
		{
			get { return (ArgumentList)htbl[option]; }
		}

		/// <summary>
		/// Adds an option with its values; an option given again adds its values to the first ones
		/// </summary>
		/// <param name="args">The option and its values</param>
		public void Add(ArgumentList args)
		{
			ArgumentList known = this[args.Option];
			if (known == null)
				htbl[args.Option] = args;
			else if (known.Arguments == null)
				known.Arguments = args.Arguments;
			else if (args.Arguments != null)
				known.AppendValues(args.Arguments);
			givenOptions |= args.Option;
		}
	}
}
