/*
 * Links an account to a division with a nullable permission level; the key is DivisionId and the
 * navigation points to Division.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class AccountToSeason
    {
        public int AccountId { get; set; }

        public int DivisionId { get; set; }

        public Nullable<int> PermissionLevel { get; set; }

        public virtual Account Account { get; set; }

        public virtual Division Division { get; set; }
    }
}
