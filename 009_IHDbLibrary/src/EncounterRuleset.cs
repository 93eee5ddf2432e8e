/*
 * EncounterRuleset holds the points per result type and the series settings that divisions and
 * games point to by EncounterRulesetId, and its constructor starts both back-reference collections
 * empty.
 */
namespace IHDbLibrary
{
    using System;
    using System.Collections.Generic;
    
    [Serializable]
    public class EncounterRuleset
    {
        public EncounterRuleset()
        {
            this.Division = new HashSet<Division>();
            this.Game = new HashSet<Game>();
        }
    
        public int Id { get; set; }
        /// <summary>
        /// BestOf, ForeignGoal and the point values are plain ints and a bool with no range checks,
        /// so a new instance has them all at 0 or false until set.
        /// </summary>
        public int BestOf { get; set; }
        public bool ForeignGoal { get; set; }
        public int WinPts { get; set; }
        public int TiePts { get; set; }
        public int LossPts { get; set; }
        public int OvertimeWinPts { get; set; }
        public int OvertimeLossPts { get; set; }
        public int ShootoutWinPts { get; set; }
        public int ShootoutLossPts { get; set; }
        public string Name { get; set; }
        public int HalftimeWinPts { get; set; }
        public int HalftimeTiePts { get; set; }
        public int HalftimeLossPts { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
    
        public virtual ICollection<Division> Division { get; set; }
        public virtual ICollection<Game> Game { get; set; }
    }
}
