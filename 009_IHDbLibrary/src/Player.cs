/*
 * A person's registration in one league, with physical data, ShootsCatches, pass fields and an
 * IsDeleted flag, linked to trophies, statistics and careers.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Player
    {
        /// <summary>
        /// The constructor empties the three collections. Person and League stay null, and PersonId
        /// and LeagueId stay 0 until set, since both are required ints.
        /// </summary>
        public Player()
        {
            this.TrophyToPlayer = new HashSet<TrophyToPlayer>();
            this.PlayerStatistik = new HashSet<PlayerStatistik>();
            this.PlayerCareer = new HashSet<PlayerCareer>();
        }
    
        public int Id { get; set; }
        public Nullable<System.Guid> TaldaniaGuid { get; set; }
        public int PersonId { get; set; }
        public int LeagueId { get; set; }
        public string Nickname { get; set; }
        /// <summary>
        /// Weight and Height are nullable ints with no unit or range checked here.
        /// </summary>
        public Nullable<int> Weight { get; set; }
        public Nullable<int> Height { get; set; }
        public Nullable<int> ShootsCatches { get; set; }
        public string PassNr { get; set; }
        public string PassTyp { get; set; }
        public string Pass2Nr { get; set; }
        public Nullable<System.DateTime> RegisterDate { get; set; }
        public bool IsDeleted { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
    
        public virtual Person Person { get; set; }
        public virtual ICollection<TrophyToPlayer> TrophyToPlayer { get; set; }
        public virtual ICollection<PlayerStatistik> PlayerStatistik { get; set; }
        public virtual League League { get; set; }
        public virtual ICollection<PlayerCareer> PlayerCareer { get; set; }
    }
}
