/*
 * Holds the total time spent at one player surplus for a team.
 */
namespace PowerplayAnalyzer
{
    public class GameStrengthSituation
    {
        public int DurationInSeconds { get; set; }

        public int SurplusPlayersOnIce { get; set; }
    }
}
