/*
 * Validates every goal in a game report against the team rosters and the penalty list, lazily
 * yielding an Error-severity GoalsCheckResult for each rule a goal breaks. Roster jersey numbers
 * and goalkeeper numbers are gathered once, then each goal is checked for scorer and assist
 * numbers missing from the scoring team's roster, for repeated or out-of-order assists, and for
 * scorer or assists who appear on penalties of their team at goal time. When
 * includePlusMinusChecks is set, the six on-ice numbers of each side also get roster, duplicate
 * and penalty checks. Each result carries a message code and the affected field keys.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using e_grep.Gamereport;

namespace e_grep.ErrorCheck
{
    public class GoalsChecker : IErrorChecker
    {
        /// <summary>
        /// Runs as an iterator, so no check executes until the caller enumerates, and results come
        /// out goal by goal in penalty-list and rule order.
        /// </summary>
        public IEnumerable<ErrorCheckResult> Check(CompleteGameReport gameReport, bool includePlusMinusChecks)
        {
            // Roster lists are built once up front and shared by every goal and every plus/minus
            // slot below.
            var jnrInRosterHome = gameReport.playersHome.Select(s => s.JerseyNumberInt).ToList();
            var jnrInRosterAway = gameReport.playersAway.Select(s => s.JerseyNumberInt).ToList();
            // Goalkeepers are recognised only by a position string of exactly "G" or "GK"; these
            // lists later keep goalkeeper offenders out of the active-penalty offender lists.
            var gkHome = gameReport.playersHome.Where(w => w.positionAsString == "G" || w.positionAsString=="GK").Select(s => s.JerseyNumberInt).ToList();
            var gkAway = gameReport.playersAway.Where(w => w.positionAsString == "G" || w.positionAsString == "GK").Select(s => s.JerseyNumberInt).ToList();

            foreach (clsGoal goal in gameReport.goals)
            {
                if (goal.scoredByHomeTeam)
                {
                    // A roster check runs only when that roster has players and the number is
                    // positive, so an empty roster or a number of 0 or below yields no 612–614
                    // result.
                    if (gameReport.playersHome.Count > 0 && goal.scoredBy > 0 && !jnrInRosterHome.Contains(goal.scoredBy))
                        yield return new GoalsCheckResult(gameReport, goal, "612", "G03");
                    if (gameReport.playersHome.Count > 0 && goal.assistBy > 0 && !jnrInRosterHome.Contains(goal.assistBy))
                        yield return new GoalsCheckResult(gameReport, goal, "613", "G04");
                    if (gameReport.playersHome.Count > 0 && goal.assist2By > 0 && !jnrInRosterHome.Contains(goal.assist2By))
                        yield return new GoalsCheckResult(gameReport, goal, "614", "G05");
                }
                else
                {
                    if (gameReport.playersAway.Count > 0 && goal.scoredBy > 0 && !jnrInRosterAway.Contains(goal.scoredBy))
                        yield return new GoalsCheckResult(gameReport, goal, "612", "G03");
                    if (gameReport.playersAway.Count > 0 && goal.assistBy > 0 && !jnrInRosterAway.Contains(goal.assistBy))
                        yield return new GoalsCheckResult(gameReport, goal, "613", "G04");
                    if (gameReport.playersAway.Count > 0 && goal.assist2By > 0 && !jnrInRosterAway.Contains(goal.assist2By))
                        yield return new GoalsCheckResult(gameReport, goal, "614", "G05");
                }

                // Scorer matching first or second assist gives 615 or 616; codes name both fields
                // involved.
                if (goal.scoredBy == goal.assistBy)
                    yield return new GoalsCheckResult(gameReport, goal, "615", "G03,G04");
                if (goal.scoredBy == goal.assist2By)
                    yield return new GoalsCheckResult(gameReport, goal, "616", "G03,G05");
                // A repeated assist is reported only when the first assist is set (above 0).
                if (goal.assistBy > 0 && goal.assistBy == goal.assist2By)
                    yield return new GoalsCheckResult(gameReport, goal, "617", "G04,G05");
                // A second assist without a first assist yields 618.
                if (goal.assistBy <= 0 && goal.assist2By > 0)
                    yield return new GoalsCheckResult(gameReport, goal, "618", "G04,G05");

                // Picks the goalkeepers of the scoring team, since the penalty lists below concern
                // that team.
                var theGKList = goal.scoredByHomeTeam ? gkHome : gkAway;
                // Lists offenders of the scoring team's penalties that started strictly before the
                // goal and are still running: endtime later than the goal, or endtime 0 or -1 with
                // start plus length later than the goal. Only penalties with servedBy -1 count,
                // goalkeeper offenders are left out, and types containing "MATCH", "GA-MI" or
                // "GAMI" are excluded. Example: start 600, length 120, endtime 0; a goal at 700
                // sees it active (720 > 700), a goal at 720 does not.
                var offender = gameReport.penalties.Where(w => (w.isHomeTeam==goal.scoredByHomeTeam && w.starttime< goal.gametime) && (w.endtime > goal.gametime || (w.endtime == 0 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime) || (w.endtime == -1 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime)) && w.servedBy == -1 && !theGKList.Contains(w.offender) && !(w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.offender).ToList();
                // Same running-penalty window as offender, but takes servedBy for every such
                // penalty, including -1 values, and does not exclude goalkeepers.
                var servedby = gameReport.penalties.Where(w =>  (w.isHomeTeam == goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.endtime > goal.gametime || (w.endtime == 0 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime) || (w.endtime == -1 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime)) && !(w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.servedBy).ToList();
                // The "MATCH"/"GA-MI"/"GAMI" lists have no end condition: any such penalty started
                // before the goal keeps its offender and server listed for the rest of the game.
                var offenderMATCHGAMI = gameReport.penalties.Where(w =>  (w.isHomeTeam == goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.offender).ToList();
                var servedbyMATCHGAMI = gameReport.penalties.Where(w =>  (w.isHomeTeam == goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.servedBy).ToList();

                // A scorer on a running penalty gives 619; on a "MATCH"-type list gives 619a.
                if (offender.Contains(goal.scoredBy) || servedby.Contains(goal.scoredBy))
                    yield return new GoalsCheckResult(gameReport, goal, "619", "G03");
                if (offenderMATCHGAMI.Contains(goal.scoredBy) || servedbyMATCHGAMI.Contains(goal.scoredBy))
                    yield return new GoalsCheckResult(gameReport, goal, "619a", "G03");
                // Assist checks require a positive number, so empty assists never match the lists.
                if (goal.assistBy > 0 && (offender.Contains(goal.assistBy) || servedby.Contains(goal.assistBy)))
                    yield return new GoalsCheckResult(gameReport, goal, "620", "G04");
                if (goal.assistBy > 0 && (offenderMATCHGAMI.Contains(goal.assistBy) || servedbyMATCHGAMI.Contains(goal.assistBy)))
                    yield return new GoalsCheckResult(gameReport, goal, "620a", "G04");
                if (goal.assist2By > 0 && (offender.Contains(goal.assist2By) || servedby.Contains(goal.assist2By)))
                    yield return new GoalsCheckResult(gameReport, goal, "621", "G05");
                if (goal.assist2By > 0 && (offenderMATCHGAMI.Contains(goal.assist2By) || servedbyMATCHGAMI.Contains(goal.assist2By)))
                    yield return new GoalsCheckResult(gameReport, goal, "621a", "G05");

                // Plus/minus block: the numbers in each dictionary are checked slot by slot, and
                // -1 in a slot is treated as empty and skipped by every check.
                if (includePlusMinusChecks)
                {
                    // Keys G08–G13 map the scoring side's six slots; the result for a failing slot
                    // reports its key as FieldName.
                    var pmTeamShotGoal = new Dictionary<string, int>
                {
                    { "G08", goal.pp1 },
                    { "G09", goal.pp2 },
                    { "G10", goal.pp3 },
                    { "G11", goal.pp4 },
                    { "G12", goal.pp5 },
                    { "G13", goal.pp6 },
                };

                    // Keys G14–G19 map the conceding side's six slots, checked against the other
                    // roster and the other team's penalties.
                    var pmTeamReceivedGoal = new Dictionary<string, int>
                {
                    { "G14", goal.np1 },
                    { "G15", goal.np2 },
                    { "G16", goal.np3 },
                    { "G17", goal.np4 },
                    { "G18", goal.np5 },
                    { "G19", goal.np6 },
                };

                    // Check if pmTeamShotGoal contains not only -1's
                    if (pmTeamShotGoal.Values.Any(x => x > -1) && !pmTeamShotGoal.Values.Contains(goal.scoredBy))
                        yield return new GoalsCheckResult(gameReport, goal, "629", "G08");

                    // Collects slot numbers seen so far; a later slot repeating a number gives 626
                    // on that later key only. Example: G08=12, G10=12 flags G10. A -1 is added to
                    // the list but never flagged.
                    var jnr = new List<int>();

                    foreach (var p in pmTeamShotGoal)
                    {
                        if (goal.scoredByHomeTeam)
                        {
                            // Scoring-side slots are checked against the scoring team's roster,
                            // with the same empty-roster skip as the scorer checks.
                            if (gameReport.playersHome.Count > 0 && p.Value > -1 && !jnrInRosterHome.Contains(p.Value))
                                yield return new GoalsCheckResult(gameReport, goal, "630", p.Key);
                        }
                        else
                        {
                            if (gameReport.playersAway.Count > 0 && p.Value > -1 && !jnrInRosterAway.Contains(p.Value))
                                yield return new GoalsCheckResult(gameReport, goal, "630", p.Key);
                        }
                        if (p.Value > -1 && jnr.Contains(p.Value))
                        {
                            yield return new GoalsCheckResult(gameReport, goal, "626", p.Key);
                        }
                        else
                        {
                            jnr.Add(p.Value);
                        }

                        // Reuses the scoring team's penalty lists built for this goal: 627 for
                        // running penalties, 628 for the "MATCH"-type ones.
                        if (p.Value > -1 && (offender.Contains(p.Value) || servedby.Contains(p.Value)))
                            yield return new GoalsCheckResult(gameReport, goal, "627", p.Key);
                        if (p.Value > -1 && (offenderMATCHGAMI.Contains(p.Value) || servedbyMATCHGAMI.Contains(p.Value)))
                            yield return new GoalsCheckResult(gameReport, goal, "628", p.Key);
                    }

                    // A fresh list makes duplicate detection per side, so one number on both sides
                    // is not flagged.
                    jnr = new List<int>();

                    foreach (var p in pmTeamReceivedGoal)
                    {
                        if (goal.scoredByHomeTeam)
                        {
                            // Conceding-side slots are checked against the opposite roster from
                            // the scoring-side loop.
                            if (gameReport.playersAway.Count > 0 && p.Value > -1 && !jnrInRosterAway.Contains(p.Value))
                                yield return new GoalsCheckResult(gameReport, goal, "630", p.Key);
                        }
                        else
                        {
                            if (gameReport.playersHome.Count > 0 && p.Value > -1 && !jnrInRosterHome.Contains(p.Value))
                                yield return new GoalsCheckResult(gameReport, goal, "630", p.Key);
                        }
                        if (p.Value > -1 && jnr.Contains(p.Value))
                        {
                            yield return new GoalsCheckResult(gameReport, goal, "626", p.Key);
                        }
                        else
                        {
                            jnr.Add(p.Value);
                        }

                        // Switches theGKList to the conceding team's goalkeepers; the scoring-side
                        // lists above are not used again for this goal.
                        theGKList = goal.scoredByHomeTeam ? gkAway : gkHome;
                        // Mirrors the four scoring-team lists for the conceding team, with the
                        // same time window, servedBy and type rules; they are built inside the
                        // slot loop, once per slot.
                        var offenderOtherTeam = gameReport.penalties.Where(w => (w.isHomeTeam == !goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.endtime > goal.gametime || (w.endtime == 0 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime) || (w.endtime == -1 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime)) && w.servedBy == -1 && !theGKList.Contains(w.offender) && !(w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.offender).ToList();
                        var servedbyOtherTeam = gameReport.penalties.Where(w => (w.isHomeTeam == !goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.endtime > goal.gametime || (w.endtime == 0 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime) || (w.endtime == -1 && (w.starttime + w.penaltyLengthSeconds) > goal.gametime)) && !(w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.servedBy).ToList();
                        var offenderMATCHGAMIOtherTeam = gameReport.penalties.Where(w => (w.isHomeTeam == !goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.offender).ToList();
                        var servedbyMATCHGAMIOtherTeam = gameReport.penalties.Where(w => (w.isHomeTeam == !goal.scoredByHomeTeam && w.starttime < goal.gametime) && (w.penaltyType.Contains("MATCH") || w.penaltyType.Contains("GA-MI") || w.penaltyType.Contains("GAMI"))).Select(s => s.servedBy).ToList();

                        if (p.Value > -1 && (offenderOtherTeam.Contains(p.Value) || servedbyOtherTeam.Contains(p.Value)))
                            yield return new GoalsCheckResult(gameReport, goal, "627", p.Key);
                        if (p.Value > -1 && (offenderMATCHGAMIOtherTeam.Contains(p.Value) || servedbyMATCHGAMIOtherTeam.Contains(p.Value)))
                            yield return new GoalsCheckResult(gameReport, goal, "628", p.Key);
                    }
                }
            }
        }
    }

    /// <summary>
    /// Goal-level result: always Error severity with category "GOAL". The message is a code string
    /// and FieldName is a single key or comma-joined keys such as "G03,G04".
    /// </summary>
    public class GoalsCheckResult : ErrorCheckResult
    {
        public clsGoal Goal { get; }

        public string FieldName { get; }

        public GoalsCheckResult(CompleteGameReport gameReport, clsGoal goal, string message, string fieldname)
            : base(gameReport, ErrorSeverity.Error, message, "GOAL")
        {
            Goal = goal;
            FieldName = fieldname;
        }
    }
}
