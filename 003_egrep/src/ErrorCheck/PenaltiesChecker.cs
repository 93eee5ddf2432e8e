/*
 * Validates a game report's penalties, lazily yielding Error-severity PenaltiesCheckResult items
 * with category "PENALTY". First each penalty's offender and servedBy numbers are checked against
 * their own team's roster, skipped when that roster is empty or the number is not positive. Then,
 * separately for home and away, penalties whose type contains "MISC" but not ";MISC" are grouped
 * by offender, and every such penalty after the first for one offender yields code 624.
 */
using System.Collections.Generic;
using System.Linq;
using e_grep.Gamereport;

namespace e_grep.ErrorCheck
{
    internal class PenaltiesChecker : IErrorChecker
    {
        public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
        {
            var jnrInRosterHome = gameReport.playersHome.Select(s => s.JerseyNumberInt).ToList();
            var jnrInRosterAway = gameReport.playersAway.Select(s => s.JerseyNumberInt).ToList();

            foreach (var penalty in gameReport.penalties)
            {
                if (penalty.isHomeTeam)
                {
                    // Offender missing from the roster gives 622 on P02; a missing server gives
                    // 623 on P07.
                    if (gameReport.playersHome.Count > 0 && penalty.offender>0 && !jnrInRosterHome.Contains(penalty.offender))
                        yield return new PenaltiesCheckResult(gameReport, penalty, "622", "P02");
                    if (gameReport.playersHome.Count>0 && penalty.servedBy>0 && !jnrInRosterHome.Contains(penalty.servedBy))
                        yield return new PenaltiesCheckResult(gameReport, penalty, "623", "P07");
                }
                else
                {
                    if (gameReport.playersAway.Count > 0 && penalty.offender>0 && !jnrInRosterAway.Contains(penalty.offender))
                        yield return new PenaltiesCheckResult(gameReport, penalty, "622", "P02");
                    if (gameReport.playersAway.Count > 0 && penalty.servedBy>0 && !jnrInRosterAway.Contains(penalty.servedBy))
                        yield return new PenaltiesCheckResult(gameReport, penalty, "623", "P07");
                }
            }


            // GroupBy keeps the penalties' list order inside each offender group, so the first
            // listed misconduct passes and each later one is flagged. Example: three qualifying
            // penalties for offender 7 yield two 624 results.
            var homeMISC = gameReport.penalties.Where(w => w.penaltyType.Contains("MISC") && !w.penaltyType.Contains(";MISC") && w.isHomeTeam).GroupBy(g => g.offender, g => g);

            foreach (var playerMisconducts in homeMISC)
            {
                var count = 0;
                foreach (var penalty in playerMisconducts)
                {
                    // The count restarts for each offender group, so different offenders never add
                    // up.
                    count++;
                    if (count > 1)
                        yield return new PenaltiesCheckResult(gameReport, penalty, "624", "P02,P03");
                }
            }

            // Same grouping for the away team; home and away misconducts are never combined.
            var awayMISC = gameReport.penalties.Where(w => w.penaltyType.Contains("MISC") && !w.penaltyType.Contains(";MISC") && !w.isHomeTeam).GroupBy(g => g.offender, g => g);

            foreach (var playerMisconducts in awayMISC)
            {
                var count = 0;
                foreach (var penalty in playerMisconducts)
                {
                    count++;
                    if (count > 1)
                        yield return new PenaltiesCheckResult(gameReport, penalty, "624", "P02,P03");
                }
            }
        }
    }

    /// <summary>
    /// Penalty-level result: always Error severity with category "PENALTY", holding the penalty and
    /// the field keys.
    /// </summary>
    public class PenaltiesCheckResult : ErrorCheckResult
    {
        public clsPenalty Penalty { get; }

        public string FieldName { get; }

        public PenaltiesCheckResult(CompleteGameReport gameReport, clsPenalty penalty, string message, string fieldname)
            : base(gameReport, ErrorSeverity.Error, message, "PENALTY")
        {
            Penalty = penalty;
            FieldName = fieldname;
        }
    }
}
