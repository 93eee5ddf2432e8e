/*
 * Holds the event argument types for the game summary panel: goals and penalties, both rosters,
 * goalkeeper change data with game time, live time, import logs, highlights and a changed value.
 * It also holds two parse helpers, for strings and for grid cells, and a grid that colours
 * goalkeeper save cells by whether a goalkeeper is assigned. The argument classes only carry what
 * the sender sets and do not check it.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using e_grep;
using e_grep.Gamereport;
using FontAwesome.Sharp;

namespace e_grep.ui.Controls.Summary
{
    /// <summary>
    /// Panel with statistic data.
    /// </summary>
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Pairs a goalkeeper count with the jersey number of the last goalkeeper counted, so both
        /// values travel together per period.
        /// </summary>
        private sealed class GoalkeepersOnIcePerPeriodObject
        {
            public int NumberOfGoalkeepers { get; set; }
            public string JerseyNumberOfLastGoalkeeper { get; set; }
        }
    }

    #region ###### EventArgs Classes #################################################################################

    /// <summary>
    /// Event Arguments
    /// </summary>
    public class FetchGoalsAndPenaltiesEventArgs : EventArgs
    {
        public List<clsGoal> Goals { get; set; }
        public List<clsPenalty> Penalties { get; set; }
    }

    /// <summary>
    /// Event Arguments
    /// </summary>
    public class FetchRostersEventArgs : EventArgs
    {
        public List<clsSinglePlayer> HomePlayers { get; set; }
        public List<clsSinglePlayer> AwayPlayers { get; set; }
    }

    /// <summary>
    /// Event Arguments
    /// </summary>
    public class FetchGoalkeeperDataPackageEventArgs : EventArgs
    {
        public GoalkeeperChangeDataPackage DataPackage { get; set; }
        public GameTime Gametime { get; set; }
    }

    /// <summary>
    /// Event Arguments
    /// </summary>
    public class ChangeLivetimeEventArgs : EventArgs
    {
        public GameTime Gametime { get; set; }
    }
    #endregion

    #region ###### Extra Classes ######################################################################################

    /// <summary>
    /// Extension methode for strings.
    /// </summary>
    public static class IntExtension
    {
        public static int ToInt32OrDefault(this string value, int defaultValue = 0)
        {
            int i;
            // Null, empty, non-numeric or out-of-range text fails TryParse and returns
            // defaultValue, so "abc" gives 0 unless another default is passed.
            return Int32.TryParse(value, out i) ? i : defaultValue;
        }
    }

    public class ImportSavesFromEgaEventArgs : EventArgs
    {
        public List<String> Log { get; set; }
    }
    /// <summary>
    /// Extension methode for DataGridViewCells.
    /// </summary>
    public static class DataGridViewExtension
    {
        public static int ToInt32OrDefault(this DataGridViewCell cell, int defaultValue = 0)
        {
            // A null cell, null value or empty text returns 0 whatever defaultValue is. Only text
            // that is present but fails to parse returns defaultValue.
            if (cell == null || cell.Value == null || string.IsNullOrEmpty(cell.Value.ToString())) { return 0; }
            int i;
            return Int32.TryParse(cell.Value.ToString(), out i) ? i : defaultValue;
        }
    }
    #endregion

    public class HighlightEventArgs : EventArgs
    {
        public string HighlightType { get; set; }
    }

    public class GoalkeeperSavesDatagridView : DataGridView
    {
        public List<GoalkeeperInfo> AssignedGoalkeepers { get; set; }

        /// <summary>
        /// Each list entry maps to a column in the given row. Primary, secondary and emergency
        /// keepers go to columns 0, 1 and 2, and the fourth and later entries shift three columns
        /// right.
        /// </summary>
        public void RepaintGkSavesForPeriodRow(List<GoalkeeperInfo> liste, int row)
        {
            var offset = 0;
            var count = -1;
            foreach (var info in liste)
            {
                count++;
                if (info.Hierarchy == GoalKeeperHierarchy.PRIMARY) { offset = 0; }
                if (info.Hierarchy == GoalKeeperHierarchy.SECONDARY) { offset = 1; }
                if (info.Hierarchy == GoalKeeperHierarchy.EMERGENCY) { offset = 2; }
                // For example, the entry at index 4 with SECONDARY hierarchy gets 1 + 3 = column
                // 4, while the entry at index 1 with SECONDARY stays in column 1.
                offset += count < 3 ? 0 : 3;
                // Cells with an assigned goalkeeper are drawn black and empty slots are drawn
                // silver. Only the text colour changes, not the cell value.
                this[offset, row].Style.ForeColor = info.Goalkeeper != null ? Color.Black : Color.Silver;
            }

        }
    }

    public class ValueHasChangedEventArgs : EventArgs
    {
        public int Value { get; set; }
    }
}
