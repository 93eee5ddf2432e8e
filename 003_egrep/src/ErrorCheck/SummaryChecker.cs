/*
 * Yields an error when the game report has no real start time. The result names the missing field
 * and carries a fixed severity and category.
 */
using e_grep.Gamereport;
using System.Collections.Generic;

namespace e_grep.ErrorCheck
{
	public class SummaryChecker : IErrorChecker
	{
		public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
		{
			foreach (clsGKchange gkchange in gameReport.gkChanges)
			{
			}

			if (string.IsNullOrEmpty(gameReport.gamedata.RealGameStart))
			{
				yield return new SummaryCheckResult(gameReport, "632", "REALGAMESTART");
			}
		}
	}

	public class SummaryCheckResult : ErrorCheckResult
	{
		public string FieldName { get; }

		/// <summary>
		/// Severity is always Error and category is always GKCHANGE, whatever the caller passes.
		/// </summary>
		public SummaryCheckResult(CompleteGameReport gameReport, string message, string fieldname)
			: base(gameReport, ErrorSeverity.Error, message, "GKCHANGE")
		{
			this.FieldName = fieldname;
		}
	}
}
