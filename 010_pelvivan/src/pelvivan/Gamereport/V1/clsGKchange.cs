using System;
using System.Runtime.Serialization;


namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsGKchange
    {
        /// <summary>
        /// This field has no DataMember, so data contract serialization leaves it out.
        /// </summary>
        public DateTime timestamp;
        /// <summary>
        /// Timestamp of Change
        /// </summary>
        public GameTime gametime
        {
            get; set;

        }
        /// <summary>
        /// Home Goalie after this change.
        /// </summary>
        public string jerseyNrHome
        {
            get; set;

        }
        /// <summary>
        /// Away Goalie after this change
        /// </summary>
        public string jerseyNrAway
        {
            get; set;
        }

    }
}
