/*
 * Holds a game's penalties, goals and end time, the three inputs PowerplayCalculator.Analyze
 * takes.
 */
using System.Collections.Generic;

namespace PowerplayAnalyzer
{
    public class GameDataPackage
    {
        public List<Penalty> Penalties { get; set; }

        public List<Goal> Goals { get; set; }

        public e_grep.Gamereport.GameTime GameEndTime { get; set; }
    }
}
