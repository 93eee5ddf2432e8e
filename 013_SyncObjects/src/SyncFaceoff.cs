/*
 * Holds the data for one faceoff, with no methods: both teams' jersey numbers, clock text,
 * timestamp, winner, rink coordinates, period and a deletion flag.
 */
using System;

namespace SyncObjects
{
    public class SyncFaceoff
    {
        public const string STORAGE_KEY = "FACEOFFS";

        public int? HomePlayerJerseyNr { get; set; }
        public int? AwayPlayerJerseyNr { get; set; }
        public string GametimeMMSS { get; set; }
        public DateTime? Timestamp { get; set; }
        /// <summary>
        /// Unlike the nullable fields here, this is a plain int, so a winner never set reads as 0.
        /// </summary>
        public int WinningTeam { get; set; }
        public int? RinkPositionX { get; set; }
        public int? RinkPositionY { get; set; }
        public bool HomePlaysLeftToRight { get; set; }
        public int? Period { get; set; }
        public bool IsDeleted { get; set; }
    }
}
