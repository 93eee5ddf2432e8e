/*
 * Holds one team's totals within a division: results split by regulation, overtime and shootout,
 * goals, shutouts, special teams, penalties, time by score state, streaks, recent form, faceoffs
 * by zone and time at each game strength. All figures are nullable and are plain stored values;
 * nothing here derives one from another.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StatsLineTeam
    {
        public int Id { get; set; }

        public int? DivisionId { get; set; } 

        public int? TeamId { get; set; } 

        public int? OfficialState { get; set; } 

        public int? GamesPlayed { get; set; } 

        public int? GameWins { get; set; } 

        public int? GameWinsOvertime { get; set; } 

        public int? GameWinsShootout { get; set; } 

        public int? GameTies { get; set; } 

        public int? GamesLostOvertime { get; set; } 

        public int? GamesLostShootout { get; set; } 

        public int? GamesLost { get; set; } 

        public int? GoalsFor { get; set; } 

        public int? GoalsAgainst { get; set; } 

        /// <summary>
        /// WinPercentage is stored, not calculated from GameWins and GamesPlayed, and its scale is
        /// not fixed by this class, so readers must not assume 0 to 1 or 0 to 100.
        /// </summary>
        public decimal? WinPercentage { get; set; } 

        public int? ShutOutsFor { get; set; } 

        public int? ShutOutsAgainst { get; set; } 

        /// <summary>
        /// ScoredFirstGoalPercentage and PointPercentage are likewise stored decimals with no scale
        /// or formula set here.
        /// </summary>
        public decimal? ScoredFirstGoalPercentage { get; set; } 

        public int? WonAfterTrailing { get; set; } 

        public int? LostAfterLeading { get; set; } 

        public int? WonAfterLeadingAfterPeriodOne { get; set; } 

        public int? WonAfterLeadingAfterPeriodTwo { get; set; } 

        /// <summary>
        /// Power-play and penalty-kill figures come as successes, totals and time; any rate must be
        /// derived by the reader, guarding against a null or zero total.
        /// </summary>
        public int? PowerplaySuccesses { get; set; } 

        public int? PowerplayTotal { get; set; } 

        public int? TimeOnPowerplay { get; set; } 

        public int? PenaltykillSuccesses { get; set; } 

        public int? PenaltykillTotal { get; set; } 

        public int? TimeOnPenaltykill { get; set; } 

        public int? PowerplayGoalsAgainst { get; set; } 

        public int? ShortHandedGoalsFor { get; set; } 

        public int? ShortHandedGoalsAgainst { get; set; } 

        public int? ShotsOnGoal { get; set; } 

        public int? ShotsAgainst { get; set; } 

        public int? PenaltySeconds { get; set; } 

        public int? PenaltyMinor { get; set; } 

        public int? PenaltyMajor { get; set; } 

        public int? PenaltyMisconduct { get; set; } 

        public int? PenaltyGameMisconduct { get; set; } 

        public int? PenaltyMatchPenalty { get; set; } 

        /// <summary>
        /// TimeLeading, TimeTied and TimeTrailing are stored separately; nothing checks that they
        /// add up to total playing time.
        /// </summary>
        public int? TimeLeading { get; set; } 

        public int? TimeTied { get; set; } 

        public int? TimeTrailing { get; set; } 

        /// <summary>
        /// The five streak counters are independent fields; updating one does not reset or change
        /// another.
        /// </summary>
        public int? WinningStreak { get; set; } 

        public int? UnbeatenStreak { get; set; } 

        public int? NotVictoriousStreak { get; set; } 

        public int? LosingStreak { get; set; } 

        public int? OvertimeStreak { get; set; } 

        public decimal? PointPercentage { get; set; } 

        public int? FiveOnFiveStrengthGoalsFor { get; set; } 

        public int? FiveOnFiveStrengthGoalsAgainst { get; set; } 

        public int? GamesWonWhileOutshootingOpponent { get; set; } 

        /// <summary>
        /// LastFiveGames and LastTenGames are free strings whose format this class does not define
        /// or check.
        /// </summary>
        public string LastFiveGames { get; set; } 

        public string LastTenGames { get; set; } 

        /// <summary>
        /// Zone faceoff counts are kept beside the overall totals; nothing enforces that the
        /// defensive, neutral and offensive counts add up to FaceoffsWonTotal or FaceoffsLostTotal.
        /// </summary>
        public int? FaceoffsWonTotal { get; set; } 

        public int? FaceoffsLostTotal { get; set; } 

        public int? FaceoffsWonDefensiveZone { get; set; } 

        public int? FaceoffsLostDefensiveZone { get; set; } 

        public int? FaceoffsWonNeutralZone { get; set; } 

        public int? FaceoffsLostNeutralZone { get; set; } 

        public int? FaceoffsWonOffensiveZone { get; set; } 

        public int? FaceoffsLostOffensiveZone { get; set; } 

        /// <summary>
        /// The game strength times are separate stored counts, one per strength, and no total of
        /// them is kept here.
        /// </summary>
        public int? GameStrengthEvenTime { get; set; } 

        public int? GameStrengthPlusOneTime { get; set; } 

        public int? GameStrengthPlusTwoTime { get; set; } 

        public int? GameStrengthMinusOneTime { get; set; } 

        public int? GameStrengthMinusTwoTime { get; set; }

        public virtual Division Division { get; set; } 
        
        public virtual Team Team { get; set; }
    }
}
