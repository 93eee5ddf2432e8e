/*
 * GameHighlight stores one highlight entry for a game with both a server and a client UTC time,
 * who reported it, its trigger type and free-form JSON; GameId is nullable.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameHighlight
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<System.DateTime> ServerTimeUtc { get; set; }
        public string ReportedBy { get; set; }
        public string TriggerType { get; set; }
        public Nullable<System.DateTime> ClientTimeUtc { get; set; }
        public string JsonData { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
