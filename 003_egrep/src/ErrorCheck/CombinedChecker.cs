/*
 * Runs several error checkers against one game report, in the order they were passed, and joins
 * all their results into one list.
 */
using e_grep.Gamereport;
using System.Collections.Generic;

namespace e_grep.ErrorCheck
{
	public class CombinedChecker : IErrorChecker
	{
		private List<IErrorChecker> _checkers = new List<IErrorChecker>();

		public CombinedChecker(params IErrorChecker[] checkers)
		{
			_checkers.AddRange(checkers);
		}

		public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
		{
			var allResults = new List<ErrorCheckResult>();

			foreach (var checker in _checkers)
			{
				// AddRange enumerates each checker's sequence right away, so lazy iterator
				// checkers run fully here. A null result from a checker is skipped.
				var checkerResults = checker.Check(gameReport, includePlusMinusChecks);
				if (checkerResults != null)
				{
					allResults.AddRange(checkerResults);
				}
			}

			return allResults;
		}
	}
}
