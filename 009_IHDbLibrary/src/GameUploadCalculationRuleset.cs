/*
 * A described ruleset linked to divisions; the constructor gives a new instance an empty Division
 * set, so callers can add to it without a null check.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class GameUploadCalculationRuleset
    {
        public GameUploadCalculationRuleset()
        {
            this.Division = new HashSet<Division>();
        }

        public int Id { get; set; }
        public string Description { get; set; }
    
        public virtual ICollection<Division> Division { get; set; }
    }
}
