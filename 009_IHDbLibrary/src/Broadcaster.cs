/*
 * Describes a broadcaster with a name, nation, default URL and nullable Value, linked to games
 * through Game2Broadcaster.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;

    [Serializable]
    public class Broadcaster
    {
        /// <summary>
        /// Starts the link set empty so game links can be added at once.
        /// </summary>
        public Broadcaster()
        {
            this.Game2Broadcaster = new HashSet<Game2Broadcaster>();
        }

        public int Id { get; set; }

        public string CompanyName { get; set; }

        public Nullable<int> Value { get; set; }

        public string Nation { get; set; }

        public string DefaultUrl { get; set; }

        public virtual ICollection<Game2Broadcaster> Game2Broadcaster { get; set; }
    }
}
