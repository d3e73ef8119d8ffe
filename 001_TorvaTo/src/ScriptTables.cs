/*
 * Five global static Hashtable slots, each null until something assigns it.
 */
using System.Collections;

internal class ScriptTables
{
	internal static Hashtable LanguageExtensions;
	internal static Hashtable HostKindExtensions;
	internal static Hashtable Index;
	internal static Hashtable Store;
	internal static Hashtable Map;
}
