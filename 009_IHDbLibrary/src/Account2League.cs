/*
 * Links an account to a league, with a nullable per-league permission level, a flag for suspension
 * reports and a free-form settings string.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class Account2League
    {
        public int AccountId { get; set; }

        public int LeagueId { get; set; }

        public Nullable<int> PermissionLevel { get; set; }

        public bool ReceiveSuspensionReports { get; set; }

        public string LeagueSpecificSettings { get; set; }

        public virtual Account Account { get; set; }

        public virtual League League { get; set; }
    }
}
