/*
 * Groups roster entries under a team and, optionally, a game; TeamId and GameId are both nullable,
 * so a roster can exist with either link unset.
 */
using System;
using System.Collections.Generic;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamRoster
    {
        /// <summary>
        /// Starts with an empty entry set so entries can be added at once; the HashSet only drops a
        /// second add of the same TeamRosterEntry object.
        /// </summary>
        public TeamRoster()
        {
            TeamRosterEntry = new HashSet<TeamRosterEntry>();
        }

        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        public Nullable<int> TeamId
        {
            get;
            set;
        }

        public Nullable<int> GameId
        {
            get;
            set;
        }

        public string Name
        {
            get;
            set;
        }

        /// <summary>
        /// LastModified and LastModifiedBy are plain properties; changing the entry set does not
        /// update them, so the caller must.
        /// </summary>
        public Nullable<System.DateTime> LastModified
        {
            get;
            set;
        }

        public string LastModifiedBy
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties
    
        public virtual Team Team
        {
            get;
            set;
        }
    
        public virtual ICollection<TeamRosterEntry> TeamRosterEntry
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
