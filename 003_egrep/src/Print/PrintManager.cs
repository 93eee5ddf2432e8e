/*
 * Lists and renders the print templates for the configured output design. Templates are .cshtml
 * files in templates/<design> under the startup path, and a first-line Razor comment can give a
 * sort index and a display name. GetReport returns a registered fixed text if there is one.
 * Otherwise it renders the template with RazorEngine against a model of report, league data and
 * options, compiling only the part from the START EGREP marker on.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using e_grep.Gamereport;
using RazorEngine;
using RazorEngine.Configuration;
using RazorEngine.Templating;

namespace e_grep.Print
{
	/// <summary>
	/// Flags that templates read through PrintModel.Options.
	/// </summary>
	public class PrintOptions
	{
		public bool IsEmpty { get; set; }
		public bool DoReverseSideNotesExist { get; set; }
		public bool ShowLastnameAsUppercase { get; set; }
		public bool ShowAgeGroup { get; set; }
	}

	public class PrintManager
	{
		private string startupPath;
		private string design;

		/// <summary>
		/// Matches a first line such as "@* 10, Game sheet *@": an optional signed integer and a
		/// comma, then the display name.
		/// </summary>
		private Regex InfoRegex = new Regex("^\\@\\*\\s*(?:(\\-?\\d+)\\s*,)?(.*)\\*\\@$");
		/// <summary>
		/// Marks where the compiled part of a template begins. The marker itself is kept.
		/// </summary>
		private static Regex CUT_EGREP = new Regex(@"@\* START EGREP \*@");


		internal PrintManager(Session session)
		{
			this.startupPath = session.StartupPath;
			this.design = session.Settings.OUTPUT_DESIGN;
			// An empty design setting falls back to this folder name.
			if (string.IsNullOrEmpty(this.design)) this.design = "IXRATRA";
		}

		public List<TemplateInfo> GetTemplates()
		{
			List<string> fileNames =
				Directory.GetFiles(this.TemplateDirectory, "*.cshtml")
				.Select(f => Path.GetFileNameWithoutExtension(f))
				.ToList();

			// Templates without an index get -1 and sort first. OrderBy is stable, so equal
			// indexes keep their listing order.
			return fileNames
				.Select(fileName => GetInfoForFile(fileName))
				.OrderBy(ti => ti.Index)
				.ToList();
		}

		private TemplateInfo GetInfoForFile(string fileName)
		{
			using (var reader = new StreamReader(this.TemplatePath(fileName)))
			{
				string firstLine = reader.ReadLine();
				reader.Close();

				if (string.IsNullOrEmpty(firstLine))
					return new TemplateInfo(-1, fileName, fileName);

				var match = InfoRegex.Match(firstLine.Trim());
				if (!match.Success)
					return new TemplateInfo(-1, fileName, fileName);

				// An index outside the int range makes Int32.Parse throw.
				int index = match.Groups[1].Success ? Int32.Parse(match.Groups[1].Value) : -1;
				string displayName = match.Groups[2].Value.Trim();
				return new TemplateInfo(index, fileName, displayName);
			}
		}

		/// <summary>
		/// Fixed report texts keyed by template name. Adding the same name again replaces the
		/// earlier text.
		/// </summary>
		private Dictionary<string, string> fixedReports = new Dictionary<string, string>();
		public void AddFixedReport(string templateName, string reportContent)
		{
			fixedReports[templateName] = reportContent;
		}

		public string GetReport(string templateName, CompleteGameReport data, AdditionalPrintData leagueData, PrintOptions options)
		{
			// A registered text wins over the template file, and the data and options are then not
			// used.
			if (fixedReports.ContainsKey(templateName)) return fixedReports[templateName];

			string template = File.ReadAllText(this.TemplatePath(templateName));
			PrintModel model = new PrintModel() { GameReport = data, LeagueData = leagueData, Options = options };

			// A new engine is built on every call, with Debug turned on.
			TemplateServiceConfiguration config = new TemplateServiceConfiguration();
			config.Debug = true; // use RazorEngine in Debug mode - some extended debug info is then available
			config.CompilerServiceFactory = new TemplateCompilerServiceFactory();
			ITemplateService engine = new TemplateService(config);
			// Replaces the process-wide Razor engine on every call, so any other code using
			// Razor sees this instance.
			Razor.SetTemplateService(engine);

			// in der vorhandenen Razor-Vorlage nur den Teil ab der Markierung "@* START EGREP *@" verwenden,
			// die Zeilen davor dienen nur der besseren Anzeige im VisualStudio
			string templateToCompile = PrintManager.PrepareForEgrep(template);

			// The fourth argument is the cache name, and here it is the full uncut template text.
			return engine.Parse(
				templateToCompile,
				model,
				null,
				template
				);
		}

		private static string PrepareForEgrep(string templateData)
		{
			Match match = CUT_EGREP.Match(templateData);
			// A RazorEngine using line is always put in front. Without the marker the whole file
			// is compiled.
			if (!match.Success) return "@using RazorEngine\n" + templateData;

			return "@using RazorEngine\n" + templateData.Substring(match.Index);
		}

		string TemplatePath(string templateName) => Path.Combine(this.TemplateDirectory, templateName + ".cshtml");

		/// <summary>
		/// Recomputed on every access from the startup path and the design.
		/// </summary>
		string TemplateDirectory { get => Path.Combine(this.startupPath, "templates", this.design); }

	}

	public class PrintModel
	{
		public PrintOptions Options { get; set; }
		public CompleteGameReport GameReport { get; set; }
		public AdditionalPrintData LeagueData { get; set; }
	}

	public class TemplateInfo
	{
		public int Index { get; private set; }
		public string Name { get; private set; }
		public string DisplayName { get; private set; }

		internal TemplateInfo(int index, string name, string displayName)
		{
			Name = name;
			Index = index;
			DisplayName = displayName;
		}

		/// <summary>
		/// Gives index -1 and uses the file name as display name, the same as a template with no
		/// header line.
		/// </summary>
		internal TemplateInfo(string name) : this(-1, name, name)
		{
		}
	}
}
