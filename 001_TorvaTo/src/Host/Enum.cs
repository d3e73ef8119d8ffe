/*
 * Bit-flag enums for host kinds and command options, plus a delegate type that takes a variable
 * argument list. ScriptHost and ScriptTarget test the Arguments bit through HostOptions.HasFlag.
 */
using System;

namespace TorvaTo.Host
{
	/// <summary>
	/// Backed by a byte, so at most eight distinct flags fit.
	/// </summary>
	[Flags()]
	internal enum ScriptHostKind : byte
	{
		AspHost				= 1,	// Active Server Pages (ASP)
		WindowsScriptHost	= 2,	// Windows Script Host (WSH)
		other				= 4		// Other hosts
	}

	/// <summary>
	/// Each member is its own power of two, from 1 up to 524288 for Unattended, so any set of
	/// options fits in one int; for example, NoLogo | Verbose is 192.
	/// </summary>
	[Flags()]
	internal enum CommandOptions
	{
		File				=	1,	// The input file(s)
		Script				=	2,	// The script input
		Arguments			=	4,	// App arguments
		References			=	8,	// References to be passed to the compiler
		EntryType			=	16,	// An argument for /et
		EntryMethod			=	32,	// An argument for /em
		NoLogo				=	64,	// Suppress the logo
		Verbose				=	128,// Verbose output
		DisplayTypes		=	256,// Print the types of the compiled files
		DisplayOptions		=	512,
		DisplayCredits		=	1024,
		DisplayInfo			=	2048,
		Compile				=	4096, // Force compile
		Pack				=	8192, // Pack scripts into a Portable Script file
		Unpack				=	16384, // Unpack scripts from a Portable Script file
		OutputDirectory		=	32768, // The compilation output is directed to the user's selected directory.
		Fast				=	65536,
		Trace				=	131072, // Display progress messages
		Help				=	262144, // Help is displayed
		Unattended			=	524288	// /unattended /una
	}

	internal delegate void ArgumentsHandler(params string[] args);
}
