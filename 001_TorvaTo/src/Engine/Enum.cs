/*
 * Defines the script language bit flags and the numeric error codes used by engine exceptions,
 * such as the missing-value code thrown by SwitchParser.
 */
using System;

namespace TorvaTo.Engine
{
	/// <summary>
	/// Each value is a distinct power of two, so languages can be combined: CSharp | JScript is 6.
	/// </summary>
	[Flags()]
	internal enum ScriptLanguage
	{
		VisualBasic		=	1,
		CSharp			=	2,
		JScript			=	4,
		VJSharp			=	8
	}

	internal enum ErrorCode
	{
		Error1001				=	1001,
		Error1002				=	1002,
		Error1003				=	1003,
		Error1004				=	1004,
		Error1005				=	1005,
		Error1006				=	1006,
		Error1007				=	1007,
		Error1008				=	1008,
		Error1009				=	1009,
		SwitchMissingValue		=	1010,
		Error1011				=	1011,
		Error1012				=	1012,
		Error1013				=	1013,
		Error1014				=	1014,
		Error1015				=	1015,
		Error1016				=	1016,
		Error1017				=	1017,
		Error1018				=	1018,
		Error1019				=	1019,
		Error1020				=	1020,
		Error1021				=	1021,
		Error1022				=	1022,
		Error1023				=	1023,
		Error1024				=	1024,
		Error1025				=	1025,

		CompilerError			=	2000,

		Error3000				=	3000,

		Error9999				=	9999,

		// The codes the host, the engine and the transformer throw by name
		FileNotFound			=	1101,
		UnknownExt				=	1102,
		UnknownSwitch			=	1103,
		INVALIDOUTDIR			=	1104,
		UNKNOWNASSEMBLY			=	1105,
		INVENTRYTYPE			=	1106,
		INVENTRYMETHOD			=	1107,
		NULLARGS				=	1108,
		UNKNOWNFILE				=	1109,
		RESOURCE				=	1110,
		CONVERT					=	1111,
		GENERATED				=	3001
	}
}
