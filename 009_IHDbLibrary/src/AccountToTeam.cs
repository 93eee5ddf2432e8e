/*
 * Links an account to a team with a nullable permission level, which stays unset when null.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class AccountToTeam
    {
        public int AccountId { get; set; }

        public int TeamId { get; set; }

        public Nullable<int> PermissionLevel { get; set; }

        public virtual Account Account { get; set; }

        public virtual Team Team { get; set; }
    }
}
