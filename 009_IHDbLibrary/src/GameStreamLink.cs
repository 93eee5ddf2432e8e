/*
 * GameStreamLink attaches stream data to a game as a JSON string with a search string, a public
 * display date and a last-update time; GameId is nullable.
 */
namespace IHDbLibrary
{
    using System;
    
    [Serializable]
    public class GameStreamLink
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public string StatusSearchString { get; set; }
        public Nullable<System.DateTime> PublicDisplayDate { get; set; }
        public string JsonData { get; set; }
        public Nullable<System.DateTime> LastUpdate { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
