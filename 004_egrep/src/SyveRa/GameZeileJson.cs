/*
 * Holds one game's schedule, teams, division, status and roster visibility as public settable
 * properties, with no logic of its own.
 */
using System;

namespace SyveRa
{
    public class GameZeileJson
    {
        public int GameId { get; set; }
        public Guid GameGuid { get; set; }
        public string Gamename { get; set; }
        /// <summary>
        /// Nullable, so a game may lack a round or day; unset, it stays null.
        /// </summary>
        public int? GameRound { get; set; }
        public int? GameDay { get; set; }
        public string LocationName { get; set; }
        /// <summary>
        /// Unset, this stays DateTime.MinValue, not null.
        /// </summary>
        public DateTime ScheduledDate { get; set; }
        public string HomeTeamname { get; set; }
        public string AwayTeamname { get; set; }
        public string DivisionName { get; set; }
        public int GameStatus { get; set; }
        public bool IsEgrepDownloadable { get; set; }
        public string RosterStatus { get; set; }
        public bool HomeRosterIsPublic { get; set; }
        public bool AwayRosterIsPublic { get; set; }
    }

}
