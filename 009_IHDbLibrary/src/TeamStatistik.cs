/*
 * Pairs a team with a Statistik record and keeps the result as the Stats string. Both ids are
 * non-nullable ints, so an unset one reads 0 rather than null.
 */
using System;
// ReSharper disable InconsistentNaming

namespace IHDbLibrary
{
    [Serializable]
    public class TeamStatistik
    {
        #region Primitive Properties
    
        public int Id
        {
            get;
            set;
        }

        public int StatistikId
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
        /// Stored as text and not parsed here.
        /// </summary>
        public string Stats
        {
            get;
            set;
        }

        #endregion

        #region Navigation Properties
    
        public virtual Statistik Statistik 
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
