/*
 * Marks a game by id; GameId is nullable, so a row can exist without a game.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class IgnoreStreamOverlayForGame
    {
        public int Id { get; set; }
        public Nullable<int> GameId { get; set; }
    
        public virtual Game Game { get; set; }
    }
}
