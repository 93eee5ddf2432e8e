/*
 * Holds one display row: an id, its display text and the game-report player it refers to.
 */
namespace SyveRa {    
    public class LastMinuteUpdateZeile {
        public int Id { get; set; }
        public string DisplayText { get; set; }
        public e_grep.Gamereport.clsSinglePlayer Player { get; set; }
        public LastMinuteUpdateZeile() { }
    }

}
