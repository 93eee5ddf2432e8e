/*
 * Stores a Stats string for one player under one Statistik entry, with both ids required; nothing
 * here parses the string.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PlayerStatistik
    {
        public int Id { get; set; }
        public int StatistikId { get; set; }
        public int PlayerId { get; set; }
        public string Stats { get; set; }
    
        public virtual Player Player { get; set; }
        public virtual Statistik Statistik { get; set; }
    }
}
