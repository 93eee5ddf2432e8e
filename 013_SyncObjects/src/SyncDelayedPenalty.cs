/*
 * Holds the data for one delayed penalty, with no behavior: the player's jersey number, game clock
 * text, timestamp, team side, rink coordinates, direction of play, period and a deletion flag.
 */
using System;

namespace SyncObjects
{
    public class SyncDelayedPenalty
    {
        public const string STORAGE_KEY = "DELAYEDPENALTY";

        public int? PlayerJerseyNr { get; set; }
        public string GametimeMMSS { get; set; }
        public DateTime? Timestamp { get; set; }
        public bool IsHomeTeam { get; set; }
        public int? RinkPositionX { get; set; }
        public int? RinkPositionY { get; set; }
        public bool HomePlaysLeftToRight { get; set; }
        public int? Period { get; set; }
        public bool IsDeleted { get; set; }
    }
}
