/*
 * Works like TrophyToPlayer for teams: it awards a TeamTrophy to a team, optionally within a
 * division or game and between the Von and Bis dates.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public class TrophyToTeam
    {
        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        public int TeamId
        {
            get;
            set;
        }

        public int TeamTrophyId
        {
            get;
            set;
        }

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

        /// <summary>
        /// Von and Bis are nullable and are not checked against each other.
        /// </summary>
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
    
        /// <summary>
        /// Adding a TrophyToTeam to Team.TrophyToTeam does not add it to TeamTrophy.TrophyToTeam or
        /// set these references, so the caller updates each side.
        /// </summary>
        public virtual Team Team
        {
            get;
            set;
        }

        public virtual TeamTrophy TeamTrophy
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
