/*
 * Stores one log entry for a suspension: an action code, free-text details, a creation time and
 * the creating id.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class SuspensionLog
    {
        public int Id { get; set; }

        public int? SuspensionId { get; set; } 

        public DateTime? CreatedAt { get; set; } 

        public int? Action { get; set; }

        public string ActionDetails { get; set; }

        public int? CreatedBy { get; set; }

        public virtual Suspension Suspension { get; set; }

    }
}
