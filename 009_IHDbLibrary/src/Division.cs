/*
 * Division holds one league subdivision: its own columns, the ids of the rulesets, league and
 * parent it points to, and virtual reference and collection properties for those links and for the
 * many row types that point back at it. The constructor gives every collection property an empty
 * HashSet, so a new Division can take child rows without a null check. Reference properties,
 * strings and nullable values start null. The class holds no logic, so keeping each id in step
 * with its reference property is left to the code that fills it.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    /// <summary>
    /// Serializing a Division writes its navigation collections too, and since rulesets and child
    /// divisions point back at it, the object graph has cycles and can grow large.
    /// </summary>
    [Serializable]
    public class Division
    {
        /// <summary>
        /// Division does not override Equals or GetHashCode, so HashSet&lt;Division&gt; compares by
        /// reference: adding the same object twice to Division1 keeps one entry, but two separate
        /// objects both with Id 5 both stay.
        /// </summary>
        public Division()
        {
            this.Division1 = new HashSet<Division>();
            this.TrophyToPlayer = new HashSet<TrophyToPlayer>();
            this.TeamToDivision = new HashSet<TeamToDivision>();
            this.TrophyToTeam = new HashSet<TrophyToTeam>();
            this.GameToDivision = new HashSet<GameToDivision>();
            this.Tabelle = new HashSet<Tabelle>();
            this.StatsLineGoalkeeper = new HashSet<StatsLineGoalkeeper>();
            this.StatsLineSkater = new HashSet<StatsLineSkater>();
            this.PlayerCareer = new HashSet<PlayerCareer>();
            this.StatsLineTeam = new HashSet<StatsLineTeam>();
            this.Suspension = new HashSet<Suspension>();
            this.AccountToSeason = new HashSet<AccountToSeason>();
            this.StatsLineGoalkeeperPerTeam = new HashSet<StatsLineGoalkeeperPerTeam>();
            this.StatsLineSkaterPerTeam = new HashSet<StatsLineSkaterPerTeam>();
            this.Permalink = new HashSet<Permalink>();
            this.AfterUploadCalculation = new HashSet<AfterUploadCalculation>();
            // Each pair of same-typed collections (AfterUploadCalculation and
            // AfterUploadCalculation1, TeamAutoReplacement and TeamAutoReplacement1) is a separate
            // link from that type, and the suffix does not say which link is which.
            this.AfterUploadCalculation1 = new HashSet<AfterUploadCalculation>();
            this.RecurringPenaltyEntry = new HashSet<RecurringPenaltyEntry>();
            this.TeamAutoReplacement = new HashSet<TeamAutoReplacement>();
            this.TeamAutoReplacement1 = new HashSet<TeamAutoReplacement>();
            this.Streak = new HashSet<Streak>();
        }
    
        public int Id { get; set; }
        public string DivisionName { get; set; }
        public int LeagueId { get; set; }
        public int DivisionType { get; set; }
        /// <summary>
        /// Game carries its own EncounterRulesetId, GameRulesetId and PenaltyRulesetId, so a game
        /// and its division can name different rulesets; a null id leaves the matching reference
        /// with nothing to point to.
        /// </summary>
        public Nullable<int> EncounterRulesetId { get; set; }
        public Nullable<int> GameRulesetId { get; set; }
        public bool IsDeleted { get; set; }
        /// <summary>
        /// Von and Bis are both nullable, so either end of the span may be open, and nothing here
        /// checks that Von comes before Bis.
        /// </summary>
        public Nullable<System.DateTime> Von { get; set; }
        public Nullable<System.DateTime> Bis { get; set; }
        public Nullable<int> ParentDivId { get; set; }
        public Nullable<System.Guid> myTeamGuid { get; set; }
        public Nullable<int> PenaltyRulesetId { get; set; }
        public Nullable<int> TableSortRulesetId { get; set; }
        public Nullable<int> GameUploadCalculationRulesetId { get; set; }
        public Nullable<System.DateTime> LastScheduleUpdate { get; set; }
        public bool IsDecided { get; set; }
        public int VictoriesTeamA { get; set; }
        public int VictoriesTeamB { get; set; }
        public int GridPositionX { get; set; }
        public int GridPositionY { get; set; }
        public string DivisionShortname { get; set; }
        public Nullable<int> GameConfirmationRulesetId { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
        public string DivisionSuffixname { get; set; }
        public string SeasonPhase { get; set; }
    
        public virtual EncounterRuleset EncounterRuleset { get; set; }
        public virtual GameRuleset GameRuleset { get; set; }
        /// <summary>
        /// Division1 and Division2 are the two ends of the self-reference held by ParentDivId; a
        /// null ParentDivId means no parent division.
        /// </summary>
        public virtual ICollection<Division> Division1 { get; set; }
        public virtual Division Division2 { get; set; }
        public virtual ICollection<TrophyToPlayer> TrophyToPlayer { get; set; }
        public virtual ICollection<TeamToDivision> TeamToDivision { get; set; }
        public virtual ICollection<TrophyToTeam> TrophyToTeam { get; set; }
        public virtual ICollection<GameToDivision> GameToDivision { get; set; }
        public virtual ICollection<Tabelle> Tabelle { get; set; }
        public virtual League League { get; set; }
        public virtual ICollection<StatsLineGoalkeeper> StatsLineGoalkeeper { get; set; }
        public virtual ICollection<StatsLineSkater> StatsLineSkater { get; set; }
        public virtual ICollection<PlayerCareer> PlayerCareer { get; set; }
        public virtual ICollection<StatsLineTeam> StatsLineTeam { get; set; }
        public virtual ICollection<Suspension> Suspension { get; set; }
        public virtual PenaltyRuleset PenaltyRuleset { get; set; }
        public virtual GameUploadCalculationRuleset GameUploadCalculationRuleset { get; set; }
        public virtual TableSortRuleset TableSortRuleset { get; set; }
        public virtual ICollection<AccountToSeason> AccountToSeason { get; set; }
        public virtual ICollection<StatsLineGoalkeeperPerTeam> StatsLineGoalkeeperPerTeam { get; set; }
        public virtual ICollection<StatsLineSkaterPerTeam> StatsLineSkaterPerTeam { get; set; }
        public virtual ICollection<Permalink> Permalink { get; set; }
        public virtual ICollection<AfterUploadCalculation> AfterUploadCalculation { get; set; }
        public virtual ICollection<AfterUploadCalculation> AfterUploadCalculation1 { get; set; }
        public virtual ICollection<RecurringPenaltyEntry> RecurringPenaltyEntry { get; set; }
        public virtual ICollection<TeamAutoReplacement> TeamAutoReplacement { get; set; }
        public virtual ICollection<TeamAutoReplacement> TeamAutoReplacement1 { get; set; }
        public virtual ICollection<Streak> Streak { get; set; }
    }
}
