/*
 * Stores one dated set of names, colours, address and language for a team, linked back through
 * TeamId and Team. A Team holds a set of these next to its own Longname and Shortname, and nothing
 * in either class chooses between them or keeps them equal.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamName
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

        /// <summary>
        /// Nullable, so a row can have no date; this class does not order rows or reject two rows
        /// with the same date for one team.
        /// </summary>
        public Nullable<System.DateTime> Von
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

        public string DisplayLongname
        {
            get;
            set;
        }

        public string DisplayShortname
        {
            get;
            set;
        }

        public string PrimaryColor
        {
            get;
            set;
        }

        public string SecondaryColor
        {
            get;
            set;
        }

        public string Address
        {
            get;
            set;
        }

        public Nullable<int> LocationId
        {
            get;
            set;
        }

        public string Language
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties
    
        public virtual Location Location
        {
            get;
            set;
        }

        public virtual Team Team
        {
            get;
            set;
        }
    
        #endregion

    }
}
