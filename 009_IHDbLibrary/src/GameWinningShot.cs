/*
 * One shot in a game-deciding sequence, placed by ShotOrder, naming shooter and goalkeeper by id.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class GameWinningShot
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
        public Nullable<int> ShotOrder { get; set; }
        public Nullable<int> PlayerId { get; set; }
        public Nullable<int> GoalkeeperId { get; set; }
        /// <summary>
        /// HasScored and IsDecisivePenalty are nullable ints, not bools, so readers decide how to
        /// treat null and values other than 0 and 1.
        /// </summary>
        public Nullable<int> HasScored { get; set; }
        public Nullable<int> IsDecisivePenalty { get; set; }
    
        public virtual Person Person { get; set; }
        public virtual Person Person1 { get; set; }
        public virtual Game Game { get; set; }
    }
}
