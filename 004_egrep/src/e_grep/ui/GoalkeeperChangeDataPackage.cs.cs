/*
 * Bundles game time, goalkeeper names, shot counts, team colors, player lists, saves and goals
 * into one object made only of settable properties, with no logic of its own.
 */
using System;
using System.Collections.Generic;

using e_grep.Gamereport;

namespace e_grep.ui
{
    /// <summary>
    /// No constructor is declared, so every list and string property is null until a caller assigns
    /// it.
    /// </summary>
    public class GoalkeeperChangeDataPackage
    {
        public string GametimeMMSS { get; set; }        // Game time in MM:SS format.
        public String GkHome1 { get; set; }             // GK HOME
        public String GkHome2 { get; set; }             // GK HOME
        public String GkHomeE { get; set; }             // GK HOME
        public String GkAway1 { get; set; }             // GK AWAY
        public String GkAway2 { get; set; }             // GK AWAY
        public String GkAwayE { get; set; }             // GK AWAY
        public string Title { get; set; }

        /// <summary>
        /// These counters are zero when left unset.
        /// </summary>
        public int ShotsOnGoalHome { get; set; }
        public int ShotsOnGoalAway { get; set; }

        public TeamColor HomeColor { get; set; }
        public TeamColor AwayColor { get; set; }

        public String GoalkeeperOnIceHome { get; set; }
        public String GoalkeeperOnIceAway { get; set; }

        public List<clsSinglePlayer> PlayersHome { get; set; }          // Home team players.
        public List<clsSinglePlayer> PlayersAway { get; set; }          // Away team players.

        /// <summary>
        /// Saves and goals each sit in one list, not split by team as the player lists are.
        /// </summary>
        public List<clsGkSave> GoalkeeperSaves { get; set; }

        public List<clsGoal> Goals { get; set; }

        /// <summary>
        /// Holds plain integers, not goal objects.
        /// </summary>
        public List<int> GoalsAgainstInThisPeriod { get; set; }
    }
}
