/*
 * Builds the game summary grids from goals, penalties, shots and goalkeeper changes, and turns
 * imported shot actions into per-goalkeeper save counts. Data comes in through events
 * (FetchGoalsAndPenalties, FetchRosters) whose handlers fill the event args. Both grids use the
 * same row layout: rows 0–5 are periods 1–4, overtime and shootout, and row 6 holds totals.
 * GetRowForPeriod maps period codes to those rows. The goalkeeper logic replays the timed list
 * from GetGKChanges to find who was in net at a given second or during a given period. The import
 * result is handed back as a text log through ImportSavesFromEga.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml;
using e_grep.Gamereport;
using e_grep.Timing;

namespace e_grep.ui.Controls.Summary
{
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Rebuilds the save grid from scratch out of the imported actions. Columns 0–2 count saves
        /// for the home goalkeepers (primary, secondary, emergency) and columns 3–5 for the away
        /// ones. Goals and faceoffs are only written to the log. Saves are counted into the grid.
        /// </summary>
        public void ForceWriteGameActionsToGkSaves(List<EvsaRen.GameAction> liste)
        {
            // Every cell is reset to "0", including the totals row, so a repeated import replaces
            // the earlier counts instead of adding to them.
            for (int i = 0; i < dgvSaves.ColumnCount; ++i)
            {
                for (int j = 0; j < dgvSaves.RowCount; ++j)
                {
                    dgvSaves[i, j].Value = "0";
                }
            }

            var gkChanges = GetGKChanges();

            // With no FetchRosters handler the method stops here, so the grid stays zeroed and no
            // log is raised.
            var rosters = RaiseFetchRosters();
            if (rosters == null) return;


            var log = new List<string>();
            log.Add(string.Format("Imported {0} action(s) from EGA @ {1}", liste.Count, DateTime.Now.ToString("dd.MM.yyyy HH:mm:ss")));
            log.Add("-------------------------------------------------");

            var homeLineup = rosters.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 1 && p.JerseyNumberInt > 0);
            var homeBackupLineup = rosters.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 2 && p.JerseyNumberInt > 0);
            var awayLineup = rosters.AwayPlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 1 && p.JerseyNumberInt > 0);
            var awayBackupLineup = rosters.AwayPlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 2 && p.JerseyNumberInt > 0);

            foreach (var ge in liste)
            {
                // The check is on the exact runtime type, so only ShotAction itself matches. A
                // goal is recognised by either of the two subtype spellings.
                if (ge.GetType() == typeof(EvsaRen.ShotAction) && (ge.ActionSubType == "GOAL!" || ge.ActionSubType == "GOAL"))
                {
                    if (ge.Team == EvsaRen.TeamSide.Away)
                    {
                        log.Add(string.Format("{0}/{1}:GOAL scored by #{2} from team {3}.", ge.Period, ge.GametimeMMSS, ge.PlayerNr, Session.Current.Data.Gamereport.AwayTeam.teamName));
                    }
                    else
                    {
                        log.Add(string.Format("{0}/{1}:GOAL scored by #{2} from team {3}.", ge.Period, ge.GametimeMMSS, ge.PlayerNr, Session.Current.Data.Gamereport.HomeTeam.teamName));
                    }
                }
                else if (ge.GetType() == typeof(EvsaRen.ShotAction) && ge.ActionSubType == "SAVE")
                {
                    int rowNr = -1;
                    int colNr = -1;
                    string gkName = "";

                    // Saves are located by game seconds, which also drive the goalkeeper lookup
                    // below.
                    int csec = GameTime.FromMMSS(ge.GametimeMMSS).Seconds;
                    // A time that is an exact multiple of the period length is moved one second
                    // later. With a 1200-second period, a save at 20:00 (1200 s) is looked up at
                    // 1201 s, and time 0 becomes 1. The lookup then also includes changes logged
                    // in that next second.
                    if (csec % Session.Current.Data.Gamereport.gamedata.periodLengthSec == 0) csec++;

                    // An action without a period is treated as period 1.
                    int currentPeriod = ge.Period == null ? 1 : (int)ge.Period;

                    // The row comes from the action's own period code, not from its time. For
                    // example, code 11 gives row 4.
                    rowNr = GetRowForPeriod(currentPeriod);
                    
                    // A save against an away shot was made by the home goalkeeper, so the home
                    // columns are used.
                    if (ge.Team == EvsaRen.TeamSide.Away)
                    {
                        // The returned jersey is compared with the primary starter and then with
                        // the backup. Anything else, including no goalkeeper found, lands in the
                        // emergency column.
                        var homeGk = GetTheGoalkeeperOnIceAtGameTime(true, GameTime.FromSeconds(csec));
                        
                        // The starter found above is checked for null, like the backup. Without a
                        // goalkeeper on line 1 with a jersey number above zero, the lookup falls
                        // through to the later branches.
                        if (homeLineup != null && homeLineup.playerJerseyNr == homeGk)
                        {
                            colNr = 0;
                            gkName = "#" + homeLineup.playerJerseyNr + " " + homeLineup.lastName + " " + homeLineup.firstName + " [PRIMARY]";
                        }
                        else if (homeBackupLineup != null && homeBackupLineup.playerJerseyNr == homeGk)
                        {
                            colNr = 1;
                            gkName = "#" + homeBackupLineup.playerJerseyNr + " " + homeBackupLineup.lastName + " " + homeBackupLineup.firstName + " [SECONDARY]";
                        }
                        else
                        {
                            gkName = "EMERGENCY";
                            colNr = 2;
                        }
                        log.Add(string.Format("{0}/{1}:SHOT SAVE taken by #{2} from team {3}, saved by {4}.", currentPeriod, ge.GametimeMMSS, ge.PlayerNr, Session.Current.Data.Gamereport.AwayTeam.teamName, gkName));
                    }
                    // A save against a home shot goes to the away goalkeeper columns 3–5, chosen
                    // the same way as for the home side.
                    if (ge.Team == EvsaRen.TeamSide.Home)
                    {
                        var awayGk = GetTheGoalkeeperOnIceAtGameTime(false, GameTime.FromSeconds(csec));
                        if (awayLineup != null && awayLineup.playerJerseyNr == awayGk)
                        {
                            colNr = 3;
                            gkName = "#" + awayLineup.playerJerseyNr + " " + awayLineup.lastName + " " + awayLineup.firstName + " [PRIMARY]";
                        }
                        else if (awayBackupLineup != null && awayBackupLineup.playerJerseyNr == awayGk)
                        {
                            colNr = 4;
                            gkName = "#" + awayBackupLineup.playerJerseyNr + " " + awayBackupLineup.lastName + " " + awayBackupLineup.firstName + " [SECONDARY]";
                        }
                        else
                        {
                            colNr = 5;
                            gkName = "EMERGENCY";
                        }

                        log.Add(string.Format("{0}/{1}:SHOT SAVE taken by #{2} from team {3}, saved by {4}.", currentPeriod, ge.GametimeMMSS, ge.PlayerNr, Session.Current.Data.Gamereport.HomeTeam.teamName, gkName));
                    }

                    // Cells hold counts as strings, so the value is parsed, incremented and
                    // written back as text.
                    var currentSaves = Convert.ToInt32(dgvSaves[colNr, rowNr].Value.ToString());

                    dgvSaves[colNr, rowNr].Value = (currentSaves + 1).ToString();
                }
                else if (ge.GetType() == typeof(EvsaRen.FaceoffAction))
                {
                    if (ge.Team == EvsaRen.TeamSide.Home)
                    {
                        log.Add(string.Format("{0}/{1}:FACEOFF #{2} vs. #{3}, won by {4}", ge.Period, ge.GametimeMMSS, ge.PlayerNr, ge.OpponentPlayerNr, Session.Current.Data.Gamereport.HomeTeam.teamName));
                    }
                    else
                    {
                        log.Add(string.Format("{0}/{1}:FACEOFF #{2} vs. #{3}, won by {4}", ge.Period, ge.GametimeMMSS, ge.PlayerNr, ge.OpponentPlayerNr, Session.Current.Data.Gamereport.AwayTeam.teamName));
                    }
                }
            }

            // Row 6 of each column becomes the sum of all rows above it. In a seven-row grid,
            // Range(0, RowCount - 1) covers rows 0 to 5.
            for (int column = 0; column < dgvSaves.ColumnCount; column++)
            {
                var cell = dgvSaves[column, 6];
                var value = Enumerable.Range(0, dgvSaves.RowCount - 1).Select(row => Convert.ToInt32(dgvSaves[column, row].Value.ToString())).Sum();
                cell.Value = value.ToString();
            }

            // The log goes out only after the grid, including the totals, has been filled.
            RaiseImportSavesFromEga(log);
        }

        /// <summary>
        /// Returns the jersey from the latest change at or before the requested second that has a
        /// non-blank entry for the chosen side. It returns null if there is none. A "-" entry is
        /// not filtered here, so it can be returned, and it then matches no lineup goalkeeper in
        /// the caller.
        /// </summary>
        public string GetTheGoalkeeperOnIceAtGameTime(bool gkIsHome, GameTime requestedTime)
        {
            if (!gkIsHome)
            {
                return GetGKChanges().Where(g => g.gametime.Seconds <= requestedTime.Seconds && !string.IsNullOrEmpty(g.jerseyNrAway) && g.jerseyNrAway.Trim() != "").OrderByDescending(g => g.gametime.Seconds).Select(g => g.jerseyNrAway).FirstOrDefault();
            }
            else
            {
                return GetGKChanges().Where(g => g.gametime.Seconds <= requestedTime.Seconds && !string.IsNullOrEmpty(g.jerseyNrHome) && g.jerseyNrHome.Trim() != "").OrderByDescending(g => g.gametime.Seconds).Select(g => g.jerseyNrHome).FirstOrDefault();
            }
        }

        /// <summary>
        /// The team colours are stored on the home and away shots-on-goal controls, and these
        /// properties read and write them directly.
        /// </summary>
        public Color ColorHomeFG
        {
            get { return numSogHome.ForeColor; }
            set { numSogHome.ForeColor = value; }
        }

        public Color ColorHomeBG
        {
            get { return numSogHome.BackColor; }
            set { numSogHome.BackColor = value; }
        }

        public Color ColorAwayFG
        {
            get { return numSogAway.ForeColor; }
            set { numSogAway.ForeColor = value; }
        }

        public Color ColorAwayBG
        {
            get { return numSogAway.BackColor; }
            set { numSogAway.BackColor = value; }
        }

        /// <summary>
        /// Each call adds one shot, but the value never goes above the control's Maximum.
        /// </summary>
        public void IncreaseSogHome() { numSogHome.Value = numSogHome.Value < numSogHome.Maximum ? numSogHome.Value += 1 : numSogHome.Maximum; }
        public void IncreaseSogAway() { numSogAway.Value = numSogAway.Value < numSogAway.Maximum ? numSogAway.Value += 1 : numSogAway.Maximum; }

        /// <summary>
        /// Timeout values are exposed as the raw text of the two textboxes.
        /// </summary>
        public string TimeoutHome { get { return txtTOA.Text; } }
        public string TimeoutAway { get { return txtTOB.Text; } }

        public event EventHandler TimeoutHomeChanged;
        public event EventHandler TimeoutAwayChanged;

        /// <summary>
        /// Both timeout textboxes share this handler. Any sender other than txtTOA raises the away
        /// event.
        /// </summary>
        private void OnTimeoutTextboxChanged(object sender, EventArgs e)
        {
            var eh = sender == txtTOA ? TimeoutHomeChanged : TimeoutAwayChanged;
            if (eh == null) return;
            eh(this, EventArgs.Empty);
        }

        /// <summary>
        /// Pulls the current goals and penalties from the FetchGoalsAndPenalties subscribers and
        /// rebuilds every summary cell from them.
        /// </summary>
        public void Recalculate()
        {
            var results = RaiseFetchGoalsAndPenalties();

            if (results == null) return;

            var goals = results.Goals;
            var penalties = results.Penalties;

            RecalcGameSummary(goals, penalties);
        }

        /// <summary>
        /// The summary columns used are: 1 for all goals, 2 for shots on goal, 3 for penalty
        /// minutes, 4 for goals with positive gameStrength and 5 for goals with negative
        /// gameStrength. Goals with gameStrength 0 appear only in column 1.
        /// </summary>
        private void RecalcGameSummary(List<clsGoal> goals, List<clsPenalty> penalties)
        {
            // Fill the goals data
            CalcGoalsPerPeriod(goals, 1);
            CalcGoalsPerPeriod(goals.Where(g => g.gameStrength > 0), 4);
            CalcGoalsPerPeriod(goals.Where(g => g.gameStrength < 0), 5);
            CalcPenaltyMinutesPerPeriod(penalties);
            CalcTotalShotsOnGoal();

            // Fill the GK saves
            var periods = new List<int>();
            // These period codes match the six grid rows: 1–4 go to rows 0–3, 11 to row 4 and 99
            // to row 5.
            periods.Add(1);
            periods.Add(2);
            periods.Add(3);
            periods.Add(4);
            periods.Add(11);
            periods.Add(99);
            foreach (var p in periods)
            {
                var gkInfo = CalculateAllGoalkeepersInThisPeriod(p);
                var rowNr = GetRowForPeriod(p);

                dgvSaves.RepaintGkSavesForPeriodRow(gkInfo, rowNr);
            }
        }

        /// <summary>
        /// Writes "home&lt;sep&gt;away" goal counts per period row into one column, grouping goals
        /// by the period derived from their game time.
        /// </summary>
        private void CalcGoalsPerPeriod(IEnumerable<clsGoal> goals, int column)
        {
            var settings = Session.Current.Settings;

            // Rows 0–5 are reset first, so a period with no goals shows zero on both sides.
            for (int i = 0; i < 6; i++) dgvGameSummary[column, i].Value = "0" + _separatorChar + "0";
            // When two period codes map to the same row, such as 5 and 11 both giving row 4, the
            // group written later in the loop sets that row's value.
            var goalValues = goals.Select(g => new { Period = settings.GetPeriodFromGametime((GameTime)g.gametime), HomeTeam = g.scoredByHomeTeam })
                .GroupBy(g => g.Period).Select(g => new { Row = GetRowForPeriod(g.Key), HomeCount = g.Count(goal => goal.HomeTeam), AwayCount = g.Count(goal => !goal.HomeTeam) });
            foreach (var goalVal in goalValues)
            {
                dgvGameSummary[column, goalVal.Row].Value = string.Format("{0}{1}{2}", goalVal.HomeCount, _separatorChar, goalVal.AwayCount);
            }
            // The totals count the whole goal list directly, not the row values. Every goal is
            // included even if its row was overwritten.
            var homeTotal = goals.Count(g => g.scoredByHomeTeam);
            var awayTotal = goals.Count(g => !g.scoredByHomeTeam);
            dgvGameSummary[column, 6].Value = string.Format("{0}{1}{2}", homeTotal, _separatorChar, awayTotal);
        }

        /// <summary>
        /// Fills column 3 with penalty minutes per period row and a total in row 6.
        /// </summary>
        private void CalcPenaltyMinutesPerPeriod(IEnumerable<clsPenalty> penalties)
        {
            var settings = Session.Current.Settings;

            for (int i = 0; i < 6; i++) dgvGameSummary[3, i].Value = "0" + _separatorChar + "0";
            // Minutes use integer division per penalty, so a 150-second penalty counts as 2
            // minutes.
            var penaltyValues = penalties.Select(g => new { Period = settings.GetPeriodFromGametime((GameTime)g.gametime), HomeTeam = g.isHomeTeam, Minutes = g.penaltyLengthSeconds / 60 })
                .GroupBy(g => g.Period).Select(g => new { Row = GetRowForPeriod(g.Key), HomeCount = g.Where(pen => pen.HomeTeam).Sum(p => p.Minutes), AwayCount = g.Where(pen => !pen.HomeTeam).Sum(p => p.Minutes) });
            foreach (var pval in penaltyValues)
            {
                dgvGameSummary[3, pval.Row].Value = string.Format("{0}{1}{2}", pval.HomeCount, _separatorChar, pval.AwayCount);
            }
            // Unlike the goals, the totals add up the grouped per-period sums. The query is
            // evaluated again for this step.
            var homeTotal = penaltyValues.Sum(p => p.HomeCount);
            var awayTotal = penaltyValues.Sum(p => p.AwayCount);
            dgvGameSummary[3, 6].Value = string.Format("{0}{1}{2}", homeTotal, _separatorChar, awayTotal);
        }

        /// <summary>
        /// Only the totals row of the shots column is written here, from the shotsOnGoalTotal
        /// values read after SaveShotsOnGoalAndTimeouts has received the two new team objects.
        /// </summary>
        private void CalcTotalShotsOnGoal()
        {
            var home = new clsTeam();
            var away = new clsTeam();

            SaveShotsOnGoalAndTimeouts(home, away);

            dgvGameSummary[2, 6].Value = string.Format("{0}{1}{2}", home.shotsOnGoalTotal, _separatorChar, away.shotsOnGoalTotal);
        }

        /// <summary>
        /// Replays the goalkeeper changes in time order and builds one set of jerseys per grid row
        /// for each side. When play moves into a later row, the goalkeeper still in net is carried
        /// into the new row's set. A "-" entry clears the current goalkeeper, so nothing is carried
        /// over for that side.
        /// </summary>
        private HashSet<string> CalculateGoalkeepersPerPeriod(bool calcForHome, int period)
        {
            var gkChanges = GetGKChanges();
            var settings = Session.Current.Settings;
            int currentPeriod = 0;
            string currentGKhome = null;
            string currentGKaway = null;
            HashSet<string> periodGKhome = new HashSet<string>();
            HashSet<string> periodGKaway = new HashSet<string>();
            List<HashSet<string>> goaliesAtHomePerPeriod = new List<HashSet<string>>();
            List<HashSet<string>> goaliesAtAwayPerPeriod = new List<HashSet<string>>();

            foreach (var change in gkChanges.OrderBy(c => c.gametime.Seconds))
            {
                var changeRow = GetRowForPeriod(settings.GetPeriodFromGametime(change.gametime));

                // After this loop the list index always equals the grid row. Rows with no changes
                // get a set holding only the goalkeeper carried over, or an empty set.
                if (changeRow != currentPeriod)
                {
                    // fill the missing rows
                    while (currentPeriod < changeRow)
                    {
                        goaliesAtHomePerPeriod.Add(periodGKhome);
                        goaliesAtAwayPerPeriod.Add(periodGKaway);
                        periodGKhome = new HashSet<string>();
                        if (currentGKhome != null) periodGKhome.Add(currentGKhome);
                        periodGKaway = new HashSet<string>();
                        if (currentGKaway != null) periodGKaway.Add(currentGKaway);
                        currentPeriod++;
                    }
                }

                // A repeated jersey for the goalkeeper already in net is ignored, so it is not
                // treated as a new change.
                if (!string.IsNullOrEmpty(change.jerseyNrHome) && change.jerseyNrHome != currentGKhome)
                {
                    if (change.jerseyNrHome != "-")
                    {
                        periodGKhome.Add(change.jerseyNrHome);
                        // The check looks at the second just before the change. If it falls in an
                        // earlier row, the new goalkeeper started this row, so the carried-over
                        // one never played in it and is removed.
                        if (currentPeriod > 0 && currentGKhome != null)
                        {
                            // Prüfen, ob das Spiel bis zum letzten Moment lief
                            var checkRow = GetRowForPeriod(settings.GetPeriodFromGametime((GameTime)(change.gametime.Seconds - 1)));
                            if (currentPeriod != checkRow) periodGKhome.Remove(currentGKhome);
                        }
                        currentGKhome = change.jerseyNrHome;
                    }
                    else
                        currentGKhome = null;
                }


                if (!string.IsNullOrEmpty(change.jerseyNrAway) && change.jerseyNrAway != currentGKaway)
                {
                    if (change.jerseyNrAway != "-")
                    {
                        periodGKaway.Add(change.jerseyNrAway);
                        if (currentPeriod > 0 && currentGKaway != null)
                        {
                            // Prüfen, ob das Spiel bis zum letzten Moment lief
                            var checkRow = GetRowForPeriod(settings.GetPeriodFromGametime((GameTime)(change.gametime.Seconds - 1)));
                            if (currentPeriod != checkRow) periodGKaway.Remove(currentGKaway);
                        }
                        currentGKaway = change.jerseyNrAway;
                    }
                    else
                        currentGKaway = null;
                }
            }
            // The rows after the last change are filled until all six exist. Each one holds the
            // goalkeeper still in net at the end, if any.
            while (currentPeriod < 6)
            {
                goaliesAtHomePerPeriod.Add(periodGKhome);
                goaliesAtAwayPerPeriod.Add(periodGKaway);
                periodGKhome = new HashSet<string>();
                if (currentGKhome != null) periodGKhome.Add(currentGKhome);
                periodGKaway = new HashSet<string>();
                if (currentGKaway != null) periodGKaway.Add(currentGKaway);
                currentPeriod++;
            }

            var arrayPeriod = 0;

            // Period codes map to list indexes the same way as GetRowForPeriod for 1–4, 11 and 99.
            // Any other code falls back to index 0.
            switch (period)
            {
                case 1:
                    arrayPeriod = 0;
                    break;
                case 2:
                    arrayPeriod = 1;
                    break;
                case 3:
                    arrayPeriod = 2;
                    break;
                case 4:
                    arrayPeriod = 3;
                    break;
                case 11:
                    arrayPeriod = 4;
                    break;
                case 99:
                    arrayPeriod = 5;
                    break;
            }

            return calcForHome ? goaliesAtHomePerPeriod[arrayPeriod] : goaliesAtAwayPerPeriod[arrayPeriod];
        }

        /// <summary>
        /// Reports how many goalkeepers a side used in the given period, and the jersey of the most
        /// recent goalkeeper entered in any period up to it.
        /// </summary>
        private GoalkeepersOnIcePerPeriodObject GetGoalkeepersOnIcePerPeriodData(bool calcForHome, int period)
        {
            var gkChanges = GetGKChanges();
            var settings = Session.Current.Settings;
            var gkList = CalculateGoalkeepersPerPeriod(calcForHome, period);

            // fill the data to return
            var retval = new GoalkeepersOnIcePerPeriodObject()
            {
                NumberOfGoalkeepers = gkList.Count,
                JerseyNumberOfLastGoalkeeper = null
            };
            // Changes are walked newest first, keeping entries that are non-empty, not "-", and
            // whose period code is at or below the requested one. For code 11, that includes
            // periods 1–4 as well. The loop stops at the first match.
            foreach (var gk in gkChanges.OrderByDescending(l => l.gametime.Seconds).Where(g =>
            {
                var curgk = calcForHome ? g.jerseyNrHome.Trim() : g.jerseyNrAway.Trim();
                return (!string.IsNullOrEmpty(curgk) && (curgk != "-") && (settings.GetPeriodFromGametime(g.gametime) <= period));
            }).Select(g => calcForHome ? g.jerseyNrHome : g.jerseyNrAway))
            {
                if (string.IsNullOrEmpty(retval.JerseyNumberOfLastGoalkeeper))
                {
                    retval.JerseyNumberOfLastGoalkeeper = gk;
                    break;
                }
            }

            return retval;
        }

        /// <summary>
        /// Examples: period 3 gives row 2, period 11 gives row 4, and period 99 or above gives row
        /// 5.
        /// </summary>
        private int GetRowForPeriod(int period)
        {
            if (period < 9) return period - 1;
            else if (period < 99) return 4;
            else return 5;
        }

        /// <summary>
        /// Maps a period label to its code. "OT" and "OVT" both give 11, while "SO" and "GWS" both
        /// give 99. An unknown label throws KeyNotFoundException from the dictionary lookup.
        /// </summary>
        private int GetPeriodFromGameSummary(string text)
        {
            var dictionary = new Dictionary<string, int>();
            dictionary.Add("1", 1);
            dictionary.Add("2", 2);
            dictionary.Add("3", 3);
            dictionary.Add("4", 4);
            dictionary.Add("OT", 11);
            dictionary.Add("OVT", 11);
            dictionary.Add("SO", 99);
            dictionary.Add("GWS", 99);
            return dictionary[text];
        }

        /// <summary>
        /// The handler is copied to a local before the null check. Subscribers fill the returned
        /// args. With no subscriber, empty goal and penalty lists are returned instead of null.
        /// </summary>
        private FetchGoalsAndPenaltiesEventArgs RaiseFetchGoalsAndPenalties()
        {
            var eh = FetchGoalsAndPenalties;
            if (eh != null)
            {
                var FGPE = new FetchGoalsAndPenaltiesEventArgs();
                eh(this, FGPE);
                return FGPE;
            }
            else
            {
                var FGPE = new FetchGoalsAndPenaltiesEventArgs();
                FGPE.Goals = new List<clsGoal>();
                FGPE.Penalties = new List<clsPenalty>();
                return FGPE;
            }
        }

        /// <summary>
        /// Returns null when no one subscribes, which callers check for and use to stop early.
        /// </summary>
        private FetchRostersEventArgs RaiseFetchRosters()
        {
            var eh = FetchRosters;
            if (eh != null)
            {
                var args = new FetchRostersEventArgs();
                eh.Invoke(this, args);
                return args;
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Passes the requested game time to subscribers and returns the args they saw. It returns
        /// null if there are none.
        /// </summary>
        private ChangeLivetimeEventArgs RaiseChangeLivetime(GameTime gametime)
        {
            var eh = ChangeLivetime;
            if (eh != null)
            {
                var args = new ChangeLivetimeEventArgs();
                args.Gametime = gametime;
                eh.Invoke(this, args);
                return args;
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Hands the import log to subscribers. It returns null if there are none.
        /// </summary>
        private ImportSavesFromEgaEventArgs RaiseImportSavesFromEga(List<string> log)
        {
            var eh = ImportSavesFromEga;
            if (eh != null)
            {
                var args = new ImportSavesFromEgaEventArgs();
                args.Log = log;
                eh.Invoke(this, args);
                return args;
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Writes one "period" element for each of the six period rows of the shots column (column
        /// 2). The totals row is not written.
        /// </summary>
        public void WriteShotsOnGoalToXml(XmlWriter Xw)
        {
            Xw.WriteStartElement("shotsongoal");
            for (int i = 0; i <= 5; i++)
            {
                Xw.WriteStartElement("period");
                // An empty cell is set to "0:0" in the grid itself before being written. This
                // changes the displayed value as well as the XML.
                if (dgvGameSummary[2, i].Value == null)
                    dgvGameSummary[2, i].Value = "0:0";
                Xw.WriteStartElement("periodnr");
                // Rows 0–3 are written as "1" to "4". Rows 4 and 5 use the labels "OVT" and "GWS",
                // which GetPeriodFromGameSummary maps back to 11 and 99.
                switch (i)
                {
                    case 0:
                    case 1:
                    case 2:
                    case 3:
                        Xw.WriteValue((i + 1).ToString());
                        break;
                    case 4:
                        Xw.WriteValue("OVT");
                        break;
                    case 5:
                        Xw.WriteValue("GWS");
                        break;
                }
                Xw.WriteEndElement();
                Xw.WriteStartElement("shots");
                Xw.WriteValue(dgvGameSummary[2, i].Value.ToString());
                Xw.WriteEndElement();
                Xw.WriteEndElement();
            }
            Xw.WriteEndElement();
        }
    }
}
