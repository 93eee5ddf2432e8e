/*
 * Holds one person's line for one game and team: lineup data, ice time, goalkeeper figures,
 * scoring, penalties, faceoffs, hits and the game result, each as a nullable column. It links to
 * Person, Team, Game and its GameReport, and it computes nothing itself, so every total and
 * average is stored as given.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class Boxscore
    {
        public int Id { get; set; }

        public Nullable<int> PersonId { get; set; }

        public Nullable<int> GameId { get; set; }

        public Nullable<int> TeamId { get; set; }

        public Nullable<int> JerseyNr { get; set; }

        public string Position { get; set; }

        public Nullable<int> LineupLine { get; set; }

        public Nullable<int> GoalkeeperStatus { get; set; }

        /// <summary>
        /// IsStartingPlayer and HasShutOut are nullable ints, not bools, so nothing here limits
        /// them to 0 or 1, and null is a third state.
        /// </summary>
        public Nullable<int> IsStartingPlayer { get; set; }

        public Nullable<int> TimeOnIce { get; set; }

        public Nullable<int> Shifts { get; set; }

        /// <summary>
        /// AverageShiftTime and GoalsAgainstAverage are stored decimals, not derived from
        /// TimeOnIce, Shifts or GoalsAgainst, so they can disagree with those columns when set
        /// separately.
        /// </summary>
        public Nullable<decimal> AverageShiftTime { get; set; }

        public Nullable<int> ShotsAgainst { get; set; }

        public Nullable<int> GoalsAgainst { get; set; }

        public Nullable<decimal> GoalsAgainstAverage { get; set; }

        public string GameResult { get; set; }

        public Nullable<int> MvpStar { get; set; }

        public Nullable<int> PlusMinus { get; set; }

        public Nullable<int> ShotsOnGoal { get; set; }

        public Nullable<int> GoalsScored { get; set; }

        /// <summary>
        /// Lifted arithmetic on these nullable counts gives null when any operand is null:
        /// GoalsScored 2 plus Assists null gives null, not 2, so use GetValueOrDefault() where a
        /// missing value should count as zero.
        /// </summary>
        public Nullable<int> Assists { get; set; }

        public Nullable<int> PenaltySeconds { get; set; }

        public Nullable<int> FaceoffWins { get; set; }

        public Nullable<int> FaceoffTotal { get; set; }

        public Nullable<int> ShotsBlocked { get; set; }

        public Nullable<int> ShotsTaken { get; set; }

        public Nullable<int> Hits { get; set; }

        public Nullable<int> HitsTaken { get; set; }

        public Nullable<decimal> FederationPoints { get; set; }

        public Nullable<int> HasShutOut { get; set; }

        public Nullable<int> MinorPenalties { get; set; }

        public Nullable<int> MajorPenalties { get; set; }

        public Nullable<int> MisconductPenalties { get; set; }

        public Nullable<int> GameMisconductPenalties { get; set; }

        public Nullable<int> MatchPenalties { get; set; }

        public Nullable<int> GameReportId { get; set; }

        public Nullable<int> PowerplayGoals { get; set; }

        public Nullable<int> ShorthandedGoals { get; set; }

        public Nullable<int> PowerplayAssists { get; set; }

        public Nullable<int> ShorthandedAssists { get; set; }

        public Nullable<int> GameWinningGoals { get; set; }

        public Nullable<int> GameTyingGoals { get; set; }

        /// <summary>
        /// The five result columns are separate nullable counters, and nothing here ensures that
        /// exactly one of them is set per row.
        /// </summary>
        public Nullable<int> GameWonRegular { get; set; }

        public Nullable<int> GameWonOvertime { get; set; }

        public Nullable<int> GameTie { get; set; }

        public Nullable<int> GameLostOvertime { get; set; }

        public Nullable<int> GameLostRegular { get; set; }

        public virtual Person Person { get; set; }

        public virtual Team Team { get; set; }

        public virtual GameReport GameReport { get; set; }

        public virtual Game Game { get; set; }
    }
}
