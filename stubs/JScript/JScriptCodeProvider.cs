// Stands for Microsoft.JScript.JScriptCodeProvider, the JScript .NET CodeDom provider of
// Microsoft.JScript.dll, which Mono does not ship: a plain stand-in whose compiler reports that
// JScript .NET is not installed.
using System;
using System.CodeDom;
using System.CodeDom.Compiler;

namespace Microsoft.JScript
{
	public class JScriptCodeProvider : CodeDomProvider
	{
		internal const string NotInstalled = "JScript .NET is not installed";

		public override ICodeCompiler CreateCompiler() { return new NotInstalledCompiler(); }

		public override ICodeGenerator CreateGenerator() { throw new NotSupportedException(NotInstalled); }

		private sealed class NotInstalledCompiler : ICodeCompiler
		{
			// Every compile ends with one error and no assembly.
			private static CompilerResults Fail(CompilerParameters options)
			{
				CompilerResults cr = new CompilerResults(options.TempFiles);
				cr.Errors.Add(new CompilerError(String.Empty, 0, 0, String.Empty, NotInstalled));
				return cr;
			}

			public CompilerResults CompileAssemblyFromDom(CompilerParameters options, CodeCompileUnit compilationUnit) { return Fail(options); }
			public CompilerResults CompileAssemblyFromDomBatch(CompilerParameters options, CodeCompileUnit[] compilationUnits) { return Fail(options); }
			public CompilerResults CompileAssemblyFromFile(CompilerParameters options, string fileName) { return Fail(options); }
			public CompilerResults CompileAssemblyFromFileBatch(CompilerParameters options, string[] fileNames) { return Fail(options); }
			public CompilerResults CompileAssemblyFromSource(CompilerParameters options, string source) { return Fail(options); }
			public CompilerResults CompileAssemblyFromSourceBatch(CompilerParameters options, string[] sources) { return Fail(options); }
		}
	}
}
