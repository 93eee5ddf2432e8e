/*
 * Holds one goalkeeper's totals within a division: games, results, shots and goals against,
 * shutouts, penalty shots, scoring and time. Every figure is nullable, so null means not recorded
 * and differs from zero.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StatsLineGoalkeeper
    {
        public int Id { get; set; }

        public int? PersonId { get; set; } 

        public int? DivisionId { get; set; } 

        public int? OfficialState { get; set; } 

        public int? GamesPlayed { get; set; } 

        public int? GamesPlayedIn { get; set; } 

        public int? GameStarted { get; set; } 

        public int? GameWins { get; set; } 

        public int? GameWinsOvertime { get; set; } 

        public int? GameTies { get; set; } 

        public int? GamesLostOvertime { get; set; } 

        public int? GamesLost { get; set; } 

        public int? ShotsAgainst { get; set; } 

        public int? GoalsAgainst { get; set; } 

        public int? ShutOuts { get; set; } 

        /// <summary>
        /// GoalAgainstAverage is stored, not derived; nothing here recomputes it when GoalsAgainst
        /// or PlayingTime change, so whatever writes those counts must update it as well.
        /// </summary>
        public decimal? GoalAgainstAverage { get; set; } 

        public int? PenaltyShotsInGameSaved { get; set; } 

        /// <summary>
        /// In-game and shootout penalty shots are kept apart, each as saved and total counts; a
        /// save rate must guard against a null or zero total.
        /// </summary>
        public int? PenaltyShotsInGameTotal { get; set; } 

        public int? PenaltyShotsShootoutSaved { get; set; } 

        public int? PenaltyShotsShootoutTotal { get; set; } 

        public int? GoalsScored { get; set; } 

        public int? Assists { get; set; } 

        public int? PenaltySeconds { get; set; } 

        public int? PlayingTime { get; set; }

        public virtual Person Person { get; set; } 
        
        public virtual Division Division { get; set; } 
    }
}
