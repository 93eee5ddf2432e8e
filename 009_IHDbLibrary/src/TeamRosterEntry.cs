/*
 * Places one person on a roster with an optional position, two jersey numbers and text fields for
 * captain and line.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamRosterEntry
    {
        public int Id
        {
            get;
            set;
        }

        public Nullable<int> TeamRosterId
        {
            get;
            set;
        }

        public Nullable<int> PersonId
        {
            get;
            set;
        }

        /// <summary>
        /// Unlike PersonId and TeamRosterId, this id has no matching navigation property in this
        /// class.
        /// </summary>
        public Nullable<int> PositionId
        {
            get;
            set;
        }

        public Nullable<int> JerseyNr
        {
            get;
            set;
        }

        public Nullable<int> Jersey2Nr
        {
            get;
            set;
        }

        /// <summary>
        /// Captain and Line are free strings; this class does not restrict them to any set of
        /// values.
        /// </summary>
        public string Captain
        {
            get;
            set;
        }

        public string Line
        {
            get;
            set;
        }

        public virtual Person Person
        {
            get;
            set;
        }

        public virtual TeamRoster TeamRoster
        {
            get;
            set;
        }
    
    }
}
