/*
 * Holds the same skater figures as the division-wide line but adds TeamId, so a skater's totals in
 * a division can be split by team. All figures are nullable, with null meaning not recorded.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StatsLineSkaterPerTeam
    {
        public int Id { get; set; }

        public int? PersonId { get; set; } 

        public int? DivisionId { get; set; } 

        public int? TeamId { get; set; } 

        public int? OfficialState { get; set; } 

        public int? GamesPlayed { get; set; } 

        public int? GoalsScored { get; set; } 

        public int? Assists { get; set; } 

        /// <summary>
        /// Points is a stored value; it is not recomputed from GoalsScored and Assists, so writers
        /// must keep the three consistent themselves.
        /// </summary>
        public int? Points { get; set; } 

        public int? PlusMinus { get; set; } 

        /// <summary>
        /// Power-play and short-handed goals and assists are subsets counted separately, not
        /// deducted from GoalsScored or Assists.
        /// </summary>
        public int? PowerplayGoals { get; set; } 

        public int? ShorthandedGoals { get; set; } 

        public int? PowerplayAssists { get; set; } 

        public int? ShorthandedAssists { get; set; } 

        public int? GameWinningGoals { get; set; } 

        public int? GameTyingGoals { get; set; } 

        public int? PenaltySeconds { get; set; } 

        public int? PenaltyMinor { get; set; } 

        public int? PenaltyMajor { get; set; } 

        public int? PenaltyMisconduct { get; set; } 

        public int? PenaltyGameMisconduct { get; set; } 

        public int? PenaltyMatchPenalty { get; set; } 

        public int? ShotsOnGoal { get; set; } 

        public int? ShotsBlocked { get; set; } 

        public int? GameWins { get; set; } 

        public int? GameWinsOvertime { get; set; } 

        public int? GameTies { get; set; } 

        public int? GamesLostOvertime { get; set; } 

        public int? GamesLost { get; set; } 

        /// <summary>
        /// FaceoffWins and FaceoffTotal are raw counts; a rate such as 12 of 20 giving 0.6 must be
        /// worked out by the reader, checking for a null or zero total.
        /// </summary>
        public int? FaceoffWins { get; set; } 

        public int? FaceoffTotal { get; set; } 

        public int? PenaltyShotsInGameScored { get; set; } 

        public int? PenaltyShotsInGameTotal { get; set; } 

        public int? PenaltyShotsShootoutScored { get; set; } 

        public int? PenaltyShotsShootoutTotal { get; set; }

        public virtual Division Division { get; set; } 
        
        public virtual Person Person { get; set; } 
        
        public virtual Team Team { get; set; }
    }
}
