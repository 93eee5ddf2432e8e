/*
 * Holds one team's statistics for one game. It covers goals, lead and comeback flags,
 * special-teams counts and times, shots per period, faceoffs per zone, penalties, time by score
 * state and strength, result counters and attendance. Every column is nullable and stored as
 * given. The class links to Game, Team and GameReport and derives nothing.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class BoxscoreTeam
    {
        public int Id { get; set; }

        public Nullable<int> GameId { get; set; }

        public Nullable<int> TeamId { get; set; }

        public Nullable<int> GameReportId { get; set; }

        public Nullable<int> GoalsScored { get; set; }

        public Nullable<int> GoalsReceived { get; set; }

        public Nullable<int> ScoredFirstGoal { get; set; }

        public Nullable<int> WonAfterTrailing { get; set; }

        public Nullable<int> LostAfterLeading { get; set; }

        public Nullable<int> WonAfterLeadingAfterPeriodOne { get; set; }

        public Nullable<int> WonAfterLeadingAfterPeriodTwo { get; set; }

        /// <summary>
        /// Success and total counts are stored side by side; a rate such as 3 powerplay successes
        /// out of 12 gives 25%, but the caller must handle a null or zero PowerplayTotal.
        /// </summary>
        public Nullable<int> PowerplaySuccesses { get; set; }

        public Nullable<int> PowerplayTotal { get; set; }

        public Nullable<int> TimeOnPowerplay { get; set; }

        public Nullable<int> PenaltykillSuccesses { get; set; }

        public Nullable<int> PenaltykillTotal { get; set; }

        public Nullable<int> TimeOnPenaltykill { get; set; }

        public Nullable<int> PowerplayGoalsAgainst { get; set; }

        public Nullable<int> ShortHandedGoalsFor { get; set; }

        public Nullable<int> ShortHandedGoalsAgainst { get; set; }

        /// <summary>
        /// ShotsOnGoalTotal is not computed from the period columns; with periods of 10, 8 and 12
        /// and OT null, lifted addition gives null rather than 30, so a stored total and a sum can
        /// differ.
        /// </summary>
        public Nullable<int> ShotsOnGoalTotal { get; set; }

        public Nullable<int> ShotsAgainstTotal { get; set; }

        public Nullable<int> ShotsOnGoalPeriod1 { get; set; }

        public Nullable<int> ShotsAgainstPeriod1 { get; set; }

        public Nullable<int> ShotsOnGoalPeriod2 { get; set; }

        public Nullable<int> ShotsAgainstPeriod2 { get; set; }

        public Nullable<int> ShotsOnGoalPeriod3 { get; set; }

        public Nullable<int> ShotsAgainstPeriod3 { get; set; }

        public Nullable<int> ShotsOnGoalOT { get; set; }

        public Nullable<int> ShotsAgainstOT { get; set; }

        /// <summary>
        /// The zone counts and the won and lost totals are separate columns, and nothing here
        /// checks that the three zones add up to the totals.
        /// </summary>
        public Nullable<int> FaceoffsWonTotal { get; set; }

        public Nullable<int> FaceoffsLostTotal { get; set; }

        public Nullable<int> FaceoffsWonDefensiveZone { get; set; }

        public Nullable<int> FaceoffsLostDefensiveZone { get; set; }

        public Nullable<int> FaceoffsWonNeutralZone { get; set; }

        public Nullable<int> FaceoffsLostNeutralZone { get; set; }

        public Nullable<int> FaceoffsWonOffensiveZone { get; set; }

        public Nullable<int> FaceoffsLostOffensiveZone { get; set; }

        public Nullable<int> PenaltySeconds { get; set; }

        public Nullable<int> PenaltyMinor { get; set; }

        public Nullable<int> PenaltyMajor { get; set; }

        public Nullable<int> PenaltyMisconduct { get; set; }

        public Nullable<int> PenaltyGameMisconduct { get; set; }

        public Nullable<int> PenaltyMatchPenalty { get; set; }

        /// <summary>
        /// TimeLeading, TimeTied and TimeTrailing are stored separately, with no check that they
        /// add up to the game length.
        /// </summary>
        public Nullable<int> TimeLeading { get; set; }

        public Nullable<int> TimeTied { get; set; }

        public Nullable<int> TimeTrailing { get; set; }

        public Nullable<int> FiveOnFiveStrengthGoalsFor { get; set; }

        public Nullable<int> FiveOnFiveStrengthGoalsAgainst { get; set; }

        public Nullable<int> WonWhileOutshootingOpponent { get; set; }

        /// <summary>
        /// The result counters are independent nullable columns, so a row may have several of them
        /// set or none.
        /// </summary>
        public Nullable<int> GameWins { get; set; }

        public Nullable<int> GameWinsOvertime { get; set; }

        public Nullable<int> GameWinsShootout { get; set; }

        public Nullable<int> GameTies { get; set; }

        public Nullable<int> GamesLostOvertime { get; set; }

        public Nullable<int> GamesLostShootout { get; set; }

        public Nullable<int> GamesLost { get; set; }

        public Nullable<int> Attendance { get; set; }

        /// <summary>
        /// The strength-time columns cover even, plus-one, plus-two, minus-one and minus-two play,
        /// and they too are stored without being checked against each other.
        /// </summary>
        public Nullable<int> GameStrengthEvenTime { get; set; }

        public Nullable<int> GameStrengthPlusOneTime { get; set; }

        public Nullable<int> GameStrengthPlusTwoTime { get; set; }

        public Nullable<int> GameStrengthMinusOneTime { get; set; }

        public Nullable<int> GameStrengthMinusTwoTime { get; set; }

        public virtual GameReport GameReport { get; set; }

        public virtual Team Team { get; set; }

        public virtual Game Game { get; set; }
    }
}
