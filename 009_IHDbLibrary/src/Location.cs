/*
 * A venue with names and an address, optionally owned by a league. It is linked to the teams, team
 * names, games, invitations and hardware placed there.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Location
    {
        /// <summary>
        /// The constructor starts all five collections empty, while the League reference stays null
        /// until set, even if LeagueId has a value.
        /// </summary>
        public Location()
        {
            this.Team = new HashSet<Team>();
            this.TeamName = new HashSet<TeamName>();
            this.Game = new HashSet<Game>();
            this.GameInvitation = new HashSet<GameInvitation>();
            this.LocationToHardware = new HashSet<LocationToHardware>();
        }
    
        public int Id { get; set; }
        public string Longname { get; set; }
        public string Shortname { get; set; }
        public string Address { get; set; }
        public Nullable<int> LeagueId { get; set; }
    
        public virtual ICollection<Team> Team { get; set; }
        public virtual ICollection<TeamName> TeamName { get; set; }
        public virtual ICollection<Game> Game { get; set; }
        public virtual ICollection<GameInvitation> GameInvitation { get; set; }
        public virtual League League { get; set; }
        public virtual ICollection<LocationToHardware> LocationToHardware { get; set; }
    }
}
