/*
 * Describes one statistic for a league, optionally narrowed to a division, a date range and live
 * games, and holds the player and team rows linked to it.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Statistik
    {
        /// <summary>
        /// Both collections start as empty sets rather than null, so rows can be added at once; a
        /// HashSet silently drops an element equal to one it already holds.
        /// </summary>
        public Statistik()
        {
            PlayerStatistik = new HashSet<PlayerStatistik>();
            TeamStatistik = new HashSet<TeamStatistik>();
        }
    
        public int Id { get; set; }

        /// <summary>
        /// LeagueId is non-nullable and defaults to 0 until assigned, unlike the optional
        /// DivisionId.
        /// </summary>
        public int LeagueId { get; set; } 

        public string StatName { get; set; } 

        public int? StatType { get; set; } 

        public DateTime? LastCalcDate { get; set; } 

        public int? DivisionId { get; set; } 

        public DateTime? CalcDivisionFromDate { get; set; } 

        public DateTime? CalcDivisionToDate { get; set; } 

        public bool? IncludeLiveGames { get; set; } 

        public int? PublishLevel { get; set; } 

        public virtual ICollection<PlayerStatistik> PlayerStatistik { get; set; }

        public virtual ICollection<TeamStatistik> TeamStatistik { get; set; }
    }
}
