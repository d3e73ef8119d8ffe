// Launcher.Main runs a script file named on its command line.
using System;
using System.IO;
using System.Windows.Forms;
using Xunit;

namespace TorvaTo.Tests
{
	[Collection("Host")]
	public class RunTests
	{
		private const string CSharp = @"using System;
public class Script : TorvaTo.ScriptBase
{
	public static void Main(string[] args)
	{
		print(""{0} ran with {1}"", TorvaTo.ScriptInfo.ScriptName, String.Join(""|"", TorvaTo.ScriptHost.Arguments));
	}
}
";

		/// <summary>Runs the host while the steps answer its fatal-error box; returns the box's text.</summary>
		private static (int Code, string Output, string Box) LaunchFailing(params string[] args)
		{
			string box = null;
			var answered = Host.Answer(Host.OnForm("MessageBoxForm", f => { box = Host.Text(f); f.Close(); }));
			var r = Host.Launch(args);
			Assert.True(answered(), "no fatal-error box");
			return (r.Code, r.Output, box);
		}

		[Fact]
		public void CSharpScript_RunsWithItsArguments() => Host.OnUi(() =>
		{
			var r = Host.Launch(Host.Script("hello.csx", CSharp), "/a:one,two");

			Assert.Equal(0, r.Code);
			Assert.Contains("Eldator (TM) Script .NET version 1.3", r.Output);
			Assert.Contains("hello.csx ran with one|two", r.Output);
		});

		[Fact]
		public void VisualBasicScript_Runs() => Host.OnUi(() =>
		{
			string script = Host.Script("hello.vbx", @"Public Class Script
	Inherits TorvaTo.ScriptBase
	Public Shared Sub Main(ByVal args As String())
		print(""VB ran with "" & String.Join(""|"", args))
	End Sub
End Class
");
			var r = Host.Launch("/n", script, "/a:x");

			Assert.Equal(0, r.Code);
			Assert.Contains("VB ran with x", r.Output);
		});

		[Fact]
		public void JScriptAndJSharpScripts_ReportTheirCompilerIsNotInstalled() => Host.OnUi(() =>
		{
			var js = LaunchFailing(Host.Script("hello.jsx", "print(\"hello\");"));
			var vj = LaunchFailing(Host.Script("hello.vjx", "public class Script { public static void main(String[] args) {} }"));

			Assert.Equal(1, js.Code);
			Assert.Contains("JScript .NET is not installed", js.Box);
			Assert.Equal(1, vj.Code);
			Assert.Contains("Visual J# .NET is not installed", vj.Box);
		});

		[Fact]
		public void ReferenceAndOutputFolder_AreUsed_AndAMissingFolderIsReported() => Host.OnUi(() =>
		{
			string output = Directory.CreateDirectory(Path.Combine(Host.Dir, "out")).FullName;
			string script = Host.Script("linq.csx", @"public class Script
{
	public static void Main() { System.Console.WriteLine(new System.Xml.Linq.XElement(""made"", 1)); }
}
");
			// Scripts of one name in two folders, the second written later: each runs its own build.
			string same = "public class Script {{ public static void Main() {{ System.Console.WriteLine(\"{0}\"); }} }}";
			Directory.CreateDirectory(Path.Combine(Host.Dir, "d1"));
			Directory.CreateDirectory(Path.Combine(Host.Dir, "d2"));
			string two = Host.Script("d2/same.csx", String.Format(same, "TWO")), one = Host.Script("d1/same.csx", String.Format(same, "ONE"));
			File.SetLastWriteTime(two, DateTime.Now.AddSeconds(-2));
			var r = Host.Launch("/n", "/r:System.Xml.Linq.dll", "/o:" + output, script);
			var missing = LaunchFailing("/n", "/o:" + Path.Combine(Host.Dir, "missing"), script);
			var first = Host.Launch("/n", "/o:" + output, one);
			var second = Host.Launch("/n", "/o:" + output, two);

			Assert.Equal(0, r.Code);
			Assert.Contains("<made>1</made>", r.Output);
			Assert.Single(Directory.GetFiles(output, "linq.csx.*.dll"));
			Assert.Equal("ONE", first.Output.Trim());
			Assert.Equal("TWO", second.Output.Trim());
			Assert.Equal(1, missing.Code);
			Assert.Contains("The output folder does not exist", missing.Box);
		});

		[Fact]
		public void Types_ListsTheScriptsTypesWithoutRunningIt() => Host.OnUi(() =>
		{
			var r = Host.Launch("/n", "/ty", Host.Script("types.csx", CSharp));

			Assert.Equal(0, r.Code);
			Assert.Contains("public CLASS Script", r.Output);
			Assert.Contains("static Void Main (String[] args)", r.Output);
			Assert.DoesNotContain("ran with", r.Output);
		});

		[Fact]
		public void HelpAndQuestionMark_ShowTheUsageText() => Host.OnUi(() =>
		{
			string script = Host.Script("help.csx", CSharp);
			foreach (string help in new[] { "/help", "/?" })
			{
				var r = Host.Launch(help, script);

				Assert.Equal(0, r.Code);
				Assert.Contains("USAGE: ax[w]script [arguments] [options] <script files>", r.Output);
				Assert.DoesNotContain("ran with", r.Output);
			}
		});

		[Fact]
		public void ScriptThatDoesNotCompileOrThrows_EndsInTheFatalErrorReport() => Host.OnUi(() =>
		{
			var broken = LaunchFailing(Host.Script("broken.csx", "public class Script { public static void Main() { int x = ; } }"));
			var throwing = LaunchFailing(Host.Script("throwing.csx", "public class Script { public static void Main() { throw new System.Exception(\"boom\"); } }"));

			Assert.Equal(1, broken.Code);
			Assert.Contains("An unexpected Fatal Error has occured.", broken.Box);
			Assert.Contains("The script does not compile", broken.Box);
			Assert.Contains("error CS", broken.Box);
			Assert.Equal(1, throwing.Code);
			Assert.Contains("The script raised an error: boom", throwing.Box);
		});
	}
}
