/*
 * Links a game to a division by two required ids; it has no Id of its own, and IsCloned starts
 * false.
 */
using System;

namespace IHDbLibrary
{
    [Serializable]
    public partial class GameToDivision
    {
        public int GameId { get; set; }
        public int DivisionId { get; set; }
        public bool IsCloned { get; set; }

        public virtual Division Division { get; set; }
        public virtual Game Game { get; set; }
    }
}
