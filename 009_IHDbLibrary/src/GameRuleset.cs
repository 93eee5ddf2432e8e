/*
 * GameRuleset holds the period count and length, overtime count and length, and shootout shots
 * that divisions and games point to by GameRulesetId, optionally tied to one league.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    [Serializable]
    public class GameRuleset
    {
        public GameRuleset()
        {
            this.Division = new HashSet<Division>();
            this.Game = new HashSet<Game>();
        }
    
        public int Id { get; set; }
        /// <summary>
        /// These are plain ints with no range checks, so zero periods or negative lengths are not
        /// rejected here.
        /// </summary>
        public int PeriodNum { get; set; }
        public int PeriodLengthSek { get; set; }
        public int OvertimeNum { get; set; }
        public int OvertimeLengthSek { get; set; }
        public int ShootoutShots { get; set; }
        public string Name { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
        public Nullable<int> LeagueId { get; set; }
    
        public virtual ICollection<Division> Division { get; set; }
        public virtual ICollection<Game> Game { get; set; }
        public virtual League League { get; set; }
    }
}
