/*
 * Awards a player trophy to one player, optionally scoped to a division or a game and bounded by
 * Von and Bis dates, with a comment and a display name. PlayerId and PlayerTrophyId are required
 * ints, while the other links are nullable.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TrophyToPlayer
    {
        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        public int PlayerId
        {
            get;
            set;
        }

        public int PlayerTrophyId
        {
            get;
            set;
        }

        /// <summary>
        /// DivisionId and GameId may both be null or both be set; this class does not require
        /// exactly one, and the Division and Game references are set separately from them.
        /// </summary>
        public Nullable<int> DivisionId
        {
            get;
            set;
        }

        public Nullable<int> GameId
        {
            get;
            set;
        }

        public Nullable<System.DateTime> Von
        {
            get;
            set;
        }

        public Nullable<System.DateTime> Bis
        {
            get;
            set;
        }

        public string Kommentar
        {
            get;
            set;
        }

        public string DisplayName
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties
    
        public virtual Player Player
        {
            get;
            set;
        }

        public virtual PlayerTrophy PlayerTrophy
        {
            get;
            set;
        }

        public virtual Division Division
        {
            get;
            set;
        }

        public virtual Game Game
        {
            get;
            set;
        }

        #endregion

    }
}
