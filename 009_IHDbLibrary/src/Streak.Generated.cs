/*
 * Describes one streak, tied optionally to a person, a team and a division, by a type string and a
 * date range, with the per-game entries that make it up.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Streak
    {
        /// <summary>
        /// StreakGame starts as an empty set, so entries can be added without a null check.
        /// </summary>
        public Streak()
        {
            StreakGame = new HashSet<StreakGame>();
        }
    
        public int Id { get; set; }

        public int? PersonId { get; set; } 

        public int? TeamId { get; set; } 

        public int? DivisionId { get; set; } 

        public string StreakType { get; set; } 

        /// <summary>
        /// StreakFromDate is non-nullable and defaults to DateTime.MinValue if never set, whereas
        /// StreakUntilDate may stay null.
        /// </summary>
        public DateTime StreakFromDate { get; set; } 

        public DateTime? StreakUntilDate { get; set; }

        public virtual Division Division { get; set; } 
        
        public virtual Person Person { get; set; } 
        
        public virtual Team Team { get; set; } 
        
        public virtual ICollection<StreakGame> StreakGame { get; set; }
    }
}
