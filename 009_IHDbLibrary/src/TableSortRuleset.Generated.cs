/*
 * Holds a described sort ruleset and the divisions that use it.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class TableSortRuleset
    {
        /// <summary>
        /// Division starts as an empty set, so divisions can be added without a null check.
        /// </summary>
        public TableSortRuleset()
        {
            Division = new HashSet<Division>();
        }
    
        public int Id { get; set; }

        public string Description { get; set; }
        /// <summary>
        /// For GPxx to reference
        /// </summary>
        public Guid? GPxxGUID { get; set; }

        public virtual ICollection<Division> Division { get; set; }
    }
}
