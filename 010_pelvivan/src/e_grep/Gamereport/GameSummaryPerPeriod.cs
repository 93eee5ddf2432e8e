
/*
 * Holds one period's per-team statistics as home and away integer pairs. Each pair is also exposed
 * as a read-only "home:away" string, rebuilt from its two counters on every read, so only the
 * integers need to be set.
 */
namespace e_grep.Gamereport
{
    public class GameSummaryPerPeriod
    {
        public int Period { get; set; }

        public int GoalsScoredHome { get; set; }
        public int GoalsScoredAway { get; set; }
        /// <summary>
        /// With GoalsScoredHome 2 and GoalsScoredAway 1 this yields "2:1"; the other combined
        /// strings follow the same pattern.
        /// </summary>
        public string GoalsScored { get { return string.Format("{0}:{1}", GoalsScoredHome, GoalsScoredAway); } }

        public int ShotsOnGoalHome { get; set; }
        public int ShotsOnGoalAway { get; set; }
        public string ShotsOnGoal { get { return string.Format("{0}:{1}", ShotsOnGoalHome, ShotsOnGoalAway); } }

        public int PenaltyMinutesHome { get; set; }
        public int PenaltyMinutesAway { get; set; }
        public string PenaltyMinutes { get { return string.Format("{0}:{1}", PenaltyMinutesHome, PenaltyMinutesAway); } }

        public int PowerplayGoalsForHome { get; set; }
        public int PowerplayGoalsForAway { get; set; }
        public string PowerplayGoalsFor { get { return string.Format("{0}:{1}", PowerplayGoalsForHome, PowerplayGoalsForAway); } }

        public int ShortHandedGoalsForHome { get; set; }
        public int ShortHandedGoalsForAway { get; set; }
        public string ShortHandedGoalsFor { get { return string.Format("{0}:{1}", ShortHandedGoalsForHome, ShortHandedGoalsForAway); } }

        /// <summary>
        /// The two goalkeeper save counts have no combined string form.
        /// </summary>
        public int GoalkeeperSaveHomePrimary { get; set; }
        public int GoalkeeperSaveHomeSecondary { get; set; }
    }
}
