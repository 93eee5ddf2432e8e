/*
 * A person record with names, birth date, address and external identifiers, linked to each role
 * and event it appears in. These include officiating, player and roster entries, goals, penalties,
 * goalkeeper changes, winning shots, statistics, special playing permissions, game assignments,
 * team official careers, accounts and streaks. Many events reference a person more than once, so
 * those collections come in pairs or triples with numeric suffixes. Because the class is
 * [Serializable], a person serialized with its collections loaded carries all of that related data
 * with it.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Person
    {
        /// <summary>
        /// The constructor gives all twenty-three collection properties empty sets, so a new person
        /// can take additions at once and reports, for example, Goal.Count as 0. Nothing stops a
        /// caller from later assigning null to any of them.
        /// </summary>
        public Person()
        {
            this.GameOfficial = new HashSet<GameOfficial>();
            this.Player = new HashSet<Player>();
            this.TeamRosterEntry = new HashSet<TeamRosterEntry>();
            this.GameWinningShot = new HashSet<GameWinningShot>();
            // GameWinningShot and GameWinningShot1, like Goal, Goal1 and Goal2 below, hold the
            // same type through different links; this class does not say which link feeds which
            // set.
            this.GameWinningShot1 = new HashSet<GameWinningShot>();
            this.Goal = new HashSet<Goal>();
            this.Goal1 = new HashSet<Goal>();
            this.Goal2 = new HashSet<Goal>();
            this.GoalkeeperChange = new HashSet<GoalkeeperChange>();
            this.GoalkeeperChange1 = new HashSet<GoalkeeperChange>();
            this.Penalty = new HashSet<Penalty>();
            this.Penalty1 = new HashSet<Penalty>();
            this.Boxscore = new HashSet<Boxscore>();
            this.StatsLineGoalkeeper = new HashSet<StatsLineGoalkeeper>();
            this.StatsLineSkater = new HashSet<StatsLineSkater>();
            this.SpecialPlayingPermission = new HashSet<SpecialPlayingPermission>();
            this.StatsLineGoalkeeperPerTeam = new HashSet<StatsLineGoalkeeperPerTeam>();
            this.StatsLineSkaterPerTeam = new HashSet<StatsLineSkaterPerTeam>();
            this.RecurringPenaltyEntry = new HashSet<RecurringPenaltyEntry>();
            this.PlayerToGameAssignment = new HashSet<PlayerToGameAssignment>();
            this.TeamOfficialCareer = new HashSet<TeamOfficialCareer>();
            this.AccountToPerson = new HashSet<AccountToPerson>();
            this.Streak = new HashSet<Streak>();
        }
    
        public int Id { get; set; }
        /// <summary>
        /// TaldaniaGuid, MyTeamPersonId, CustomerId and GPxxGUID are nullable identifiers with no
        /// uniqueness enforced here.
        /// </summary>
        public Nullable<System.Guid> TaldaniaGuid { get; set; }
        public string LastName { get; set; }
        public string FirstName { get; set; }
        public string AcademicTitle { get; set; }
        public string DisplayName { get; set; }
        public Nullable<System.DateTime> BirthDate { get; set; }
        /// <summary>
        /// Geschlecht is a nullable int whose values nothing here restricts.
        /// </summary>
        public Nullable<int> Geschlecht { get; set; }
        public string Address { get; set; }
        /// <summary>
        /// IsDeleted is a plain flag; readers that should skip deleted people have to test it
        /// themselves.
        /// </summary>
        public bool IsDeleted { get; set; }
        public Nullable<int> MyTeamPersonId { get; set; }
        public Nullable<int> CustomerId { get; set; }
        public string CustomInformation { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
        /// <summary>
        /// MediaLastName and MediaFirstName sit beside LastName, FirstName and DisplayName; nothing
        /// here derives one from another, so each must be set on its own.
        /// </summary>
        public string MediaLastName { get; set; }
        public string MediaFirstName { get; set; }
        public string MiddleName { get; set; }
    
        public virtual ICollection<GameOfficial> GameOfficial { get; set; }
        public virtual ICollection<Player> Player { get; set; }
        public virtual ICollection<TeamRosterEntry> TeamRosterEntry { get; set; }
        public virtual ICollection<GameWinningShot> GameWinningShot { get; set; }
        public virtual ICollection<GameWinningShot> GameWinningShot1 { get; set; }
        public virtual ICollection<Goal> Goal { get; set; }
        public virtual ICollection<Goal> Goal1 { get; set; }
        public virtual ICollection<Goal> Goal2 { get; set; }
        public virtual ICollection<GoalkeeperChange> GoalkeeperChange { get; set; }
        public virtual ICollection<GoalkeeperChange> GoalkeeperChange1 { get; set; }
        public virtual ICollection<Penalty> Penalty { get; set; }
        public virtual ICollection<Penalty> Penalty1 { get; set; }
        public virtual ICollection<Boxscore> Boxscore { get; set; }
        public virtual ICollection<StatsLineGoalkeeper> StatsLineGoalkeeper { get; set; }
        public virtual ICollection<StatsLineSkater> StatsLineSkater { get; set; }
        public virtual ICollection<SpecialPlayingPermission> SpecialPlayingPermission { get; set; }
        public virtual ICollection<StatsLineGoalkeeperPerTeam> StatsLineGoalkeeperPerTeam { get; set; }
        public virtual ICollection<StatsLineSkaterPerTeam> StatsLineSkaterPerTeam { get; set; }
        public virtual ICollection<RecurringPenaltyEntry> RecurringPenaltyEntry { get; set; }
        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment { get; set; }
        public virtual ICollection<TeamOfficialCareer> TeamOfficialCareer { get; set; }
        public virtual ICollection<AccountToPerson> AccountToPerson { get; set; }
        public virtual ICollection<Streak> Streak { get; set; }
    }
}
