/*
 * Holds the same goalkeeper figures as the division-wide line but adds TeamId, so a goalkeeper's
 * figures in a division can be split by team. All figures are nullable, with null meaning not
 * recorded rather than zero.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StatsLineGoalkeeperPerTeam
    {
        public int Id { get; set; }

        public int? PersonId { get; set; } 

        public int? DivisionId { get; set; } 

        public int? TeamId { get; set; } 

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
        /// GoalAgainstAverage is a stored value; no code in this class keeps it in step with
        /// GoalsAgainst or PlayingTime.
        /// </summary>
        public decimal? GoalAgainstAverage { get; set; } 

        public int? PenaltyShotsInGameSaved { get; set; } 

        public int? PenaltyShotsInGameTotal { get; set; } 

        /// <summary>
        /// Shootout shots are kept apart from in-game shots, so adding both pairs gives the
        /// goalkeeper's full penalty-shot record.
        /// </summary>
        public int? PenaltyShotsShootoutSaved { get; set; } 

        public int? PenaltyShotsShootoutTotal { get; set; } 

        public int? GoalsScored { get; set; } 

        public int? Assists { get; set; } 

        public int? PenaltySeconds { get; set; } 

        public int? PlayingTime { get; set; }

        public virtual Division Division { get; set; } 
        
        public virtual Person Person { get; set; } 
        
        public virtual Team Team { get; set; }
    }
}
