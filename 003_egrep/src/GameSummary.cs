/*
 * Collects a game's goals, penalties, shot counts and goalkeeper assignments into one summary
 * object and answers count queries over them by team, period and game strength. Goals are passed
 * in once at construction and copied; each read of GameSummaryGoals projects them again, resolving
 * each goal's period from its game time through the settings object. Penalties, shots and
 * goalkeeper data are not filled here: callers add to the public lists after construction, and the
 * query methods read whatever those lists hold at call time. In the period codes, below 10 is
 * regular, 10 through 98 is overtime and 99 and above is shootout.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using e_grep.Gamereport;
using e_grep.Timing;

namespace e_grep
{
    public class GameSummary
    {
        /// <summary>
        /// Private copy of the goals given to the constructor; nothing in this class changes it
        /// afterwards.
        /// </summary>
        private List<clsGoal> goals;
        /// <summary>
        /// Used on every read of GameSummaryGoals to turn a goal's game time into a period number.
        /// </summary>
        private EgrepSettings settings;

        /// <summary>
        /// Built anew on each get, so every call of GetGoalsByPeriod projects and period-resolves
        /// all goals again, and edits to the returned list are not kept. GoaltenderInCharge is
        /// always UNDEFINED in this projection.
        /// </summary>
        public List<GameSummaryGoal> GameSummaryGoals
        {
            get
            {
                return goals
                    .Select(g => new GameSummaryGoal()
                    {
                        ScoredByHomeTeam = g.scoredByHomeTeam,
                        GameStrength = g.gameStrength,
                        Period = settings.GetPeriodFromGametime((GameTime) g.gametime),  
                        GoaltenderInCharge = Goaltender.UNDEFINED
                    })
                    .ToList();
            }
        }

        public List<GameSummaryPenalty> ListOfPenalties { get; set; }
        public List<GameSummaryShotsAgainstPerPeriod> ListOfShotAgainstPerPeriod { get; set; }
        public GoalkeeperSquad GoalkeepersHome { get; set; } 
        public GoalkeeperSquad GoalkeepersAway { get; set; } 
        public List<GoalkeeperOnIcePeriod> GoalkeepersOnIcePerPeriodHome { get; set; }
        public List<GoalkeeperOnIcePeriod> GoalkeepersOnIcePerPeriodAway { get; set; }

        /// <summary>
        /// The goals sequence is copied into a new list, so later changes to the caller's
        /// collection are not seen, and a null sequence makes the List constructor throw. All other
        /// collections start empty and non-null, so callers can add to them at once.
        /// </summary>
        public GameSummary(EgrepSettings settings, IEnumerable<clsGoal> goals)
        {
            this.settings = settings;
            this.goals = new List<clsGoal>(goals);
            this.ListOfPenalties = new List<GameSummaryPenalty>();
            this.ListOfShotAgainstPerPeriod = new List<GameSummaryShotsAgainstPerPeriod>();
            this.GoalkeepersHome = new GoalkeeperSquad();
            this.GoalkeepersAway = new GoalkeeperSquad();
            this.GoalkeepersOnIcePerPeriodHome = new List<GoalkeeperOnIcePeriod>();
            this.GoalkeepersOnIcePerPeriodAway = new List<GoalkeeperOnIcePeriod>();

            // Seeds one on-ice record per period code for each team: periods 1 to 4, code 11 and
            // code 99. Each team gets its own objects, so adding a goalkeeper to a home period
            // leaves the matching away entry unchanged.
            List<int> periodsToCreate = new List<int>() {1, 2, 3, 4, 11, 99};
            foreach (var period in periodsToCreate)
            {
                this.GoalkeepersOnIcePerPeriodHome.Add(new GoalkeeperOnIcePeriod(period));
                this.GoalkeepersOnIcePerPeriodAway.Add(new GoalkeeperOnIcePeriod(period));
            }
        }

        /// <summary>
        /// Counts goals by one team, optionally narrowed to a period and to a strength class. Only
        /// the sign of gameStrength matters: any negative value selects goals with negative
        /// strength, any positive value selects positive ones, and 0 selects even ones. A null
        /// period means all periods, 10 means codes 11 through 98, and any other value must match
        /// exactly. Example: period 10 with gameStrength 3 counts the team's goals in periods 11 to
        /// 98 whose strength is above zero; a goal in period 99 is not included.
        /// </summary>
        public int GetGoalsByPeriod(bool scoredByHomeTeam, int? period = null, int? gameStrength = null)
        {
            if (gameStrength == null)
            {
                if (period == null)
                {
                    return GameSummaryGoals.Where(g => g.ScoredByHomeTeam == scoredByHomeTeam).Count();
                }
                else if(period == 10)
                {
                    // Code 10 itself is never matched by this filter, only 11 to 98, so a goal
                    // whose period resolves to 10 appears only in the all-period total.
                    return GameSummaryGoals.Where(g =>
                    g.ScoredByHomeTeam == scoredByHomeTeam &&
                    g.Period >= 11 &&
                    g.Period <= 98).Count();
                }
                else
                {
                    return GameSummaryGoals.Where(g =>
                    g.ScoredByHomeTeam == scoredByHomeTeam &&
                    g.Period == period).Count();
                }
            }
            else
            {
                if (gameStrength < 0)//Short handed goal
                {
                    if (period == null)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.GameStrength < 0).Count();
                    }
                    else if (period == 10)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period >= 11 &&
                        g.Period <= 98 &&
                        g.GameStrength < 0).Count();
                    }
                    else
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period == period &&
                        g.GameStrength < 0).Count();
                    }
                }
                else if(gameStrength > 0) //power play goal
                {
                    if (period == null)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.GameStrength > 0).Count();
                    }
                    else if (period == 10)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period >= 11 &&
                        g.Period <= 98 &&
                        g.GameStrength > 0).Count();
                    }
                    else
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period == period &&
                        g.GameStrength > 0).Count();
                    }
                }
                else //even strength
                {
                    if (period == null)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.GameStrength == 0).Count();
                    }
                    else if (period == 10)
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period >= 11 &&
                        g.Period <= 98 &&
                        g.GameStrength == 0).Count();
                    }
                    else
                    {
                        return GameSummaryGoals.Where(g =>
                        g.ScoredByHomeTeam == scoredByHomeTeam &&
                        g.Period == period &&
                        g.GameStrength == 0).Count();
                    }
                }
            }
        }

        /// <summary>
        /// Sums penalty lengths in seconds against one team, using the same period rules as
        /// GetGoalsByPeriod: null for all periods, 10 for codes 11 to 98, otherwise an exact match.
        /// An empty list or no matches gives 0. Example: penalties of 120 and 300 seconds in period
        /// 2 against the home team return 420 for (true, 2).
        /// </summary>
        public int GetPenaltySecondsByPeriod(bool againstHomeTeam, int? period = null)
        {
            if (period == null)
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam)
                    .Sum(p => p.PenaltyLengthInSeconds);
            }
            else if(period == 10)
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam &&
                    p.Period >= 11 &&
                    p.Period <= 98)
                    .Sum(p => p.PenaltyLengthInSeconds);
            }
            else
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam &&
                    p.Period == period)
                    .Sum(p => p.PenaltyLengthInSeconds);
            }
        }

        /// <summary>
        /// Uses the same filters as GetPenaltySecondsByPeriod but counts entries instead of summing
        /// lengths, so two 120-second penalties give 2 here and 240 there.
        /// </summary>
        public int GetPenaltyCountByPeriod(bool againstHomeTeam, int? period = null)
        {
            if (period == null)
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam)
                    .Count();
            }
            else if (period == 10)
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam &&
                    p.Period >= 11 &&
                    p.Period <= 98)
                    .Count();
            }
            else
            {
                return ListOfPenalties
                    .Where(p => p.AgainstHomeTeam == againstHomeTeam &&
                    p.Period == period)
                    .Count();
            }
        }
    }

    public class GameSummaryGoal
    {
        public bool ScoredByHomeTeam { get; set; }
        public Goaltender GoaltenderInCharge { get; set; }
        public int Period { get; set; }
        /// <summary>
        /// Derived from Period on each read: below 10 is REGULAR, 10 to 98 is OVERTIME, and 99 and
        /// above is SHOOTOUT. For example, 4 is REGULAR and 11 is OVERTIME.
        /// </summary>
        public PeriodType PeriodType
        {
            get
            {
                if (Period < 10)
                    return PeriodType.REGULAR;
                else if (Period < 99)
                    return PeriodType.OVERTIME;
                else
                    return PeriodType.SHOOTOUT;
            }
        }
        /// <summary>
        /// A signed value; GetGoalsByPeriod uses only its sign to sort goals into negative, zero
        /// and positive strength.
        /// </summary>
        public int GameStrength { get; set; }
    }

    public class GoalkeeperSquad
    {
        public int? PrimaryGoalkeeper { get; set; }
        public int? SecondaryGoalkeeper { get; set; }
        public int? EmergencyGoalkeeper { get; set; }
    }

    public class GoalkeeperOnIcePeriod
    {
        public int Period { get; set; }
        /// <summary>
        /// Uses the same thresholds as GameSummaryGoal.PeriodType, but the two are computed
        /// separately, so both need the same change to keep classifying period codes alike.
        /// </summary>
        public PeriodType PeriodType
        {
            get
            {
                if (Period < 10)
                    return PeriodType.REGULAR;
                else if (Period < 99)
                    return PeriodType.OVERTIME;
                else
                    return PeriodType.SHOOTOUT;
            }
        }

        /// <summary>
        /// A set, so adding the same goalkeeper name twice for one period keeps a single entry; the
        /// default string comparison is case-sensitive.
        /// </summary>
        public HashSet<string> Goalkeepers { get; set; }

        public GoalkeeperOnIcePeriod(int period)
        {
            Period = period;
            Goalkeepers = new HashSet<string>();
        }
    }

    public class GameSummaryPenalty
    {
        public bool AgainstHomeTeam { get; set; }
        public int Period { get; set; }
        public int PenaltyLengthInSeconds { get; set; }
    }

    /// <summary>
    /// One row of shot statistics for a period, which callers add to
    /// GameSummary.ListOfShotAgainstPerPeriod; this class does no arithmetic between shots, saves
    /// and goals.
    /// </summary>
    public class GameSummaryShotsAgainstPerPeriod
    {
        private int shotsAgainst;
        private int saves;
        private int goalsAgainst;

        public int Period { get; set; }
        public int ShotsAgains { get; set; }
        public int Saves { get; set; }
        public int GoalsAgainst { get; set; }
        public Goaltender GoaltenderInCharge { get; set; }
    }

    /// <summary>
    /// Display data for one goal, carrying both raw seconds and a preformatted time string; nothing
    /// here keeps the two consistent.
    /// </summary>
    public class GoalHighlight
    {
        public int GametimeSeconds { get; set; }
        public string GametimeMMSS { get; set; }
        public string Score { get; set; }
        public bool ScoredByHome { get; set; }
        public HighlightPlayerData Scorer { get; set; }
        public HighlightPlayerData Assist { get; set; }
        public HighlightPlayerData Assist2 { get; set; }
    }

    /// <summary>
    /// Penalty display data that, like GoalHighlight, stores time as both seconds and text, with a
    /// separate player for the offender and for the one serving.
    /// </summary>
    public class PenaltyHighlight
    {
        public int GametimeSeconds { get; set; }
        public string GametimeMMSS { get; set; }
        public bool AgainstHomeTeam { get; set; }
        public HighlightPlayerData Offender { get; set; }
        public HighlightPlayerData ServedBy { get; set; }
        public string Offense { get; set; }
        public int DurationSeconds { get; set; }
    }

    public class PeriodHighlight
    {
        public int Period { get; set; }
        public string EventName { get; set; }
        public string EventFullname { get; set; }
    }

    public class HighlightPlayerData
    {
        public string JerseyNr { get; set; }
        public int? Id { get; set; }

        /// <summary>
        /// The only constructor requires both values; id may be null while a jersey number is still
        /// given.
        /// </summary>
        public HighlightPlayerData(string jnr, int? id)
        {
            JerseyNr = jnr;
            Id = id;
        }
    }
}
