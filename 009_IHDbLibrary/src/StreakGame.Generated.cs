/*
 * Links one game to a streak and records a Successes count, which is non-nullable and defaults to
 * 0.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StreakGame
    {
        public int Id { get; set; }

        public int? StreakId { get; set; } 

        public int? GameId { get; set; } 

        public int Successes { get; set; }

        public virtual Game Game { get; set; } 
        
        public virtual Streak Streak { get; set; }
    }
}
