/*
 * Pairs a source league and a destination league with a free-form string of team links; League and
 * League1 are two separate navigations to League.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class CrossLeagueTeamRosterShare
    {
        public int Id { get; set; }

        public Nullable<int> DestinationLeagueId { get; set; }

        public Nullable<int> SourceLeagueId { get; set; }

        public string SpecificTeamLinks { get; set; }

        public virtual League League { get; set; }

        public virtual League League1 { get; set; }
    }
}
