/*
 * Settable game format values, defaulting to 3 periods of length 20, 1 overtime of length 5 and 3
 * shootout shots.
 */
namespace e_grep.Gamereport
{
    public class GameSettings
    {
        public int PERIOD_NUM { get; set; } = 3;
        public int PERIOD_LENGTH { get; set; } = 20;
        public int OVT_NUM { get; set; } = 1;
        public int OVT_LENGTH { get; set; } = 5;
        public int GWS_SHOTS { get; set; } = 3;
    }
}
