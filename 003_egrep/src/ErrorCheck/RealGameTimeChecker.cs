/*
 * Checks that a game report records both a real start time and a real end time, and yields one
 * error for each field that is missing.
 */
using System.Collections.Generic;

namespace e_grep.ErrorCheck
{
	using Gamereport;

	public class RealGameTimeChecker : IErrorChecker
	{
		/// <summary>
		/// This is an iterator, so nothing runs until the result is enumerated. A null report
		/// throws only at that point.
		/// </summary>
		public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
		{
			if (string.IsNullOrEmpty(gameReport.gamedata.RealGameStart))
			{
				// The result is a SummaryCheckResult, so it carries that type's fixed severity and
				// category.
				yield return new SummaryCheckResult(gameReport, "632", "REALGAMESTART");
			}

			if (string.IsNullOrEmpty(gameReport.gamedata.RealGameEnd))
			{
				yield return new SummaryCheckResult(gameReport, "633", "REALGAMEEND");
			}
		}
	}

	public class RealGameTimeCheckResult : ErrorCheckResult
	{
		public string FieldName { get; }

		/// <summary>
		/// Severity is fixed to Error and category to SUMMARY. Only the message and the field name
		/// vary.
		/// </summary>
		public RealGameTimeCheckResult(CompleteGameReport gameReport, string message, string fieldname)
			: base(gameReport, ErrorSeverity.Error, message, "SUMMARY")
		{
			this.FieldName = fieldname;
		}
	}
}
