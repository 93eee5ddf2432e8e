/*
 * Shows one team's goals as rows tagged with their clsGoal, with columns built from the session's
 * G column settings and combo columns for strength and goal type. FillRow turns a goal into cell
 * text. RaiseRowChanged reads the cells back into a GoalData and raises GoalChanged; neither
 * method writes to the goal itself. Loading a list orders the goals by game time, and a delete
 * redraws every remaining row. The plus and minus player columns can be hidden as a group.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.UpdateManager;

namespace e_grep.ui.Controls.Goal
{
    public class GoalChangedEventArgs : EventArgs
    {
        public clsGoal Goal { get; set; }
        public GoalData Data { get; set; }
    }

    /// <summary>
    /// Goal list of one team: the G columns of the goal/penalty column settings (G01 number, G02
    /// time, G03 scorer, G04/G05 assists, G06 strength, G07 type, G08-G13 plus and G14-G19 minus
    /// players). Edits are reported as GoalChanged with the goal and its new data.
    /// </summary>
    public class GoalDatagridView : TaggedRowDatagridView
    {
        /// <summary>
        /// Positional pairs: the header at each index belongs to the column name at the same index,
        /// so both arrays must keep the same length and order.
        /// </summary>
        private static readonly string[] DEFAULT_COLUMN_NAMES = { "G01", "G02", "G03", "G04", "G05", "G06", "G07", "G08", "G09", "G10", "G11", "G12", "G13", "G14", "G15", "G16", "G17", "G18", "G19", "G20", "G21" };
        private static readonly string[] DEFAULT_HEADERS = { "#", "Time", "Goal", "Ast 1", "Ast 2", "Str", "Type", "+1", "+2", "+3", "+4", "+5", "+6", "-1", "-2", "-3", "-4", "-5", "-6", "Extra 1", "Extra 2" };
        /// <summary>
        /// Twelve names in the order pp1 to pp6 then np1 to np6, which FillRow relies on when it
        /// indexes this array by position.
        /// </summary>
        private static readonly string[] PLUS_MINUS_COLUMN_NAMES = { "G08", "G09", "G10", "G11", "G12", "G13", "G14", "G15", "G16", "G17", "G18", "G19" };
        private bool _showPlusMinus = true;

        public event EventHandler<GoalChangedEventArgs> GoalChanged;

        public void InitGrid(Session session)
        {
            // Only settings entries whose name starts with G are used; G06 lists game strengths by
            // local text, G07 goal types by code and local text, and every other name gets null
            // from the factory.
            BuildColumns(session.Settings.GoalkeeperPenaltyColumns.Where(c => c.Name != null && c.Name.StartsWith("G")), DEFAULT_COLUMN_NAMES, DEFAULT_HEADERS, name =>
                name == "G06" ? CreateComboColumn(session.PELROMEXNames.GameStrengths, "local") :
                name == "G07" ? CreateComboColumn(session.PELROMEXNames.Goals, "pelromex_local") : null);
            // Reapplied because the columns it hides were just rebuilt.
            ShowPlusMinus = _showPlusMinus;
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool ShowPlusMinus
        {
            get { return _showPlusMinus; }
            set
            {
                _showPlusMinus = value;
                foreach (string name in PLUS_MINUS_COLUMN_NAMES)
                    if (Columns.Contains(name)) Columns[name].Visible = value;
            }
        }

        public void AddGoal(clsGoal goal)
        {
            AddTaggedRow(goal);
        }

        public void AddGoalsList(List<clsGoal> goals)
        {
            // Rows are replaced in game-time order, whatever order the list had.
            ReplaceRows(goals.OrderBy(g => g.gametime));
        }

        public void ReloadSingleGoal(clsGoal goal)
        {
            ReloadRow(goal);
        }

        /// <summary>
        /// The update manager renumbers the team's later goals on a delete, so all rows are shown
        /// again.
        /// </summary>
        public void DeleteGoal(clsGoal goal)
        {
            RemoveRow(goal);
            // Each remaining row's tag is its goal, so reloading it shows the goal's current
            // number.
            foreach (DataGridViewRow row in Rows)
                ReloadRow(row.Tag);
        }

        public void MarkErrorGoal(GoalsCheckResult result)
        {
            MarkError(result.Goal, result.FieldName);
        }

        protected override void FillRow(DataGridViewRow row)
        {
            clsGoal g = (clsGoal)row.Tag;
            SetCell(row, "G01", g.goalnr.ToString());
            // A negative game time means no time and shows an empty cell.
            SetCell(row, "G02", g.gametime < 0 ? "" : g.GameTimeMMSS);
            SetCell(row, "G03", NrText(g.scoredBy));
            SetCell(row, "G04", NrText(g.assistBy));
            SetCell(row, "G05", NrText(g.assist2By));
            // Zero shows as EQ, other values with an explicit sign: 1 gives +1, -1 gives -1.
            SetCell(row, "G06", g.gameStrength == 0 ? "EQ" : g.gameStrength.ToString("+0;-0"));
            // Empty net and penalty shot together show as AG, which RaiseRowChanged turns back
            // into both flags.
            SetCell(row, "G07", g.isEmptyNet && g.isPShot ? "AG" : g.isEmptyNet ? "EN" : g.isPShot ? "PS" : "");
            int[] plusMinus = { g.pp1, g.pp2, g.pp3, g.pp4, g.pp5, g.pp6, g.np1, g.np2, g.np3, g.np4, g.np5, g.np6 };
            for (int i = 0; i < plusMinus.Length; i++)
                SetCell(row, PLUS_MINUS_COLUMN_NAMES[i], NrText(plusMinus[i]));
            SetCell(row, "G20", g.extra1 ?? "");
            SetCell(row, "G21", g.extra2 ?? "");
        }

        /// <summary>
        /// Columns the grid does not have keep the goal's values. The side is set by the owner.
        /// </summary>
        protected override void RaiseRowChanged(DataGridViewRow row)
        {
            clsGoal g = (clsGoal)row.Tag;
            // A null cell read falls back to the goal's own value in each field below.
            string time = GetCell(row, "G02");
            string strength = GetCell(row, "G06");
            string type = GetCell(row, "G07");
            GoalData data = new GoalData
            {
                gametimeSec = time == null ? g.gametime : GameTime.MMSSToSec(time, -1),
                scoredBy = TextNr(GetCell(row, "G03"), g.scoredBy),
                assistBy = TextNr(GetCell(row, "G04"), g.assistBy),
                assist2By = TextNr(GetCell(row, "G05"), g.assist2By),
                scoredByHomeTeam = g.scoredByHomeTeam,
                gameStrength = strength == null ? g.gameStrength : int.TryParse(strength, out int s) ? s : 0,
                isEmptyNet = type == null ? g.isEmptyNet : type == "EN" || type == "AG",
                isPShot = type == null ? g.isPShot : type == "PS" || type == "AG",
                pp1 = TextNr(GetCell(row, "G08"), g.pp1),
                pp2 = TextNr(GetCell(row, "G09"), g.pp2),
                pp3 = TextNr(GetCell(row, "G10"), g.pp3),
                pp4 = TextNr(GetCell(row, "G11"), g.pp4),
                pp5 = TextNr(GetCell(row, "G12"), g.pp5),
                pp6 = TextNr(GetCell(row, "G13"), g.pp6),
                np1 = TextNr(GetCell(row, "G14"), g.np1),
                np2 = TextNr(GetCell(row, "G15"), g.np2),
                np3 = TextNr(GetCell(row, "G16"), g.np3),
                np4 = TextNr(GetCell(row, "G17"), g.np4),
                np5 = TextNr(GetCell(row, "G18"), g.np5),
                np6 = TextNr(GetCell(row, "G19"), g.np6)
            };
            // Raised with the unchanged goal and the new data side by side, so the handler can
            // compare them.
            GoalChanged?.Invoke(this, new GoalChangedEventArgs { Goal = g, Data = data });
        }
    }
}
