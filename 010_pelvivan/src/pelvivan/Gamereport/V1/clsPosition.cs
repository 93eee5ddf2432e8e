/*
 * Pair of double x and y coordinates stored as auto-properties.
 */
using System;
using System.Runtime.Serialization;

namespace pelvivan.Gamereport.V1
{
    [Serializable()]
    [DataContract()]
    public class clsPosition
    {
        public double x
        {
            get;
            set;
        }
        public double y
        {
            get;
            set;
        }
    }
}
