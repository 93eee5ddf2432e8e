/*
 * Maps a Value string to an optional division; InternalDivisionIds is a plain string that nothing
 * here parses or compares with DivisionId.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class Permalink
    {
        public int Id { get; set; }
        public Nullable<int> DivisionId { get; set; }
        public string Value { get; set; }
        public Nullable<int> InternalCode { get; set; }
        public string InternalDivisionIds { get; set; }
    
        public virtual Division Division { get; set; }
    }
}
