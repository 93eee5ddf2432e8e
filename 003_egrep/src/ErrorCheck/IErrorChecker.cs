using System.Collections.Generic;
using e_grep.Gamereport;

namespace e_grep.ErrorCheck
{
    /// <summary>
    /// Implementations return results lazily, so nothing is checked until the caller enumerates the
    /// sequence.
    /// </summary>
    public interface IErrorChecker
    {
        /// <summary>
        /// Checks a gameReport for errors
        /// </summary>
        /// <param name="gameReport">The gamereport to check</param>
        /// <returns>All found errors</returns>
        IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks);
    }
}
