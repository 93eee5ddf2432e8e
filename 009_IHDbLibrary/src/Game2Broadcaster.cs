/*
 * Game2Broadcaster links one game to one broadcaster with a stream URL and start time; both ids
 * are nullable, so either link may be empty.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class Game2Broadcaster
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> BroadcasterId { get; set; }
        public string BroadcastUrl { get; set; }
        public Nullable<System.DateTime> BroadcastBeginTime { get; set; }
    
        public virtual Broadcaster Broadcaster { get; set; }
        public virtual Game Game { get; set; }
    }
}
