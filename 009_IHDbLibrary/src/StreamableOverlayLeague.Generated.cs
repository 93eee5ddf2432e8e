/*
 * Marks a league by optional id and navigation, with no further data.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class StreamableOverlayLeague
    {
        public int Id { get; set; }

        public int? LeagueId { get; set; }

        public virtual League League { get; set; } 
    }
}
