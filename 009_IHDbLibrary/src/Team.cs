/*
 * Holds one team's stored columns and its links to related records as plain auto-properties, with
 * no behaviour beyond the constructor. Scalar ids such as LeagueId and LocationId sit beside
 * object references such as League and Location. Nothing here keeps an id and its reference in
 * step, so a caller that sets one must set the other itself. The constructor fills every
 * collection with an empty HashSet, so a new Team can be added to without null checks.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    /// <summary>
    /// Marked for runtime serialization; serializing a Team also serializes every object reachable
    /// through its navigation properties, so those types must be serializable too, as the shown
    /// ones are.
    /// </summary>
    [Serializable]
    public class Team
    {
        /// <summary>
        /// The sets start empty and are not null right after construction, but the setters are
        /// public, so later code can still assign null or a different collection. HashSet compares
        /// elements with their own Equals. The shown entity types don't override it, so adding the
        /// same TeamName object twice keeps one entry, while two distinct TeamName objects with
        /// equal Id both stay.
        /// </summary>
        public Team()
        {
            TeamToDivision = new HashSet<TeamToDivision>();
            TeamStatistik = new HashSet<TeamStatistik>();
            TeamName = new HashSet<TeamName>();
            TrophyToTeam = new HashSet<TrophyToTeam>();
            TabellenZeile = new HashSet<TabellenZeile>();
            TeamRoster = new HashSet<TeamRoster>();
            Goal = new HashSet<Goal>();
            Penalty = new HashSet<Penalty>();
            Boxscore = new HashSet<Boxscore>();
            PlayerCareer = new HashSet<PlayerCareer>();
            BoxscoreTeam = new HashSet<BoxscoreTeam>();
            StatsLineTeam = new HashSet<StatsLineTeam>();
            AccountToTeam = new HashSet<AccountToTeam>();
            StatsLineGoalkeeperPerTeam = new HashSet<StatsLineGoalkeeperPerTeam>();
            StatsLineSkaterPerTeam = new HashSet<StatsLineSkaterPerTeam>();
            Game = new HashSet<Game>();
            // Game and Game1 are separate sets of the same element type; nothing here stops one
            // Game object from being in both.
            Game1 = new HashSet<Game>();
            PlayerToGameAssignment = new HashSet<PlayerToGameAssignment>();
            TeamOfficialCareer = new HashSet<TeamOfficialCareer>();
            TeamAutoReplacement = new HashSet<TeamAutoReplacement>();
            Streak = new HashSet<Streak>();
        }

        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        /// <summary>
        /// Non-nullable, so a new Team reads 0 until set; League is a separate reference and is not
        /// derived from this value.
        /// </summary>
        public int LeagueId
        {
            get;
            set;
        }

        public string Longname
        {
            get;
            set;
        }

        public string Shortname
        {
            get;
            set;
        }

        /// <summary>
        /// Plain flags with no behaviour here; setting IsDeleted to true does not remove the team
        /// from any collection that already holds it.
        /// </summary>
        public bool IsGhost
        {
            get;
            set;
        }

        /// <summary>
        /// Nullable, unlike LeagueId: null means no location id is stored, while the Location
        /// reference is set on its own.
        /// </summary>
        public Nullable<int> LocationId
        {
            get;
            set;
        }

        public bool IsDeleted
        {
            get;
            set;
        }

        public string TeamInformation
        {
            get;
            set;
        }

        public Nullable<int> MyTeamGroupId
        {
            get;
            set;
        }

        public string Suffixname
        {
            get;
            set;
        }

        public string EgrepPassword
        {
            get;
            set;
        }

        public Nullable<System.Guid> GPxxGUID
        {
            get;
            set;
        }

        /// <summary>
        /// Kept as one raw string; this class does not parse or validate its contents.
        /// </summary>
        public string AdditionalTeamData
        {
            get;
            set;
        }

        public string CustomerUniqueTeamCode
        {
            get;
            set;
        }

        public string CustomerUniqueClubCode
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// Navigation properties are virtual, so a derived class can override their get and set
        /// accessors.
        /// </summary>
        public virtual Location Location
        {
            get;
            set;
        }

        public virtual ICollection<TeamToDivision> TeamToDivision
        {
            get;
            set;
        }

        public virtual ICollection<TeamStatistik> TeamStatistik
        {
            get;
            set;
        }

        public virtual ICollection<TeamName> TeamName
        {
            get;
            set;
        }

        public virtual ICollection<TrophyToTeam> TrophyToTeam
        {
            get;
            set;
        }

        public virtual ICollection<TabellenZeile> TabellenZeile
        {
            get;
            set;
        }

        public virtual ICollection<TeamRoster> TeamRoster
        {
            get;
            set;
        }

        public virtual League League 
        {
            get;
            set;
        }

        public virtual ICollection<Goal> Goal
        {
            get;
            set;
        }

        public virtual ICollection<Penalty> Penalty
        {
            get;
            set;
        }

        public virtual ICollection<Boxscore> Boxscore
        {
            get;
            set;
        }

        public virtual ICollection<PlayerCareer> PlayerCareer
        {
            get;
            set;
        }

        public virtual ICollection<BoxscoreTeam> BoxscoreTeam
        {
            get;
            set;
        }

        public virtual ICollection<StatsLineTeam> StatsLineTeam
        {
            get;
            set;
        }

        public virtual ICollection<AccountToTeam> AccountToTeam
        {
            get;
            set;
        }

        public virtual ICollection<StatsLineGoalkeeperPerTeam> StatsLineGoalkeeperPerTeam
        {
            get;
            set;
        }

        public virtual ICollection<StatsLineSkaterPerTeam> StatsLineSkaterPerTeam
        {
            get;
            set;
        }

        public virtual ICollection<Game> Game
        {
            get;
            set;
        }

        /// <summary>
        /// Set up in the constructor like Game, as its own empty HashSet rather than a shared
        /// instance.
        /// </summary>
        public virtual ICollection<Game> Game1
        {
            get;
            set;
        }

        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment
        {
            get;
            set;
        }

        public virtual ICollection<TeamOfficialCareer> TeamOfficialCareer
        {
            get;
            set;
        }

        public virtual ICollection<TeamAutoReplacement> TeamAutoReplacement
        {
            get;
            set;
        }

        public virtual ICollection<Streak> Streak
        {
            get;
            set;
        }

        #endregion

    }
}
