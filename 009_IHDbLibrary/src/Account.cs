/*
 * Represents one account row as an Entity Framework entity. It has scalar columns for the user
 * name, password, recovery e-mail, names and a settings string, plus navigation collections to the
 * link and record tables that reference an account. DataContext exposes it through its Account
 * set, and that context's model, not this class, decides which foreign key each collection
 * follows.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;

    [Serializable]
    public class Account
    {
        /// <summary>
        /// Starts every collection as an empty HashSet, so a new account can be enumerated or have
        /// rows added without null checks; because the collections are virtual, Entity Framework
        /// can swap in lazy-loading proxies when it loads an account.
        /// </summary>
        public Account()
        {
            this.Login = new HashSet<Login>();
            this.Account2League = new HashSet<Account2League>();
            this.Suspension = new HashSet<Suspension>();
            this.SpecialPlayingPermission = new HashSet<SpecialPlayingPermission>();
            this.AccountToGame = new HashSet<AccountToGame>();
            this.AccountToSeason = new HashSet<AccountToSeason>();
            this.AccountToTeam = new HashSet<AccountToTeam>();
            this.Permission = new HashSet<Permission>();
            this.PlayerToGameAssignment = new HashSet<PlayerToGameAssignment>();
            this.PlayerToGameAssignment1 = new HashSet<PlayerToGameAssignment>();
            this.PlayerToGameAssignment2 = new HashSet<PlayerToGameAssignment>();
            this.AccountToPerson = new HashSet<AccountToPerson>();
        }

        public int Id { get; set; }

        public string Username { get; set; }

        public string Password { get; set; }

        public string RecoveryEMail { get; set; }

        public int LeagueId { get; set; }

        public int DivisionId { get; set; }

        public string AccountSettings { get; set; }

        public string Lastname { get; set; }

        public string Firstname { get; set; }

        public virtual ICollection<Login> Login { get; set; }

        public virtual ICollection<Account2League> Account2League { get; set; }

        public virtual League League { get; set; }

        public virtual ICollection<Suspension> Suspension { get; set; }

        public virtual ICollection<SpecialPlayingPermission> SpecialPlayingPermission { get; set; }

        public virtual ICollection<AccountToGame> AccountToGame { get; set; }

        public virtual ICollection<AccountToSeason> AccountToSeason { get; set; }

        public virtual ICollection<AccountToTeam> AccountToTeam { get; set; }

        public virtual ICollection<Permission> Permission { get; set; }

        /// <summary>
        /// PlayerToGameAssignment, PlayerToGameAssignment1 and PlayerToGameAssignment2 hold the
        /// same entity type through three separate relationships, so one assignment row can appear
        /// in more than one of them.
        /// </summary>
        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment { get; set; }

        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment1 { get; set; }

        public virtual ICollection<PlayerToGameAssignment> PlayerToGameAssignment2 { get; set; }

        public virtual ICollection<AccountToPerson> AccountToPerson { get; set; }
    }
}
