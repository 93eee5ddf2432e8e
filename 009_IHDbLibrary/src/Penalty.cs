/*
 * Records one penalty: the offender, the person serving it, team, game, code and reason, length,
 * and when it was called, began and ended. Each of those times is stored both as a Sek value and
 * as Period, Minu and Seku fields. Nothing here keeps them in step or checks that the end follows
 * the begin.
 */
using System;
using System.Collections.Generic;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Penalty
    {
        public Penalty()
        {
            this.RecurringPenaltyEntry = new HashSet<RecurringPenaltyEntry>();
        }
    
        public int Id { get; set; }
        public Nullable<int> OffenderId { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> TeamId { get; set; }
        public Nullable<int> ServedBy { get; set; }
        public Nullable<int> GametimeSek { get; set; }
        public string PELROMEXCode { get; set; }
        public Nullable<int> PenaltyLengthSeconds { get; set; }
        public string PenaltyCategory { get; set; }
        public Nullable<int> BeginGametimeSek { get; set; }
        public Nullable<int> EndGametimeSek { get; set; }
        public Nullable<int> Minu { get; set; }
        public Nullable<int> Seku { get; set; }
        public Nullable<int> Period { get; set; }
        public Nullable<int> BeginMinu { get; set; }
        public Nullable<int> BeginSeku { get; set; }
        public Nullable<int> BeginPeriod { get; set; }
        public Nullable<int> EndMinu { get; set; }
        public Nullable<int> EndSeku { get; set; }
        public Nullable<int> EndPeriod { get; set; }
        /// <summary>
        /// IgnoreForRecurring is a required flag that starts false on a new instance.
        /// </summary>
        public bool IgnoreForRecurring { get; set; }
        public string PELROMEXCodeReason { get; set; }
    
        /// <summary>
        /// OffenderId and ServedBy sit beside Person and Person1; this class does not say which
        /// reference matches which id.
        /// </summary>
        public virtual Person Person { get; set; }
        public virtual Person Person1 { get; set; }
        public virtual Team Team { get; set; }
        public virtual Game Game { get; set; }
        public virtual ICollection<RecurringPenaltyEntry> RecurringPenaltyEntry { get; set; }
    }
}
