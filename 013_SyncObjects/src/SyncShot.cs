/*
 * Holds the data for one shot: shooter, opposing player and goalkeeper numbers, clock text,
 * timestamp, shot type and subtype strings, rink coordinates, goal-net area, period and a deletion
 * flag.
 */
using System;

namespace SyncObjects
{
    public class SyncShot
    {
        public const string STORAGE_KEY = "SHOTS";

        public int? FriendlyPlayerJerseyNr { get; set; }
        public string GametimeMMSS { get; set; }
        public DateTime? Timestamp { get; set; }
        public int? OpposingPlayerJerseyNr { get; set; }
        public bool IsHomeTeam { get; set; }
        public int? OpposingGoalkeeperJerseyNr { get; set; }
        public string ShotType { get; set; }
        public string ShotSubtype { get; set; }
        public int? RinkPositionX { get; set; }
        public int? RinkPositionY { get; set; }
        public bool HomePlaysLeftToRight { get; set; }
        /// <summary>
        /// Non-nullable, unlike the coordinates, so an area never set reads as 0 rather than null.
        /// </summary>
        public int GoalNetArea { get; set; }
        public int? Period { get; set; }
        public bool IsDeleted { get; set; }
    }
}
