/*
 * Records when a goal was scored and by which team; AddGoals in PowerplayCalculator later links it
 * to the situation containing it.
 */
using e_grep.Gamereport;
using System.Collections.Generic;

namespace PowerplayAnalyzer
{
    public class Goal
    {
        public GameTime Gametime { get; set; }

        public bool ScoredByHomeTeam { get; set; }

        public GameSituation Situation { get; set; }

        /// <summary>
        /// Needs Situation to be set by AddGoals first; with a null Situation this access throws.
        /// </summary>
        public IEnumerable<Penalty> Penalties => Situation.ActivePenalties;

        public static Goal Home(GameTime gametime)
        {
            return new Goal { Gametime = gametime, ScoredByHomeTeam = true };
        }

        public static Goal Away(GameTime gametime)
        {
            return new Goal { Gametime = gametime, ScoredByHomeTeam = false };
        }
    }
}
