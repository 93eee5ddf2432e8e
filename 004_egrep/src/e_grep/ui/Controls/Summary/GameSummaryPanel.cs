/*
 * A Windows Forms user control that holds a game's summary tables: per-period goals and shots on
 * goal, goalkeeper saves, goalkeeper records and goalkeeper changes, plus three timeout boxes per
 * team. Callers prepare it with InitMultiLanguage and SetupAndClear, which set the shot-count
 * separator and the visibility of the shots-on-goal controls. SetupAndClear also subscribes to the
 * session's goal and penalty managers so that any goal or penalty change triggers Recalculate. The
 * Get* and Save* methods read the grids back into lists, team objects and roster players, and some
 * of them write empty strings into null cells as they go. A half-second timer runs a short
 * countdown on a progress bar and then re-enables the highlight button.
 */
using e_grep.Gamereport;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.UpdateManager;
using e_grep.ui.Controls.GkChanges;

namespace e_grep.ui.Controls.Summary
{
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Assigned only in InitMultiLanguage, which reads every header, label and tooltip text
        /// from it by key.
        /// </summary>
        Language langData;
        /// <summary>
        /// Separates the home and away counts inside one shots-on-goal cell. It starts as ":" until
        /// SetupAndClear or InitMultiLanguage replaces it, and it is also used to build the
        /// "0:0"-style default for blank cells.
        /// </summary>
        string _separatorChar = ":";
        /// <summary>
        /// Decides whether the saves grid, the quick shots-on-goal group and the saves header are
        /// shown. Both setup methods reapply this value to those three controls.
        /// </summary>
        bool _showShotsOnGoalRelatedContent = true;

        /// <summary>
        /// Changed only through SetTimeWizardUse.
        /// </summary>
        bool _useTimeWizard;

        /// <summary>
        /// A 500 ms interval with TIMER_TICK_MAXIMUM 4 makes one countdown last four ticks, about
        /// two seconds. The progress bar steps through 3, 2, 1 and 0. TIMER_TICK counts the ticks
        /// since the last reset.
        /// </summary>
        Timer timer;
        int TIMER_TICK = 0;
        int TIMER_TICK_MAXIMUM = 4;

        internal Panel pGkRecords;
        internal DataGridView dgvGKrecords;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn37;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn38;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn39;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn40;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn41;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn42;
        internal Panel pGkRecordsTop;
        internal Label lblGkRecordsHeader;
        internal Panel pTimeout;
        internal Label Label9;
        internal Label Label10;
        internal TextBox txtTOA;
        internal TextBox txtTOB;
        internal GroupBox GroupBox1;
        internal Label lblLivescoreLog;
        internal Panel Panel3;
        internal GoalkeeperSavesDatagridView dgvSaves;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn31;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn32;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn33;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn34;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn35;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn36;
        internal Panel pSavesTop;
        internal Button btnLockGkSaves;
        internal Label lblSavesHeader;
        internal Panel Panel1;
        internal DataGridView dgvGameSummary;
        internal DataGridViewTextBoxColumn Column31;
        internal DataGridViewTextBoxColumn Column32;
        internal DataGridViewTextBoxColumn Column33;
        internal DataGridViewTextBoxColumn Column34;
        internal DataGridViewTextBoxColumn Column35;
        internal DataGridViewTextBoxColumn Column36;
        internal Panel pGameSummaryTop;
        internal Label lblGameSummaryHeader;
        internal GkChangeDataGridView dgvGKchanges;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn44;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn43;
        internal DataGridViewTextBoxColumn DataGridViewTextBoxColumn46;
        internal Label lblGkChangesHEader;
        internal GroupBox gboxQuickSoG;
        internal Label Label41;
        internal Label Label39;
        internal NumericUpDown numSogAway;
        internal NumericUpDown numSogHome;
        private Panel panel2;
        private Panel panel4;
        private FlowLayoutPanel flpQuickSogPeriodButtons;
        internal TextBox txtTOB2;
        internal TextBox txtTOA2;
        internal TextBox txtTOA3;
        internal TextBox txtTOB3;
        private FontAwesome.Sharp.IconButton btnGoalkeeperChangeWizard;
        private CheckBox chkBAutoReset;
        private FontAwesome.Sharp.IconButton butGenericHighlight;
        private GroupBox groupBox2;
        private ProgressBar proProgress;

        private System.ComponentModel.IContainer components = null;

        public event EventHandler<FetchGoalsAndPenaltiesEventArgs> FetchGoalsAndPenalties;
        public event EventHandler<FetchRostersEventArgs> FetchRosters;
        public event EventHandler<ChangeLivetimeEventArgs> ChangeLivetime;
        public event EventHandler<ImportSavesFromEgaEventArgs> ImportSavesFromEga;
        public event EventHandler<HighlightEventArgs> HighlightWasTriggered;

        public GameSummaryPanel()
        {
            InitializeComponent();

            // The saves, records and changes grids all share one dirty-state handler. The game
            // summary grid joins them below.
            dgvSaves.CurrentCellDirtyStateChanged += HandleCellDirtyStateChange;
            dgvGKrecords.CurrentCellDirtyStateChanged += HandleCellDirtyStateChange;
            dgvGKchanges.CurrentCellDirtyStateChanged += HandleCellDirtyStateChange;

            // A mouse click on a game summary cell is the entry point for typing shots on goal.
            dgvGameSummary.CellMouseClick += HandleShotsOnGoalEntry;
            dgvGameSummary.CurrentCellDirtyStateChanged += HandleCellDirtyStateChange;


            MakeGridsUnsortable();

            // The timer is created here with Enabled false, so it does not tick until something
            // starts it.
            if (timer == null)
            {
                timer = new Timer
                {
                    Interval = 500,
                    Enabled = false
                };
                // With System.Windows.Forms.Timer, Tick is raised on the UI thread, so
                // HandleTimerTick can update the progress bar and button directly.
                timer.Tick += (s, ev) =>
                {
                    HandleTimerTick();
                };
            }
        }

        /// <summary>
        /// Each tick raises the count by one and shows the remaining ticks on the progress bar. On
        /// the fourth tick it stops the timer, re-enables the highlight button and hides the bar.
        /// </summary>
        void HandleTimerTick()
        {
            if (timer == null) return;

            TIMER_TICK++;
            // This clamp keeps the count at or below the maximum, so the value written to the
            // progress bar never drops below 0.
            if (TIMER_TICK > TIMER_TICK_MAXIMUM) TIMER_TICK = TIMER_TICK_MAXIMUM;
            proProgress.Value = TIMER_TICK_MAXIMUM - TIMER_TICK;

            if (TIMER_TICK >= TIMER_TICK_MAXIMUM)
            {
                timer.Stop();
                // Resetting to 0 lets the next start of the timer count down from the full value
                // again.
                TIMER_TICK = 0;
                butGenericHighlight.Enabled = true;
                proProgress.Visible = false;
            }
        }

        /// <summary>
        /// Each grid is set up only when its flag is true. The separator and the shots-on-goal flag
        /// are stored first, and the visibility of the saves-related controls is applied last.
        /// </summary>
        public void SetupAndClear(bool setupGkSaves, bool setupGkRecords, bool setupGkChanges, bool setupGamesummary, string separatorChar, bool showSogContent = true)
        {
            // Every call adds these handlers again, and an event handler added twice runs twice
            // for each goal or penalty change.
            Session.Current.GoalUpdateManager.GoalChanged += HandleGoalUpdateManagerChange;
            Session.Current.PenaltyUpdateManager.PenaltyChanged += HandlePenaltyUpdateManagerChange;

            // Both values are stored before any Setup*Table call, so a setup that reads
            // _separatorChar or _showShotsOnGoalRelatedContent sees the new value.
            _separatorChar = separatorChar;
            _showShotsOnGoalRelatedContent = showSogContent;
            if (setupGamesummary) {
                SetupGameSummaryTable();
            }
            if (setupGkSaves) {
                SetupGkSavesTable();
            }
            if (setupGkRecords) {
                SetupGkRecordsTable();
            }
            if (setupGkChanges) {
                SetupGkChangesTable();
            }

            dgvSaves.Visible = _showShotsOnGoalRelatedContent;
            gboxQuickSoG.Visible = _showShotsOnGoalRelatedContent;
            lblSavesHeader.Visible = _showShotsOnGoalRelatedContent;
        }

        void HandleGoalUpdateManagerChange(object sender, GoalUpdateEventArgs e)
        {
            Recalculate();
        }

        void HandlePenaltyUpdateManagerChange(object sender, PenaltyUpdateEventArgs e)
        {
            Recalculate();
        }

        /// <summary>
        /// Stores the language table, separator and shots-on-goal flag, then fills headers, labels
        /// and column tooltips from language keys.
        /// </summary>
        public void InitMultiLanguage(Language theLangData, string separatorChar, bool showSogContent = true)
        {
            langData = theLangData;
            _separatorChar = separatorChar;
            _showShotsOnGoalRelatedContent = showSogContent;

            dgvSaves.Visible = _showShotsOnGoalRelatedContent;
            gboxQuickSoG.Visible = _showShotsOnGoalRelatedContent;
            lblSavesHeader.Visible = _showShotsOnGoalRelatedContent;

            lblGameSummaryHeader.Text = langData["77"];
            lblSavesHeader.Text = langData["78"];
            lblGkRecordsHeader.Text = langData["79"];
            lblGkChangesHEader.Text = langData["80"];

            // The goalkeeper-change wizard button uses the same text key, "80", as the goalkeeper
            // changes header.
            btnGoalkeeperChangeWizard.Text = langData["80"];
            butGenericHighlight.Text = langData["638b"];


            Label9.Text = langData["83"];
            Label10.Text = langData["84"];
            gboxQuickSoG.Text = langData["274"];

            // Tooltips are assigned by column index, so the grids' column order must match these
            // positions.
            dgvGameSummary.Columns[0].ToolTipText = langData["85a"]; //Period
            dgvGameSummary.Columns[1].ToolTipText = langData["86a"]; //Home goals
            dgvGameSummary.Columns[2].ToolTipText = langData["87a"]; //Shots on goal
            dgvGameSummary.Columns[3].ToolTipText = langData["88a"]; //Away goals
            dgvGameSummary.Columns[4].ToolTipText = langData["89a"]; //Shots on goal
            dgvGameSummary.Columns[5].ToolTipText = langData["90a"]; //Total goals

            dgvSaves.Columns[0].ToolTipText = langData["91a"]; //Primary goalkeeper
            dgvSaves.Columns[1].ToolTipText = langData["92a"]; //Secondary goalkeeper
            dgvSaves.Columns[2].ToolTipText = langData["93a"]; //Emergency goalkeeper
            dgvSaves.Columns[3].ToolTipText = langData["94a"]; //Primary goalkeeper
            dgvSaves.Columns[4].ToolTipText = langData["95a"]; //Secondary goalkeeper
            dgvSaves.Columns[5].ToolTipText = langData["96a"]; //Emergency goalkeeper

            dgvGKrecords.Columns[0].ToolTipText = langData["97a"]; //Goalkeeper No:
            dgvGKrecords.Columns[1].ToolTipText = langData["98a"]; //Playing time
            dgvGKrecords.Columns[2].ToolTipText = langData["99a"]; //Goals against
            dgvGKrecords.Columns[3].ToolTipText = langData["100a"]; //Goalkeeper No:
            dgvGKrecords.Columns[4].ToolTipText = langData["98a"]; //Playing time
            dgvGKrecords.Columns[5].ToolTipText = langData["99a"]; //Goals against

            dgvGKchanges.Columns[0].ToolTipText = langData["15a"]; //Time during gameplay when the goalkeeper was changed
            dgvGKchanges.Columns[1].ToolTipText = langData["97a"]; //Goalkeeper No: Home
            dgvGKchanges.Columns[2].ToolTipText = langData["100a"]; //Goalkeeper No: Away
        }

        public void SetTimeWizardUse(bool useTimeWizard)
        {
            _useTimeWizard = useTimeWizard;
        }

        /// <summary>
        /// Builds one change per row whose time cell is not empty. The time is converted with
        /// GameTime.MMSSToSec and both jersey numbers are trimmed, with a missing jersey kept as
        /// "".
        /// </summary>
        public List<clsGKchange> GetGKChanges()
        {
            List<clsGKchange> theList = new List<clsGKchange>();

            for (int r = 0; r < dgvGKchanges.RowCount; r++)
            {
                // Null cells are overwritten with "" in the grid itself, so calling this method
                // changes the grid's cell values.
                if (dgvGKchanges[0, r].Value == null) dgvGKchanges[0, r].Value = "";
                if (dgvGKchanges[0, r].Value.ToString() != "")
                {
                    if (dgvGKchanges[1, r].Value == null) dgvGKchanges[1, r].Value = "";
                    if (dgvGKchanges[2, r].Value == null) dgvGKchanges[2, r].Value = "";
                    theList.Add(new clsGKchange
                    {
                        gametime = GameTime.MMSSToSec(dgvGKchanges[0, r].Value.ToString()),
                        jerseyNrHome = dgvGKchanges[1, r].Value.ToString().Trim(),
                        jerseyNrAway = dgvGKchanges[2, r].Value.ToString().Trim(),
                    });
                }
            }

            return theList;
        }

        /// <summary>
        /// Strips non-digits from each entry and converts it with GameTime.MMSSToSec and a second
        /// argument of 0. The result has one int per input string, in the same order, with empty
        /// boxes included.
        /// </summary>
        public int[] WriteTimeoutToGameReport(List<string> timeouts)
        {
            return timeouts.Select(s => GameTime.MMSSToSec(RemoveNonDigits(s), 0)).ToArray();
        }

        /// <summary>
        /// Stores the timeouts of both teams, then splits each period's shots-on-goal cell into a
        /// home count and an away count.
        /// </summary>
        public void SaveShotsOnGoalAndTimeouts(clsTeam homeTeam, clsTeam awayTeam)
        {
            // Home timeouts come from the txtTOA boxes and away timeouts from the txtTOB boxes.
            // Each team always gets three entries.
            homeTeam.arrayOfTimeouts = WriteTimeoutToGameReport(new List<string>() { txtTOA.Text, txtTOA2.Text, txtTOA3.Text });
            awayTeam.arrayOfTimeouts = WriteTimeoutToGameReport(new List<string>() { txtTOB.Text, txtTOB2.Text, txtTOB3.Text });


            for (int r = 0; r <= 5; r++) // Do for the "period" columns. Skip "total" or "total OT" (row=6)
                if (dgvGameSummary[2, r].Value == null) dgvGameSummary[2, r].Value = "0" + _separatorChar + "0";

            // Each cell is read twice, with index 0 for the home team and index 1 for the away
            // team, using the stored separator. Rows 0 to 3 are periods 1 to 4, row 4 is overtime
            // and row 5 is GWS. With ":" as separator, a blank cell has already become "0:0"
            // above.
            homeTeam.shotsOnGoalPer1 = GetShotPos(dgvGameSummary[2, 0].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalPer1 = GetShotPos(dgvGameSummary[2, 0].Value.ToString(), 1, _separatorChar);
            homeTeam.shotsOnGoalPer2 = GetShotPos(dgvGameSummary[2, 1].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalPer2 = GetShotPos(dgvGameSummary[2, 1].Value.ToString(), 1, _separatorChar);
            homeTeam.shotsOnGoalPer3 = GetShotPos(dgvGameSummary[2, 2].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalPer3 = GetShotPos(dgvGameSummary[2, 2].Value.ToString(), 1, _separatorChar);
            homeTeam.shotsOnGoalPer4 = GetShotPos(dgvGameSummary[2, 3].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalPer4 = GetShotPos(dgvGameSummary[2, 3].Value.ToString(), 1, _separatorChar);
            homeTeam.shotsOnGoalPerOVT = GetShotPos(dgvGameSummary[2, 4].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalPerOVT = GetShotPos(dgvGameSummary[2, 4].Value.ToString(), 1, _separatorChar);
            homeTeam.shotsOnGoalGWS = GetShotPos(dgvGameSummary[2, 5].Value.ToString(), 0, _separatorChar);
            awayTeam.shotsOnGoalGWS = GetShotPos(dgvGameSummary[2, 5].Value.ToString(), 1, _separatorChar);
        }

        /// <summary>
        /// Clears the goals and shots against of every player on both rosters, then sets them again
        /// only for the goalkeepers named in the first two rows of the records grid.
        /// </summary>
        public void SaveGkStats(TeamRoster playersHome, TeamRoster playersAway)
        {
            // Because of this reset, a player not found through the records grid ends up with 0
            // goals and 0 shots against.
            foreach (clsSinglePlayer p in playersHome.Concat(playersAway))
            {
                p.goalsAgainst = 0;
                p.shotsAgainst = 0;
            }

            // Records row 0 pairs with saves column 0, and records row 1 pairs with saves column
            // 1. The count comes from saves row 6, the total row. For example, 3 goals against and
            // 25 saves give 28 shots against.
            clsSinglePlayer gk = dgvGKrecords[0, 0].Value != null ? playersHome.GetPlayerByJersey(dgvGKrecords[0, 0].Value.ToString()) : null;
            if (gk != null)
            {
                gk.goalsAgainst = dgvGKrecords[2, 0].ToInt32OrDefault();
                gk.shotsAgainst = gk.goalsAgainst + dgvSaves[0, 6].ToInt32OrDefault();
                // The values are also written onto the first roster entry with the same playerid.
                // First throws InvalidOperationException if no entry matches.
                playersHome.Where(p => p.playerid == gk.playerid).First().goalsAgainst = gk.goalsAgainst;
                playersHome.Where(p => p.playerid == gk.playerid).First().shotsAgainst = gk.shotsAgainst;
            }
            gk = dgvGKrecords[0, 1].Value != null ? playersHome.GetPlayerByJersey(dgvGKrecords[0, 1].Value.ToString()) : null;
            if (gk != null)
            {
                gk.goalsAgainst = dgvGKrecords[2, 1].ToInt32OrDefault();
                gk.shotsAgainst = gk.goalsAgainst + dgvSaves[1, 6].ToInt32OrDefault();
                playersHome.Where(p => p.playerid == gk.playerid).First().goalsAgainst = gk.goalsAgainst;
                playersHome.Where(p => p.playerid == gk.playerid).First().shotsAgainst = gk.shotsAgainst;
            }

            // The away side reads its jersey from column 3 and its goals from column 5 of the
            // records grid, and its saves from saves columns 3 and 4.
            gk = dgvGKrecords[3, 0].Value != null ? playersAway.GetPlayerByJersey(dgvGKrecords[3, 0].Value.ToString()) : null;
            if (gk != null)
            {
                gk.goalsAgainst = dgvGKrecords[5, 0].ToInt32OrDefault();
                gk.shotsAgainst = gk.goalsAgainst + dgvSaves[3, 6].ToInt32OrDefault();
                playersAway.Where(p => p.playerid == gk.playerid).First().goalsAgainst = gk.goalsAgainst;
                playersAway.Where(p => p.playerid == gk.playerid).First().shotsAgainst = gk.shotsAgainst;
            }
            gk = dgvGKrecords[3, 1].Value != null ? playersAway.GetPlayerByJersey(dgvGKrecords[3, 1].Value.ToString()) : null;
            if (gk != null)
            {
                gk.goalsAgainst = dgvGKrecords[5, 1].ToInt32OrDefault();
                gk.shotsAgainst = gk.goalsAgainst + dgvSaves[4, 6].ToInt32OrDefault();
                playersAway.Where(p => p.playerid == gk.playerid).First().goalsAgainst = gk.goalsAgainst;
                playersAway.Where(p => p.playerid == gk.playerid).First().shotsAgainst = gk.shotsAgainst;
            }
        }

        /// <summary>
        /// Returns every home row first (column 0), then every away row (column 3). Only rows with
        /// a jersey number are included.
        /// </summary>
        public List<clsGkRecord> GetGkRecords()
        {
            List<clsGkRecord> theList = new List<clsGkRecord>();

            // As in GetGKChanges, null cells are replaced with "" in the grid itself before
            // anything is parsed.
            for (int r = 0; r < dgvGKrecords.RowCount; r++)
            {
                for (int c = 0; c < dgvGKrecords.ColumnCount; c++)
                    if (dgvGKrecords[c, r].Value == null) dgvGKrecords[c, r].Value = "";
            }

            foreach (int col in new int[] { 0, 3 }) // 0=home team, 3=away team
            {
                for (int row = 0; row < dgvGKrecords.RowCount; row++)
                {
                    // A cell whose value is not a string yields null from the as-cast, so that row
                    // is skipped as if it were empty.
                    if (!string.IsNullOrEmpty(dgvGKrecords[col, row].Value as String))
                    {
                        clsGkRecord rec = new clsGkRecord();
                        rec.isHome = col == 0;
                        // int.Parse throws on a jersey or goals-against value that is not a plain
                        // integer; an empty goals cell counts as 0. That exception is not caught
                        // here.
                        rec.goalKeeper = int.Parse(dgvGKrecords[col, row].Value.ToString());
                        // For each side, the playing time is at offset +1 from the jersey column
                        // and the goals against at offset +2.
                        rec.secondsPlayed = GameTime.MMSSToSec(dgvGKrecords[col + 1, row].Value.ToString());
                        string goalsText = dgvGKrecords[col + 2, row].Value.ToString().Trim();
                        rec.goalsAgainst = goalsText == "" ? 0 : int.Parse(goalsText);
                        theList.Add(rec);
                    }
                }
            }

            return theList;
        }

        /// <summary>
        /// Always builds up to seven rows, with labels "1" to "4", "OVT", "GWS" and "TOTAL". Each
        /// row holds six save counts read with GetSafeInt and a default of 0.
        /// </summary>
        public List<clsGkSave> GetGkSaves()
        {
            List<clsGkSave> theList = new List<clsGkSave>();

            // If anything in the loop throws, the exception is dropped and the rows added so far
            // are returned, so the list can have fewer than seven entries.
            try
            {
                for (int row = 0; row <= 6; row++)
                {
                    clsGkSave rec2 = new clsGkSave();
                    if (row < 4) rec2.period = (row + 1).ToString();
                    else if (row == 4) rec2.period = "OVT";
                    else if (row == 5) rec2.period = "GWS";
                    else if (row == 6) rec2.period = "TOTAL";
                    rec2.primaryGkHomeSaves = GetSafeInt(dgvSaves, 0, row, 0);
                    rec2.secondaryGkHomeSaves = GetSafeInt(dgvSaves, 1, row, 0);
                    rec2.emergencyGkHomeSaves = GetSafeInt(dgvSaves, 2, row, 0);
                    rec2.primaryGkAwaySaves = GetSafeInt(dgvSaves, 3, row, 0);
                    rec2.secondaryGkAwaySaves = GetSafeInt(dgvSaves, 4, row, 0);
                    rec2.emergencyGkAwaySaves = GetSafeInt(dgvSaves, 5, row, 0);
                    theList.Add(rec2);
                }
            }
            catch (Exception)
            {
            }

            return theList;
        }

        /// <summary>
        /// Takes the change with the latest game time whose jersey for the requested team is not
        /// empty, or null if there is none. For example, with home "1" at an earlier time and a
        /// later change with only an away jersey, the home query returns "1". Among equal times,
        /// the row higher in the grid wins. Like GetGKChanges, this writes "" into null cells.
        /// </summary>
        public string FindCurrentGoalkeeperNumber(bool homeTeam)
        {
            return GetGKChanges()
                .OrderByDescending(ch => ch.gametime.Seconds)
                .Select(ch => homeTeam ? ch.jerseyNrHome : ch.jerseyNrAway)
                .Where(j => !string.IsNullOrEmpty(j))
                .FirstOrDefault();
        }

        /// <summary>
        /// A null text leaves the label's current text unchanged, but both colours are always
        /// applied.
        /// </summary>
        public void SetLiveScoreLog(string text, Color foreColor, Color backColor)
        {
            if (text != null) lblLivescoreLog.Text = text;
            lblLivescoreLog.ForeColor = foreColor;
            lblLivescoreLog.BackColor = backColor;
        }
    }
}
