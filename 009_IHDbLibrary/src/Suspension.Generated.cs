/*
 * Records one suspension of a player career: its type, date range, games suspended, on probation
 * and served, reason, fee, originating game and division, active flag and creation and change
 * audit fields, plus its log entries and a second set of games.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Suspension
    {
        /// <summary>
        /// Both collections start empty rather than null, so log entries and games can be added at
        /// once.
        /// </summary>
        public Suspension()
        {
            SuspensionLog = new HashSet<SuspensionLog>();
            Game1 = new HashSet<Game>();
        }
    
        public int Id { get; set; }

        public int? PlayerCareerId { get; set; } 

        public int? SuspensionType { get; set; } 

        public DateTime? DateFrom { get; set; } 

        public DateTime? DateUntil { get; set; } 

        /// <summary>
        /// The game counts are separate nullable fields; nothing in this class keeps
        /// NumberOfGamesServed within NumberOfGamesSuspended.
        /// </summary>
        public int? NumberOfGamesSuspended { get; set; } 

        public int? NumberOfGamesOnProbation { get; set; } 

        public DateTime? SuspensionDate { get; set; } 

        public string SuspensionReason { get; set; } 

        public int? PenaltyFee { get; set; } 

        public int? GameId { get; set; } 

        public int? DivisionId { get; set; } 

        /// <summary>
        /// IsActive has three states, and code reading it must decide how to treat null as well as
        /// true and false.
        /// </summary>
        public bool? IsActive { get; set; } 

        public int? LastModifiedBy { get; set; } 

        public DateTime? LastModifiedDate { get; set; } 

        public int? NumberOfGamesServed { get; set; } 

        public int? CreatedBy { get; set; } 

        public DateTime? CreatedAt { get; set; } 

        public string SuspensionPenaltyOrigin { get; set; }

        public virtual Account Account { get; set; } 
        
        public virtual Division Division { get; set; } 
        
        public virtual PlayerCareer PlayerCareer { get; set; } 
        
        public virtual ICollection<SuspensionLog> SuspensionLog { get; set; } 
        
        /// <summary>
        /// Game is a single reference, while Game1 is a collection of games; nothing here ties
        /// either to GameId.
        /// </summary>
        public virtual Game Game { get; set; } 
        
        public virtual ICollection<Game> Game1 { get; set; }
    }
}
