/*
 * Flags repeated jersey numbers inside each roster, lazily yielding an Error-severity
 * RosterCheckResult with code 625 on field "JNR" for every repeat after the first occurrence. Home
 * and away rosters are checked separately, with categories ROSTER_HOME and ROSTER_AWAY.
 */
using System.Collections.Generic;
using e_grep.Gamereport;

namespace e_grep.ErrorCheck
{
    internal class RosterChecker : IErrorChecker
    {
        public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
        {
            // Holds numbers seen so far in this roster. Negative numbers are added but never
            // flagged, so two players with -1 give no result.
            var jnr = new List<int>();

            foreach (var player in gameReport.playersHome)
            {
                if (player.JerseyNumberInt>-1 && jnr.Contains(player.JerseyNumberInt))
                {
                    yield return new RosterCheckResult(gameReport, player, "625", "JNR", "ROSTER_HOME");
                }
                else
                {
                    jnr.Add(player.JerseyNumberInt);
                }
            }

            // Reset between teams so the same number on home and away is allowed.
            jnr = new List<int>();
            foreach (var player in gameReport.playersAway)
            {
                if (player.JerseyNumberInt>-1 && jnr.Contains(player.JerseyNumberInt))
                {
                    yield return new RosterCheckResult(gameReport, player, "625", "JNR", "ROSTER_AWAY");
                }
                else
                {
                    jnr.Add(player.JerseyNumberInt);
                }
            }
        }
    }

    /// <summary>
    /// Unlike the goal and penalty results, the category comes from the caller, so one type serves
    /// both rosters.
    /// </summary>
    public class RosterCheckResult : ErrorCheckResult
    {
        public clsSinglePlayer Player { get; }

        public string FieldName { get; }

        public RosterCheckResult(CompleteGameReport gameReport, clsSinglePlayer player, string message, string fieldname, string category)
            : base (gameReport, ErrorSeverity.Error, message, category)
        {
            Player = player;
            FieldName = fieldname;
        }
    }
}
