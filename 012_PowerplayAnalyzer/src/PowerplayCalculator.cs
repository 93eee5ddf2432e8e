/*
 * Computes powerplay and penalty kill statistics for both teams from a game's penalties and goals.
 * Analyze splits a single span from 0 to the game end by each penalty in turn, which yields a
 * sorted timeline of spans with constant bench counts. It then links goals and spans to each other
 * and to the penalties, which changes the passed Goal and Penalty objects. Opportunities,
 * successes, shorthanded goals and strength durations are read off that timeline, and the penalty
 * kill figures mirror the opponent's powerplay.
 */
using e_grep.Gamereport;
using System;
using System.Collections.Generic;
using System.Linq;

namespace PowerplayAnalyzer
{
    public enum PenaltyLengthEnum
    {
        MINOR, MAJOR
    }

    public class PowerplayCalculator
    {
        private List<Penalty> Penalties { get; set; }

        private List<Goal> Goals { get; set; }

        private GameTime GameEndTime { get; set; }

        public PowerplayCalculator()
        {
        }

        public PowerplayCalculationResult Analyze(List<Penalty> penalties, List<Goal> goals, GameTime gameEndTime)
        {
            var result = new PowerplayCalculationResult();

            //Starter situation from 0:00 to game end time
            List<GameSituation> gameSituations = new List<GameSituation>();
            // The game starts as one span at 0:0 with no active penalties.
            gameSituations.Add(GameSituation.GetStartSituation(gameEndTime));

            result.HomeResult = new PowerplayTeamAnalysis();
            result.AwayResult = new PowerplayTeamAnalysis();

            // get situations
            foreach (var pen in penalties)
            {
                // Each penalty raises its team's bench count where it overlaps a span, and
                // overlaps stack. For example, home minors at 600 and 660 give 600–660 at 1:0,
                // 660–720 at 2:0 and 720–780 at 1:0.
                gameSituations = this.CalcNewSituations(gameSituations, pen);
            }

            // Add goals
            this.AddGoals(goals, gameSituations);
            // Both links must follow all the splits, because splitting replaces span objects and
            // anything linked earlier would point at discarded spans.
            this.AddSituationsToPenalties(gameSituations);

            // A penalty counts once if any span containing it leaves the other team with fewer
            // players on the bench; a home and an away minor at the same time leave 1:1 and count
            // for neither team.
            result.HomeResult.PowerplayOpportunities = penalties.Count(p => !p.AgainstHomeTeam && gameSituations.Any(gs => gs.HomeTeamPlayersOnBench < gs.AwayTeamPlayersOnBench && gs.ActivePenalties.Contains(p)));
            result.AwayResult.PowerplayOpportunities = penalties.Count(p => p.AgainstHomeTeam && gameSituations.Any(gs => gs.HomeTeamPlayersOnBench > gs.AwayTeamPlayersOnBench && gs.ActivePenalties.Contains(p)));

            // goals by the home team during powerplay
            var homePowerplays = gameSituations.Where(gs => gs.AwayTeamPlayersOnBench > gs.HomeTeamPlayersOnBench).ToList();
            // A goal belongs to a span when start < time <= end. It counts only if some active
            // penalty was cut short, is a major still running after the goal, or ends at the goal
            // while another penalty is active. So a goal at 700 during a full minor from 600 to
            // 720 does not count, but the same minor given with end 700 does.
            var homePowerplayGoals = goals
                .Where(g => g.ScoredByHomeTeam && homePowerplays.Any(s => s.StartTime < g.Gametime && s.EndTime >= g.Gametime && s.ActivePenalties.Any(penalty =>
                    (penalty.IsShorterThanCalled) ||
                    ((penalty.PenaltyLength == PenaltyLengthEnum.MAJOR) && (penalty.EndTime > g.Gametime)) ||
                    (penalty.EndTime == g.Gametime && s.ActivePenalties.Any(p1 => p1 != penalty))
                    ))).ToList();
            result.HomeResult.PowerplaySuccesses = homePowerplayGoals.Count;

            // Adds one opportunity per powerplay goal where an away major still has a
            // home-advantage span ending after the goal and no away minor is active.
            var homeAdditionalOpportunities = homePowerplayGoals.Count(goal =>
                goal.Penalties.Any(p => p.PenaltyLength == PenaltyLengthEnum.MAJOR && !p.AgainstHomeTeam && p.HasOpportunityAfter(goal, true)) &&
                !goal.Penalties.Any(p => p.PenaltyLength == PenaltyLengthEnum.MINOR && !p.AgainstHomeTeam));
            result.HomeResult.PowerplayOpportunities += homeAdditionalOpportunities;

            // goals by the away team during powerplay
            var awayPowerplays = gameSituations.Where(gs => gs.AwayTeamPlayersOnBench < gs.HomeTeamPlayersOnBench).ToList();
            // Mirrors the home calculation with the bench comparison reversed.
            var awayPowerplayGoals = goals
                .Where(g => !g.ScoredByHomeTeam && awayPowerplays.Any(s => s.StartTime < g.Gametime && s.EndTime >= g.Gametime && s.ActivePenalties.Any(penalty =>
                    (penalty.IsShorterThanCalled) ||
                    ((penalty.PenaltyLength == PenaltyLengthEnum.MAJOR) && (penalty.EndTime > g.Gametime)) ||
                    (penalty.EndTime == g.Gametime && s.ActivePenalties.Any(p1 => p1 != penalty))
                    ))).ToList();
            result.AwayResult.PowerplaySuccesses = awayPowerplayGoals.Count;

            var awayAdditionalOpportunities = awayPowerplayGoals.Count(goal =>
                goal.Penalties.Any(p => p.PenaltyLength == PenaltyLengthEnum.MAJOR && p.AgainstHomeTeam && p.HasOpportunityAfter(goal, false)) &&
                !goal.Penalties.Any(p => p.PenaltyLength == PenaltyLengthEnum.MINOR && p.AgainstHomeTeam));
            result.AwayResult.PowerplayOpportunities += awayAdditionalOpportunities;

            // Each team's penalty kill is the other team's power play turned around.
            result.HomeResult.PenaltykillOpportunities = result.AwayResult.PowerplayOpportunities;
            // For example, 5 away opportunities with 2 away powerplay goals give 3 home kills.
            result.HomeResult.PenaltykillSuccesses = result.AwayResult.PowerplayOpportunities - result.AwayResult.PowerplaySuccesses;
            result.AwayResult.PenaltykillOpportunities = result.HomeResult.PowerplayOpportunities;
            result.AwayResult.PenaltykillSuccesses = result.HomeResult.PowerplayOpportunities - result.HomeResult.PowerplaySuccesses;

            // shorthanded goals
            result.HomeResult.ShortHandedGoals = goals.Count(g => g.ScoredByHomeTeam &&
                awayPowerplays.Any(s => s.StartTime < g.Gametime && s.EndTime >= g.Gametime));
            // A goal is shorthanded when scored in a span where the scoring team has more players
            // on the bench, using the same time window but no penalty clause.
            result.AwayResult.ShortHandedGoals = goals.Count(g => !g.ScoredByHomeTeam &&
                homePowerplays.Any(s => s.StartTime < g.Gametime && s.EndTime >= g.Gametime));

            // situations for chart
            var situs = gameSituations.GroupBy(s => new { H = s.HomeTeamPlayersOnBench, A = s.AwayTeamPlayersOnBench }).ToList();
            // Groups are keyed by exact bench counts, so 1:0 and 2:1 stay separate entries even
            // though both give home a surplus of −1.
            result.HomeResult.GameStrengthSituations = situs.Select(g => new GameStrengthSituation
            {
                SurplusPlayersOnIce = g.Key.A - g.Key.H,
                DurationInSeconds = g.Sum(e => e.Duration)
            }).ToList();
            // Uses the same groups as the home list with the sign reversed.
            result.AwayResult.GameStrengthSituations = situs.Select(g => new GameStrengthSituation
            {
                SurplusPlayersOnIce = g.Key.H - g.Key.A,
                DurationInSeconds = g.Sum(e => e.Duration)
            }).ToList();

            // Exposes the timeline without the penalty and goal links.
            result.GameSituations = new List<GameSituationEssential>();
            foreach (var sit in gameSituations)
            {
                var gse = new GameSituationEssential()
                {
                    StartTime = sit.StartTime,
                    EndTime = sit.EndTime,
                    HomeTeamPlayersOnBench = sit.HomeTeamPlayersOnBench,
                    AwayTeamPlayersOnBench = sit.AwayTeamPlayersOnBench
                };
                result.GameSituations.Add(gse);
            }

            return result;
        }

        /// <summary>
        /// Each penalty receives its active spans in timeline order, which HasOpportunityAfter and
        /// GoalsDuringPenalty rely on.
        /// </summary>
        private void AddSituationsToPenalties(List<GameSituation> gameSituations)
        {
            foreach (var s in gameSituations)
            {
                foreach (var pen in s.ActivePenalties)
                    pen.SituationsDuringPenalty.Add(s);
            }
        }

        /// <summary>
        /// The first span ending at or after the goal takes it, matching the start-exclusive,
        /// end-inclusive window in Analyze: a goal at 600 goes to a span from 0 to 600, not to one
        /// from 600 to 720. A goal after the game end finds no span and keeps a null Situation.
        /// </summary>
        private void AddGoals(List<Goal> goals, List<GameSituation> gameSituations)
        {
            foreach (var goal in goals)
            {
                // we need to select associated situation
                var sit = gameSituations
                    .Where(s => s.EndTime >= goal.Gametime)
                    .FirstOrDefault();
                if (sit != null)
                {
                    sit.GoalsDuringSituation.Add(goal);
                    goal.Situation = sit;
                }
            }
        }

        /// <summary>
        /// Splits each span in order, so the new list stays sorted with no gaps.
        /// </summary>
        private List<GameSituation> CalcNewSituations(List<GameSituation> gameSituations, Penalty penalty)
        {
            List<GameSituation> result = new List<GameSituation>();
            foreach (var s in gameSituations)
                result.AddRange(s.SplitBy(penalty));
            return result;
        }
    }
}
