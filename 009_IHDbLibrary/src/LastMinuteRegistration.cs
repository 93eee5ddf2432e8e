/*
 * Ties a QuickCode to a player career for a game and side; GameId has no Game reference here, and
 * nothing enforces a unique code.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class LastMinuteRegistration
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string QuickCode { get; set; }
        public Nullable<bool> IsHomeTeam { get; set; }
        public Nullable<int> CareerId { get; set; }
        public Nullable<System.DateTime> LastUsageDate { get; set; }
    
        public virtual PlayerCareer PlayerCareer { get; set; }
    }
}
