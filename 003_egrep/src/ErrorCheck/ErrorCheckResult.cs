/*
 * Defines one finding of an error check, plus helpers that judge a set of findings as having
 * errors or being OK.
 */
using e_grep.Gamereport;
using System.Collections.Generic;
using System.Linq;

namespace e_grep.ErrorCheck
{
	public class ErrorCheckResult
	{
		public string Message { get; }
		public string Category { get; }
		public ErrorSeverity Severity { get; }

		public CompleteGameReport GameReport { get; }

		public ErrorCheckResult(CompleteGameReport gameReport, ErrorSeverity severity, string message, string category = null)
		{
			this.GameReport = gameReport;
			this.Message = message;
			this.Category = category;
			this.Severity = severity;
		}
	}
	public static class ErrorCheckResultExtensions
	{
		/// <summary>
		/// Only Error and Critical count here. A null set has no errors.
		/// </summary>
		public static bool HasErrors(this IEnumerable<ErrorCheckResult> results) =>
			results != null && results.Any(r => r.Severity == ErrorSeverity.Error ||
											   r.Severity == ErrorSeverity.Critical);

		/// <summary>
		/// A null or empty set counts as OK. Any severity other than Success makes the set not OK,
		/// including severities that HasErrors ignores.
		/// </summary>
		public static bool IsOk(this IEnumerable<ErrorCheckResult> results) =>
			results == null || results.All(r => r.Severity == ErrorSeverity.Success);

		/// <summary>
		/// Builds a Success result for the report, so checkers can report a passed check.
		/// </summary>
		public static ErrorCheckResult MakeSuccessResult(this CompleteGameReport gameReport, string message, string category = null) =>
			new ErrorCheckResult(gameReport, ErrorSeverity.Success, message, category);
	}
}
