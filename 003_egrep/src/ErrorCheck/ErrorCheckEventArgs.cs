/*
 * Carries a game report and its check results to the handlers of the error-check event.
 */
using System.Collections.Generic;
using System.Linq;

namespace e_grep.ErrorCheck
{
	using Gamereport;

	public class ErrorCheckEventArgs : System.EventArgs
	{
		public CompleteGameReport GameReport { get; }
		public IEnumerable<ErrorCheckResult> CheckResults { get; }

		public ErrorCheckEventArgs(CompleteGameReport gameReport, IEnumerable<ErrorCheckResult> checkResults)
		{
			this.GameReport = gameReport;
			// ToList runs a lazy result sequence once, so handlers can enumerate it many times. A
			// null sequence throws here.
			this.CheckResults = checkResults.ToList();
		}
	}
}
