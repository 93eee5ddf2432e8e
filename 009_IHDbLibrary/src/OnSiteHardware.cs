/*
 * Describes one hardware item by type, name, maker, model and free Value and JsonData strings, and
 * lists the locations it is linked to.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class OnSiteHardware
    {
        public OnSiteHardware()
        {
            this.LocationToHardware = new HashSet<LocationToHardware>();
        }
    
        public int Id { get; set; }
        /// <summary>
        /// Guid is not nullable and the constructor does not set it, so it holds the default until
        /// assigned.
        /// </summary>
        public System.Guid Guid { get; set; }
        public string HardwareType { get; set; }
        public string Name { get; set; }
        public string Manufacturer { get; set; }
        public string Model { get; set; }
        public string Value { get; set; }
        public string JsonData { get; set; }
    
        public virtual ICollection<LocationToHardware> LocationToHardware { get; set; }
    }
}
