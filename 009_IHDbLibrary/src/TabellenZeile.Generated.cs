/*
 * Holds one team's row in a table: games and results by kind, goals, points split into game, bonus
 * and modifier parts, streak, recent form, rank data and forfeits. Most counts are non-nullable
 * and start at 0.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class TabellenZeile
    {
        public int Id { get; set; }

        public int TabelleId { get; set; } 

        public int GamesPlayed { get; set; } 

        public int Wins { get; set; } 

        public int Ties { get; set; } 

        public int Losses { get; set; } 

        public int OvertimeWins { get; set; } 

        public int OvertimeLosses { get; set; } 

        public int ShootoutWins { get; set; } 

        public int ShootoutLosses { get; set; } 

        public int GoalsFor { get; set; } 

        public int GoalsAgainst { get; set; } 

        /// <summary>
        /// PointsTotal is stored beside PointsFromGames, BonusPoints and PointsModifier, and
        /// nothing here recomputes it when one of those parts changes.
        /// </summary>
        public int PointsTotal { get; set; } 

        public int PointsFromGames { get; set; } 

        public int BonusPoints { get; set; } 

        public int PointsModifier { get; set; } 

        /// <summary>
        /// The goal modifiers are stored beside GoalsFor and GoalsAgainst and are not applied to
        /// them in this class.
        /// </summary>
        public int GoalsForModifier { get; set; } 

        public int GoalsAgainstModifier { get; set; } 

        /// <summary>
        /// StreakType is nullable but StreakLength is not, so a row can show length 0 with no type.
        /// </summary>
        public int? StreakType { get; set; } 

        public int StreakLength { get; set; } 

        public string Last5 { get; set; } 

        public string Last10 { get; set; } 

        public int Rankchange { get; set; } 

        public int Rank { get; set; } 

        /// <summary>
        /// SubTabelleId and TabelleId both refer to Tabelle; SubTabelleId is optional while
        /// TabelleId is required.
        /// </summary>
        public int? SubTabelleId { get; set; } 

        public int? TeamId { get; set; } 

        public bool IsLive { get; set; } 

        public int? SubRank { get; set; } 

        /// <summary>
        /// DisplayTableRank is a string kept apart from the numeric Rank and SubRank, and is not
        /// derived from them here.
        /// </summary>
        public string DisplayTableRank { get; set; } 

        public int ForfeitedGames { get; set; }

        public virtual Tabelle SubTabelle { get; set; } 
        
        public virtual Tabelle Tabelle { get; set; } 
        
        public virtual Team Team { get; set; }
    }
}
