/*
 * Names a set of penalty lengths in seconds for each penalty type and holds the divisions and
 * games linked to it. Every length is nullable and has no default here, so code reading one has to
 * handle a missing value.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class PenaltyRuleset
    {
        public PenaltyRuleset()
        {
            this.Division = new HashSet<Division>();
            this.Game = new HashSet<Game>();
        }
    
        public int Id { get; set; }
        public string RulesetName { get; set; }
        public Nullable<int> MinorSeconds { get; set; }
        public Nullable<int> MajorSeconds { get; set; }
        public Nullable<int> MisconductSeconds { get; set; }
        public Nullable<int> GameMisconductSeconds { get; set; }
        public Nullable<int> MatchPenaltySeconds { get; set; }
        public Nullable<System.Guid> GPxxGUID { get; set; }
    
        public virtual ICollection<Division> Division { get; set; }
        public virtual ICollection<Game> Game { get; set; }
    }
}
