/*
 * Connects a person, division, game and penalty with a last-modified time and a JsonData payload.
 * All four ids are nullable, and nothing here parses JsonData or keeps the ids matching the
 * references.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class RecurringPenaltyEntry
    {
        public int Id { get; set; }
        public Nullable<int> PersonId { get; set; }
        public Nullable<int> DivisionId { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> PenaltyId { get; set; }
        public Nullable<System.DateTime> LastModified { get; set; }
        public string JsonData { get; set; }
    
        public virtual Division Division { get; set; }
        public virtual Game Game { get; set; }
        public virtual Penalty Penalty { get; set; }
        public virtual Person Person { get; set; }
    }
}
