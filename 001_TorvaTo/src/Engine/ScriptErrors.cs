/*
 * The other half of ScriptException: the constructor that takes only the error code, the code
 * itself, and the message, which is the text of the code followed by the message arguments.
 */
using System;

namespace TorvaTo.Engine
{
	internal partial class ScriptException
	{
		/// <summary>
		/// Creates a new ScriptException object for an error code
		/// </summary>
		/// <param name="errorCode">The error code</param>
		public ScriptException(ErrorCode errorCode) : base(GetText(errorCode))
		{
			code = errorCode;
		}

		/// <summary>
		/// Gets the error code of the exception
		/// </summary>
		public ErrorCode Code
		{
			get { return code; }
		}

		/// <summary>
		/// Gets the text of the error code, followed by the arguments when there are any.
		/// </summary>
		public override string Message
		{
			get
			{
				string args = FormattedMessage;
				return args.Length == 0 ? base.Message : base.Message + ": " + args;
			}
		}

		private static string GetText(ErrorCode errorCode)
		{
			switch (errorCode)
			{
				case ErrorCode.SwitchMissingValue:	return "The option needs a value";
				case ErrorCode.CompilerError:		return "The script does not compile";
				case ErrorCode.FileNotFound:		return "The script file does not exist";
				case ErrorCode.UnknownExt:			return "No script language is known for the extension";
				case ErrorCode.UnknownSwitch:		return "Unknown option";
				case ErrorCode.INVALIDOUTDIR:		return "The output folder does not exist";
				case ErrorCode.UNKNOWNASSEMBLY:		return "The compiled script cannot be found";
				case ErrorCode.INVENTRYTYPE:		return "The script has no such entry type";
				case ErrorCode.INVENTRYMETHOD:		return "The entry type has no such entry method";
				case ErrorCode.GENERATED:			return "The script raised an error";
				case ErrorCode.NULLARGS:			return "No file was given";
				case ErrorCode.UNKNOWNFILE:			return "The file does not exist";
				case ErrorCode.RESOURCE:			return "A resource is missing from the host";
				case ErrorCode.CONVERT:				return "The Portable Script file cannot be converted";
				default:							return "Script error " + (int)errorCode;
			}
		}
	}
}
