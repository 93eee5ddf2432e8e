/*
 * Logs a goalkeeper change at a game time, with the home and away goalkeeper ids and an Action
 * string whose values nothing here restricts.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class GoalkeeperChange
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> GametimeSek { get; set; }
        public Nullable<int> GoalkeeperHome { get; set; }
        public Nullable<int> GoalkeeperAway { get; set; }
        public string Action { get; set; }
    
        public virtual Person Person { get; set; }
        public virtual Person Person1 { get; set; }
        public virtual Game Game { get; set; }
    }
}
