/*
 * Holds time-on-ice snapshot text and game report bytes for one game. It keeps a whole snapshot
 * plus separate home and away copies, each with its own nullable upload time. Nothing here ties an
 * upload time to its snapshot, so a caller that replaces a snapshot has to update the matching
 * time itself.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class GameTimeOnIceData
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string TimeOnIceSnapshot { get; set; }
        public Nullable<DateTime> LastTimeOnIceSnapshotUpload { get; set; }
        public byte[] AdvancedGamereportHome { get; set; }
        public byte[] AdvancedGamereportAway { get; set; }
        public string TimeOnIceSnapshotHome { get; set; }
        public Nullable<DateTime> LastTimeOnIceSnapshotUploadHome { get; set; }
        public string TimeOnIceSnapshotAway { get; set; }
        public Nullable<DateTime> LastTimeOnIceSnapshotUploadAway { get; set; }
        public string GametimeLog { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
