/*
 * Stores lineup text for one side of a game with a timestamp; nothing here limits how many rows
 * share a GameId and IsHome.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class LineupStorage
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<bool> IsHome { get; set; }
        public Nullable<System.DateTime> Timestamp { get; set; }
        public string LineupData { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
