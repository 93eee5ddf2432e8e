/*
 * A league with its settings and external identifiers, linked to its accounts, divisions, players,
 * teams, officials, rulesets and locations. A league can sit under another through ParentLeague,
 * with League1 and League2 as the self-references. Because the class is [Serializable], binary
 * serialization walks every populated navigation property. Serializing one league can therefore
 * pull in a large related graph, and each referenced type must also be serializable.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class League
    {
        /// <summary>
        /// The constructor gives all seventeen collection properties empty sets, so a new league
        /// reports Division.Count as 0 rather than throwing; League2 is a single reference and
        /// stays null.
        /// </summary>
        public League()
        {
            this.Account = new HashSet<Account>();
            this.Account2League = new HashSet<Account2League>();
            this.Division = new HashSet<Division>();
            this.Player = new HashSet<Player>();
            this.Team = new HashSet<Team>();
            this.League1 = new HashSet<League>();
            this.GameOfficial = new HashSet<GameOfficial>();
            this.SpecialPlayingPermission = new HashSet<SpecialPlayingPermission>();
            this.GameDateChangeRequest = new HashSet<GameDateChangeRequest>();
            this.AfterUploadCalculation = new HashSet<AfterUploadCalculation>();
            this.SuspensionLinkedLeague = new HashSet<SuspensionLinkedLeague>();
            this.SuspensionLinkedLeague1 = new HashSet<SuspensionLinkedLeague>();
            this.CrossLeagueTeamRosterShare = new HashSet<CrossLeagueTeamRosterShare>();
            this.CrossLeagueTeamRosterShare1 = new HashSet<CrossLeagueTeamRosterShare>();
            this.GameRuleset = new HashSet<GameRuleset>();
            this.Location = new HashSet<Location>();
            this.StreamableOverlayLeague = new HashSet<StreamableOverlayLeague>();
        }
    
        public int Id { get; set; }
        public Nullable<System.Guid> myTeamGuid { get; set; }
        public string Longname { get; set; }
        /// <summary>
        /// IsDeleted is a plain flag; code that should skip deleted leagues has to test it itself.
        /// </summary>
        public bool IsDeleted { get; set; }
        /// <summary>
        /// ParentLeague is a nullable id; nothing here checks it against Id or walks the parent
        /// chain.
        /// </summary>
        public Nullable<int> ParentLeague { get; set; }
        public string AccessPassword { get; set; }
        public Nullable<int> MyTeamCompetitionId { get; set; }
        public string EgrepEventname { get; set; }
        public string CalculationInfo { get; set; }
        public bool IsPelromexLeague { get; set; }
        /// <summary>
        /// LeagueSettings and AdminLeagueSettings are free strings with no parsing or validation in
        /// this class.
        /// </summary>
        public string LeagueSettings { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
        public string AdminLeagueSettings { get; set; }
        public string CustomerUniqueLeagueCode { get; set; }
        public string SuspensionPolicyPath { get; set; }
        public string DordariaAuthToken { get; set; }
    
        public virtual ICollection<Account> Account { get; set; }
        public virtual ICollection<Account2League> Account2League { get; set; }
        public virtual ICollection<Division> Division { get; set; }
        public virtual ICollection<Player> Player { get; set; }
        public virtual ICollection<Team> Team { get; set; }
        public virtual ICollection<League> League1 { get; set; }
        public virtual League League2 { get; set; }
        public virtual ICollection<GameOfficial> GameOfficial { get; set; }
        public virtual ICollection<SpecialPlayingPermission> SpecialPlayingPermission { get; set; }
        public virtual ICollection<GameDateChangeRequest> GameDateChangeRequest { get; set; }
        public virtual ICollection<AfterUploadCalculation> AfterUploadCalculation { get; set; }
        /// <summary>
        /// Paired collections of the same type, such as SuspensionLinkedLeague and
        /// SuspensionLinkedLeague1, are separate sets. This class does not say how they differ, so
        /// check the mapping before choosing one.
        /// </summary>
        public virtual ICollection<SuspensionLinkedLeague> SuspensionLinkedLeague { get; set; }
        public virtual ICollection<SuspensionLinkedLeague> SuspensionLinkedLeague1 { get; set; }
        public virtual ICollection<CrossLeagueTeamRosterShare> CrossLeagueTeamRosterShare { get; set; }
        public virtual ICollection<CrossLeagueTeamRosterShare> CrossLeagueTeamRosterShare1 { get; set; }
        public virtual ICollection<GameRuleset> GameRuleset { get; set; }
        public virtual ICollection<Location> Location { get; set; }
        public virtual ICollection<StreamableOverlayLeague> StreamableOverlayLeague { get; set; }
    }
}
