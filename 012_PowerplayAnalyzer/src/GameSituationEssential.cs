/*
 * Carries only a situation's span and bench counts, as Analyze copies them into its result;
 * Duration is EndTime minus StartTime.
 */
using e_grep.Gamereport;

namespace PowerplayAnalyzer
{
    public class GameSituationEssential
    {
        public GameTime StartTime { get; set; }

        public GameTime EndTime { get; set; }

        public int HomeTeamPlayersOnBench { get; set; }

        public int AwayTeamPlayersOnBench { get; set; }

        public int Duration => this.EndTime - this.StartTime;
    }
}
