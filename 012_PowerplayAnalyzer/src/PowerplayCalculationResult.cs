/*
 * Bundles both teams' powerplay figures with the situation timeline copied into
 * GameSituationEssential objects.
 */
using e_grep.Gamereport;
using System.Collections.Generic;

namespace PowerplayAnalyzer
{
    public class PowerplayCalculationResult
    {
        public PowerplayTeamAnalysis HomeResult { get; set; }

        public PowerplayTeamAnalysis AwayResult { get; set; }

        public List<GameSituationEssential> GameSituations { get; set; }
    }
}
