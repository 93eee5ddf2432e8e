/*
 * Records a roster-share request by game, person, source team and destination team, with request
 * and info-mail timestamps; its ids are all nullable and have no navigations, so nothing here
 * resolves them.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class CrossLeagueTeamRosterShareLog
    {
        public int Id { get; set; }

        public Nullable<int> GameId { get; set; }

        public Nullable<int> PersonId { get; set; }

        public Nullable<int> DestinationTeamId { get; set; }

        public Nullable<int> SourceTeamId { get; set; }

        public Nullable<System.DateTime> RequestTimestamp { get; set; }

        public Nullable<System.DateTime> InfoMailSentAt { get; set; }
    }
}
