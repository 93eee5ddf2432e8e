/*
 * GameDateChangeRequest records a request to move one game to a new date, with a name, timestamp
 * and comment slot for team A, team B and a league official each, plus the status, reason,
 * creator, and the original date and TBD flag. GameId and LeagueId are required ints, while every
 * confirmation field is a string or nullable, so a request can stay partly confirmed.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameDateChangeRequest
    {
        public int Id { get; set; }
        public int GameId { get; set; }
        public int LeagueId { get; set; }
        public string ConfirmedByTeamA { get; set; }
        public Nullable<System.DateTime> ConfirmedAtTeamA { get; set; }
        public string ConfirmedByTeamB { get; set; }
        public Nullable<System.DateTime> ConfirmedAtTeamB { get; set; }
        public string ConfirmedByLeagueOfficial { get; set; }
        public Nullable<System.DateTime> ConfirmedAtLeagueOfficial { get; set; }
        public Nullable<System.DateTime> RequestedNewGameDate { get; set; }
        /// <summary>
        /// RequestStatus is a plain int with no named values here and starts at 0.
        /// </summary>
        public int RequestStatus { get; set; }
        public string CommentaryTeamA { get; set; }
        public string CommentaryTeamB { get; set; }
        public string CommentaryTeamLeagueOfficial { get; set; }
        public Nullable<System.Guid> RequestGuid { get; set; }
        public Nullable<int> CompetitionId { get; set; }
        public string Reason { get; set; }
        public bool TimeToBeDetermined { get; set; }
        public string CreatedByUsername { get; set; }
        public Nullable<System.DateTime> CreatedAt { get; set; }
        public Nullable<System.DateTime> OriginalGameDate { get; set; }
        public bool OriginalTimeTBD { get; set; }
    
        public virtual League League { get; set; }
        public virtual Game Game { get; set; }
    }
}
