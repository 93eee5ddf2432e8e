/*
 * Holds one roster entry: names, jersey number, starting flag, position text, team, line and id.
 */
namespace SyncObjects
{
    public class SyncPlayer
    {
        public const string STORAGE_KEY = "ROSTER";

        public string Lastname { get; set; }
        public string Firstname { get; set; }
        /// <summary>
        /// Non-nullable, so an unset number reads as 0.
        /// </summary>
        public int JerseyNr { get; set; }
        public bool IsStartingPlayer { get; set; }
        public string PositionAsString { get; set; }
        public int Team { get; set; }
        public int LineupLine { get; set; }
        public int PlayerId { get; set; }
    }
}
