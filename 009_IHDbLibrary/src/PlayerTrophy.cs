/*
 * A named trophy with its awards to players; the constructor starts TrophyToPlayer empty so awards
 * can be added at once.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PlayerTrophy
    {
        public PlayerTrophy()
        {
            this.TrophyToPlayer = new HashSet<TrophyToPlayer>();
        }
    
        public int Id { get; set; }
        public string Name { get; set; }
    
        public virtual ICollection<TrophyToPlayer> TrophyToPlayer { get; set; }
    }
}
