/*
 * Stores a report as a JSON string, with an optional version number and an optional link to a
 * game.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class SignedSupplementaryReports
    {
        public int Id { get; set; }

        public string ReportJson { get; set; } 

        public int? GameId { get; set; } 

        public int? Version { get; set; } 

        public virtual Game Game { get; set; } 
    }
}
