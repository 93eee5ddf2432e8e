using System;
using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    /// <summary>
    /// This class tells about all saves a goalie made in a period.
    /// </summary>
    [Serializable()]
    [DataContract()]
    public class clsGkSave
    {
        /// <summary>
        /// period identfier ("p1", "p2", "p3", "p4", "Sh.-O.").
        /// </summary>
        public string period
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the home team's primary goalie.
        /// </summary>
        public int primaryGkHomeSaves
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the home team's secondary goalie.
        /// </summary>
        public int secondaryGkHomeSaves
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the home team's emergency goalie.
        /// </summary>
        public int emergencyGkHomeSaves
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the away team's primary goalie.
        /// </summary>
        public int primaryGkAwaySaves
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the away team's secondary goalie.
        /// </summary>
        public int secondaryGkAwaySaves
        {
            get; set;
        }
        /// <summary>
        /// Saves made by the away team's emergency goalie.
        /// </summary>
        public int emergencyGkAwaySaves
        {
            get; set;
        }
    }
}
