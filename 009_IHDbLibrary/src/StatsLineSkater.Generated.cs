/*
 * Holds one skater's totals within a division: scoring, plus-minus, special-team goals and
 * assists, penalties by kind, shots, results, faceoffs and penalty shots. Each figure is nullable,
 * so a missing value stays null instead of zero.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StatsLineSkater
    {
        public int Id { get; set; }

        public int? PersonId { get; set; } 

        public int? DivisionId { get; set; } 

        public int? OfficialState { get; set; } 

        public int? GamesPlayed { get; set; } 

        public int? GoalsScored { get; set; } 

        public int? Assists { get; set; } 

        /// <summary>
        /// Points is stored beside GoalsScored and Assists and is not kept equal to their sum here;
        /// with 3 goals and 4 assists, Points still holds whatever was last assigned.
        /// </summary>
        public int? Points { get; set; } 

        public int? PlusMinus { get; set; } 

        public int? PowerplayGoals { get; set; } 

        public int? ShorthandedGoals { get; set; } 

        public int? GameWinningGoals { get; set; } 

        public int? GameTyingGoals { get; set; } 

        /// <summary>
        /// PenaltySeconds is stored apart from the per-kind penalty counts below, and nothing here
        /// derives one from the others.
        /// </summary>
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

        public int? FaceoffWins { get; set; } 

        /// <summary>
        /// FaceoffWins and FaceoffTotal are separate counts; a win rate such as 12 of 20 giving 0.6
        /// must be worked out by the reader, guarding against a null or zero total.
        /// </summary>
        public int? FaceoffTotal { get; set; } 

        public int? PenaltyShotsInGameScored { get; set; } 

        public int? PenaltyShotsInGameTotal { get; set; } 

        public int? PenaltyShotsShootoutScored { get; set; } 

        public int? PenaltyShotsShootoutTotal { get; set; } 

        public int? PowerplayAssists { get; set; } 

        public int? ShorthandedAssists { get; set; }

        public virtual Person Person { get; set; } 
        
        public virtual Division Division { get; set; }
    }
}
