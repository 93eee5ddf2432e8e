/*
 * Records a person's period with a team as nullable ids plus Von and Bis dates and a free-text
 * AdditionalData string.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamOfficialCareer
    {
        public int Id
        {
            get;
            set;
        }

        public Nullable<int> PersonId
        {
            get;
            set;
        }

        public Nullable<int> TeamId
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
        /// Both dates are nullable and set independently; nothing here checks that Bis comes after
        /// Von, so an open or reversed range is accepted.
        /// </summary>
        public Nullable<System.DateTime> Bis
        {
            get;
            set;
        }

        public string AdditionalData
        {
            get;
            set;
        }

        public Nullable<int> TeamOfficialId
        {
            get;
            set;
        }

        public virtual Person Person
        {
            get;
            set;
        }

        public virtual Team Team
        {
            get;
            set;
        }
    
    }
}
