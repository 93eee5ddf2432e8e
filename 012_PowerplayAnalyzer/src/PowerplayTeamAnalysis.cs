/*
 * Holds one team's powerplay, penalty kill and shorthanded counts plus its strength durations;
 * both percentages are derived from the counts.
 */
using System;
using System.Collections.Generic;

namespace PowerplayAnalyzer
{
    public class PowerplayTeamAnalysis
    {
        public int PowerplaySuccesses { get; set; }

        public int PowerplayOpportunities { get; set; }

        public int PenaltykillSuccesses { get; set; }

        public int PenaltykillOpportunities { get; set; }

        public int ShortHandedGoals { get; set; }

        public List<GameStrengthSituation> GameStrengthSituations { get; set; }

        public double PowerplayPercentage
        {
            get
            {
                // Rounds to one decimal and gives 0 when there are no opportunities; for example,
                // 2 of 7 gives 28.6.
                return this.PowerplayOpportunities > 0 ? Math.Round(this.PowerplaySuccesses * 100.0 / this.PowerplayOpportunities, 1) : 0.0;
            }
        }

        public double PenaltykillPercentage
        {
            get
            {
                // Follows the same rule, so 3 kills in 5 opportunities give 60.0.
                return this.PenaltykillOpportunities > 0 ? Math.Round(this.PenaltykillSuccesses * 100.0 / this.PenaltykillOpportunities, 1) : 0.0;
            }
        }
    }
}
