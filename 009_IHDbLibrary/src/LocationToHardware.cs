/*
 * Links a location to a piece of on-site hardware with a comment and a last update time; both ids
 * are nullable, so either side may be absent.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class LocationToHardware
    {
        public int Id { get; set; }
        public Nullable<int> LocationId { get; set; }
        public Nullable<int> HardwareId { get; set; }
        public string Comment { get; set; }
        public Nullable<System.DateTime> LastUpdate { get; set; }
    
        public virtual Location Location { get; set; }
        public virtual OnSiteHardware OnSiteHardware { get; set; }
    }
}
