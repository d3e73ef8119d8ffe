/*
 * Holds a script collection, host options, a flag and a name; Host returns the options field.
 */
namespace TorvaTo.Host
{
	internal sealed class HostState
	{
		private ScriptCollection scripts;
		private HostOptions options;
		private bool hostFlag;
		private string hostName;

		public HostOptions Host
		{
			get
			{
				return options;
			}
		}

		public ScriptCollection Error { get; }
	}
}
