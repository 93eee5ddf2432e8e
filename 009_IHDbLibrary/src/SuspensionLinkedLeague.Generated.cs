/*
 * Links two leagues by id with a LinkType string and an update stamp, holding navigations to both
 * leagues.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class SuspensionLinkedLeague
    {
        public int Id { get; set; }

        public int? SuspensionLeagueId { get; set; } 

        public int? AffectedLeagueId { get; set; } 

        public DateTime? LastUpdatedAt { get; set; } 

        public int? LastUpdatedBy { get; set; } 

        public string LinkType { get; set; } 

        /// <summary>
        /// League and League1 both point to League; nothing in this class ties either one to
        /// SuspensionLeagueId or AffectedLeagueId.
        /// </summary>
        public virtual League League { get; set; }

        public virtual League League1 { get; set; }
    }
}
