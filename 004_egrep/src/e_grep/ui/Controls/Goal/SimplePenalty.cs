/*
 * Holds one penalty's start and game times, offender and serving player, team side and optional
 * clsPenalty, plus offender display text.
 */
namespace e_grep.ui.Controls.Goal
{
    internal class SimplePenalty
    {
        public string StarttimeMMSS { get; set; }
        public int StarttimeSek { get; set; } = 0;
        public int GametimeSek { get; set; } = 0;
        public int Offender { get; set; } = 0;
        public int ServedBy { get; set; } = 0;
        /// <summary>
        /// Negative Offender shows ServedBy in parentheses, e.g. Offender -1, ServedBy 7 gives
        /// "(7)".
        /// </summary>
        public string DisplayedOffender { get { return Offender>=0?Offender.ToString():"(" + ServedBy.ToString() +")"; } }
        public string PenaltyType { get; set; }
        public bool IsHomeTeam { get; set; }  = false;
        public e_grep.Gamereport.clsPenalty Penalty { get; set; } = null;
    }
}
