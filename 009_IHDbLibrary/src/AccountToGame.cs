/*
 * Links an account to a game with a nullable permission level, so a link can exist with no level
 * set.
 */
namespace IHDbLibrary
{
    using System;

    [Serializable]
    public class AccountToGame
    {
        public int AccountId { get; set; }

        public int GameId { get; set; }

        public Nullable<int> PermissionLevel { get; set; }

        public virtual Account Account { get; set; }

        public virtual Game Game { get; set; }
    }
}
