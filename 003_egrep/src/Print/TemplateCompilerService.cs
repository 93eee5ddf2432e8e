using System;
using System.CodeDom;
using System.CodeDom.Compiler;
using System.Collections.Generic;
using System.Linq;
using Microsoft.CSharp;
using RazorEngine.Compilation;
using RazorEngine.Compilation.CSharp;

namespace e_grep.Print
{
	/// <summary>
	/// RazorEngine's C# compiler service, except that compiler warnings do not refuse a template:
	/// RazorEngine 3.3.0 treats every compiler message as a failure, and under Mono each template
	/// gets warning CS1685 (System.Span defined in mscorlib and in the System.Memory package that
	/// the program loads).
	/// </summary>
	internal class TemplateCompilerService : DirectCompilerServiceBase
	{
		private readonly CSharpDirectCompilerService csharp = new CSharpDirectCompilerService(true, null);

		public TemplateCompilerService() : base(new CSharpRazorCodeLanguage(true), new WarningFreeCSharpCodeProvider(), null)
		{
		}

		public override string BuildTypeName(Type templateType) => csharp.BuildTypeName(templateType);

		public override IEnumerable<string> IncludeAssemblies() => csharp.IncludeAssemblies();

		private class WarningFreeCSharpCodeProvider : CSharpCodeProvider
		{
			public override CompilerResults CompileAssemblyFromDom(CompilerParameters options, params CodeCompileUnit[] compilationUnits)
			{
				CompilerResults results = base.CompileAssemblyFromDom(options, compilationUnits);
				foreach (CompilerError warning in results.Errors.Cast<CompilerError>().Where(e => e.IsWarning).ToList())
					results.Errors.Remove(warning);
				return results;
			}
		}
	}

	internal class TemplateCompilerServiceFactory : ICompilerServiceFactory
	{
		public ICompilerService CreateCompilerService(RazorEngine.Language language) => new TemplateCompilerService();
	}
}
