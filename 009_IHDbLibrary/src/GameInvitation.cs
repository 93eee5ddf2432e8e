/*
 * GameInvitation holds a game request with the same three-party confirmation layout as
 * GameDateChangeRequest (team A, team B, league official), plus a proposed location, dates, times,
 * home jersey color and warm-up settings. GameId and LocationId are nullable, so an invitation can
 * exist before a game or location is attached.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameInvitation
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string ConfirmedByTeamA { get; set; }
        public Nullable<System.DateTime> ConfirmedAtTeamA { get; set; }
        public string ConfirmedByTeamB { get; set; }
        public Nullable<System.DateTime> ConfirmedAtTeamB { get; set; }
        public string ConfirmedByLeagueOfficial { get; set; }
        public Nullable<System.DateTime> ConfirmedAtLeagueOfficial { get; set; }
        public string CompetitionName { get; set; }
        public Nullable<int> CompetitionId { get; set; }
        public string CommentaryTeamA { get; set; }
        public string CommentaryTeamB { get; set; }
        public string CommentaryTeamLeagueOfficial { get; set; }
        public Nullable<int> LocationId { get; set; }
        public Nullable<System.DateTime> OriginalGameDate { get; set; }
        public Nullable<System.DateTime> RequestedNewGameDate { get; set; }
        public int RequestStatus { get; set; }
        public string HomeTeamJerseyColor { get; set; }
        public Nullable<System.DateTime> OriginalGameDatetime { get; set; }
        /// <summary>
        /// The requested game time, warm-up time and warm-up duration are strings, not DateTime or
        /// TimeSpan values, so nothing here parses or checks them.
        /// </summary>
        public string RequestedGameTime { get; set; }
        public string RequestedWarmUpTime { get; set; }
        public string WarmUpDuration { get; set; }
        public bool WarmUpWithPuck { get; set; }
    
        public virtual Game Game { get; set; }
        public virtual Location Location { get; set; }
    }
}
