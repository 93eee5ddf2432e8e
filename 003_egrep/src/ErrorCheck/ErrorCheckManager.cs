/*
 * Runs error checks on the session's current game report and reports each result set through an
 * event. The plus/minus flag is set in the constructor or by SetPlusMinusCheckState. The two
 * preset check sets pass that flag on, while CheckGameReport takes the flag as an argument.
 */
using e_grep.Gamereport;
using System.Collections.Generic;
using System.Linq;

namespace e_grep.ErrorCheck
{
	public class ErrorCheckManager
	{
		private Session _session;
		private bool _includePlusMinusChecks;

		public ErrorCheckManager(Session session, bool includePlusMinusChecks = false)
		{
			this._session = session;
			this._includePlusMinusChecks = includePlusMinusChecks;
		}

		public void SetPlusMinusCheckState(bool value)
		{
			this._includePlusMinusChecks = value;
		}

		public event System.EventHandler<ErrorCheckEventArgs> OnErrorsChecked;

		public IEnumerable<ErrorCheckResult> CheckDefaultErrors() => CheckGameReport(this._includePlusMinusChecks, new GoalsChecker(), new PenaltiesChecker(), new RosterChecker());
		/// <summary>
		/// This is the default set plus the check for the real start and end times.
		/// </summary>
		public IEnumerable<ErrorCheckResult> CheckErrorsAtEndOfGame() => CheckGameReport(this._includePlusMinusChecks, new GoalsChecker(), new PenaltiesChecker(), new RosterChecker(), new RealGameTimeChecker());

		public IEnumerable<ErrorCheckResult> CheckGameReport(bool includePlusMinusChecks, params IErrorChecker[] checkers)
		{
			CompleteGameReport gameReport = this._session.Data.Gamereport;
			var combinedChecker = new CombinedChecker(checkers);

			// If no game report is loaded, the checkers do not run and an empty sequence is
			// returned.
			IEnumerable<ErrorCheckResult> results = gameReport != null
				? combinedChecker.Check(gameReport, includePlusMinusChecks)
				: Enumerable.Empty<ErrorCheckResult>();

			// The event fires even when no report is loaded, and then the args carry a null
			// GameReport.
			OnErrorsChecked?.Invoke(this, new ErrorCheckEventArgs(gameReport, results));
			return results;
		}
	}
}
