/*
 * Fills and reads the goalkeeper parts of the game summary panel: the saves grid, the goalkeeper
 * records and changes grids, and the shots-on-goal column of the summary grid. A click on a
 * shots-on-goal cell or a period button leads to HandleShotsOnGoalEntry_Internal. It collects the
 * period's goalkeepers with their goals against, their empty-net goals and the saves already in
 * dgvSaves, then shows ShotsOnGoalToSavesForm. When the dialog's values are accepted, it writes
 * the shots string into the summary cell and the six save counts into the matching dgvSaves row,
 * and CalcAndWriteGkSavesSum then rebuilds the totals row. The writers address fixed row indices
 * that the Setup methods create, so those tables must be set up first.
 */
using FontAwesome.Sharp;
using e_grep.Gamereport;
using e_grep.Timing;
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Summary
{
    public partial class GameSummaryPanel : System.Windows.Forms.UserControl
    {
        /// <summary>
        /// Builds a TOTAL save entry by summing each of the six counters over every entry from
        /// GetGkSaves whose period is not "TOTAL", so an existing TOTAL entry is never added into
        /// itself. Example: period entries with 5, 7 and 3 primary home saves give 15. If the list
        /// holds no TOTAL entry, the new one is appended to it. The sum is always written to row 6,
        /// the last of the seven rows from SetupGkSavesTable, and zeros show as "0" because
        /// replaceZeros is false.
        /// </summary>
        private void CalcAndWriteGkSavesSum()
        {


            var currentSaveList = GetGkSaves();
            var saveEntry = new e_grep.Gamereport.clsGkSave();
            saveEntry.period = "TOTAL";
            saveEntry.primaryGkHomeSaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g=>g.primaryGkHomeSaves) ;
            saveEntry.secondaryGkHomeSaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g => g.secondaryGkHomeSaves);
            saveEntry.emergencyGkHomeSaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g => g.emergencyGkHomeSaves);
            saveEntry.primaryGkAwaySaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g => g.primaryGkAwaySaves);
            saveEntry.secondaryGkAwaySaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g => g.secondaryGkAwaySaves);
            saveEntry.emergencyGkAwaySaves = currentSaveList.Where(s => s.period != "TOTAL").Sum(g => g.emergencyGkAwaySaves);
            var totalLine = currentSaveList.Where(x => x.period == "TOTAL").FirstOrDefault();

            if (totalLine == null)
            {
                currentSaveList.Add(saveEntry);
            }
            else
            {
                totalLine = saveEntry;
            }

            this.WriteGkSaveEntryToGridLine(saveEntry, 6, false);

        }


        /// <summary>
        /// event handler for SOG assignment button
        /// </summary>
        private void HandleSogAssignmentButtonClick(object sender, System.EventArgs e)
        {
            // Builds the shots string from the two spinners with a colon between home and away,
            // e.g. 12 and 9 give "12:9".
            String currentCellvalue = String.Format("{0}:{1}", this.numSogHome.Value, this.numSogAway.Value);

            Button sogButton = (Button)sender;

            int period = 0;

            // Maps the button tag, which CreateSogAssignmentButton sets to the caption, to a
            // zero-based summary row: "1" to "4" give rows 0 to 3, "OT" gives row 4, and any other
            // tag falls back to row 0. The row goes in as rowIndex with column 2, so the dialog
            // opens for that period's shots-on-goal cell.
            switch (sogButton.Tag.ToString())
            {
                case "1":
                    period = 0;
                    break;
                case "2":
                    period = 1;
                    break;
                case "3":
                    period = 2;
                    break;
                case "4":
                    period = 3;
                    break;
                case "OT":
                    period = 4;
                    break;
                default:
                    period = 0;
                    break;
            }




            // The auto-reset checkbox state decides whether both spinners return to 0 once the
            // dialog's values are accepted.
            HandleShotsOnGoalEntry_Internal(2, period, currentCellvalue, this.chkBAutoReset.Checked);
        }

        /// <summary>
        /// Creates a button for SOG entry
        /// </summary>
        public Button CreateSogAssignmentButton(String text)
        {
            // Text and Tag are set to the same string, and the click handler switches on the Tag.
            // A caption other than "2", "3", "4" or "OT" therefore targets summary row 0.
            Button btNew = new Button();
            btNew.Text = text;
            btNew.Tag = text;
            btNew.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Bold);
            btNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            btNew.AutoSize = false;
            btNew.Size = new System.Drawing.Size(40, 27);
            btNew.Margin = new System.Windows.Forms.Padding(1, 10, 1, 1);
            return btNew;
        }




        public void SetGkChanges(IEnumerable<clsGKchange> changes)
        {
            // Keeps the first change always and any later change only when a home or away jersey
            // number is set. Kept changes are written in order to rows 0, 1, 2 and so on, and a
            // row is added whenever the grid is shorter than the list. Rows beyond the list keep
            // their previous values. Example: changes ("",""), ("1",""), ("","") keep the first
            // two, which go to rows 0 and 1.
            List<clsGKchange> changeList = new List<clsGKchange>();
            // Starts at -1 so the first increment in the loop makes it 0 for the first element.
            Int32 indexCheck = -1;
            // Im DGV gibt es immer einen leeren Eintrag bei Spielstart, der jedoch in der XML-Datei verloren geht
            foreach (var ch in changes) { indexCheck++; if ((indexCheck==0 || !string.IsNullOrEmpty(ch.jerseyNrHome))|| !string.IsNullOrEmpty(ch.jerseyNrAway))changeList.Add(ch); }

            foreach (var change in changeList.Select((ch, index) => new { GkChange = ch, Index = index }))
            {
                int row = change.Index;
                var ch = change.GkChange;
                if (!(row < this.dgvGKchanges.RowCount))
                {
                    this.dgvGKchanges.Rows.Add();
                }

                // Game time is stored as seconds and shown in MM:SS form through
                // GameTime.SecToMMSS.
                this.dgvGKchanges[0, row].Value = GameTime.SecToMMSS((int)ch.gametime);
                this.dgvGKchanges[1, row].Value = ch.jerseyNrHome;
                this.dgvGKchanges[2, row].Value = ch.jerseyNrAway;
            }
        }

        /// <summary>
        /// First blanks all six columns of the three rows from SetupGkRecordsTable, so goalkeepers
        /// missing from the new dictionaries leave no old text behind. Each entry then goes into
        /// the row given by its key: home in columns 0 to 2 and away in columns 3 to 5, each as
        /// goalkeeper, time played in MM:SS and goals against. Keys must be 0, 1 or 2, because the
        /// DataGridView indexer throws for a row outside the grid.
        /// </summary>
        public void SetGkRecords(Dictionary<int, clsGkRecord> listeHome, Dictionary<int, clsGkRecord> listeAway)
        {
            //clear content
            for (int columns = 0; columns <= 5; columns++)
            {
                for (int rows = 0; rows <= 2; rows++)
                {
                    this.dgvGKrecords[columns, rows].Value = "";
                }
            }

            foreach (var entry in listeHome)
            {
                this.dgvGKrecords[0, entry.Key].Value = entry.Value.goalKeeper.ToString();
                this.dgvGKrecords[1, entry.Key].Value = GameTime.FromSeconds(entry.Value.secondsPlayed).ToMMSS();
                this.dgvGKrecords[2, entry.Key].Value = entry.Value.goalsAgainst.ToString();
            }

            foreach (var entry in listeAway)
            {
                this.dgvGKrecords[3, entry.Key].Value = entry.Value.goalKeeper.ToString();
                this.dgvGKrecords[4, entry.Key].Value = GameTime.FromSeconds(entry.Value.secondsPlayed).ToMMSS();
                this.dgvGKrecords[5, entry.Key].Value = entry.Value.goalsAgainst.ToString();
            }
        }



        /// <summary>
        /// Writes one entry's counters into columns 0 to 5 of the given row, in this order: home
        /// primary, secondary and emergency, then away in the same order.
        /// GetAllSavesOfGoalkeeperInPeriodFromGrid reads back with the same layout. A null entry
        /// blanks the whole row. With replaceZeros true, a zero count shows as an empty cell
        /// instead of "0".
        /// </summary>
        private void WriteGkSaveEntryToGridLine(clsGkSave saveEntry, int gridLine, bool replaceZeros)
        {


            this.dgvSaves[0, gridLine].Value = (saveEntry != null && !(saveEntry.primaryGkHomeSaves == 0 && replaceZeros) ? saveEntry.primaryGkHomeSaves.ToString() : "");
            this.dgvSaves[1, gridLine].Value = (saveEntry != null && !(saveEntry.secondaryGkHomeSaves == 0 && replaceZeros) ? saveEntry.secondaryGkHomeSaves.ToString() : "");
            this.dgvSaves[2, gridLine].Value = (saveEntry != null && !(saveEntry.emergencyGkHomeSaves == 0 && replaceZeros) ? saveEntry.emergencyGkHomeSaves.ToString() : "");
            this.dgvSaves[3, gridLine].Value = (saveEntry != null && !(saveEntry.primaryGkAwaySaves == 0 && replaceZeros) ? saveEntry.primaryGkAwaySaves.ToString() : "");
            this.dgvSaves[4, gridLine].Value = (saveEntry != null && !(saveEntry.secondaryGkAwaySaves == 0 && replaceZeros) ? saveEntry.secondaryGkAwaySaves.ToString() : "");
            this.dgvSaves[5, gridLine].Value = (saveEntry != null && !(saveEntry.emergencyGkAwaySaves == 0 && replaceZeros) ? saveEntry.emergencyGkAwaySaves.ToString() : "");


        }

        /// <summary>
        /// Splits a shots string on the first character of separator and parses the part at
        /// position, e.g. "12:9" with ":" gives 12 for position 0 and 9 for position 1. A missing
        /// part or non-numeric text throws from the indexer or Int32.Parse.
        /// </summary>
        private static int GetShotPos(string result, int position, string separator)
        {
            char delimiter = separator[0];
            return Int32.Parse(result.Split(new char[] { delimiter })[position]); 
        }

        /// <summary>
        /// Removes all non-digit chars.
        /// used to fix broken XML fields
        /// </summary>
        /// <param name="s"></param>
        /// <returns></returns>
        private static string RemoveNonDigits(string s)
        {
            // Keeps only the characters for which char.IsDigit is true, e.g. " 1a2" becomes "12".
            // Input without any digit yields an empty string.
            return new string(s.Where(c => char.IsDigit(c)).ToArray());
        }

        /// <summary>
        /// Returns the DataGridView value for the cell at the specified column and row as an integer,or a default value in case of empty value.
        /// Prevents NullReferenceExceptions.
        /// </summary>
        /// <param name="dgv"></param>
        /// <param name="col"></param>
        /// <param name="row"></param>
        /// <param name="defaultValue"></param>
        /// <returns></returns>
        private static int GetSafeInt(DataGridView dgv,  int col, int row, int defaultValue = 0)
        {
            // Indices at or beyond the grid's column or row count return the default before the
            // indexer is touched.
            if (col >= dgv.ColumnCount || row >= dgv.RowCount)
                return defaultValue;

            // A null cell value turns into a null string here, and the check below treats it as
            // empty.
            string value = dgv[col, row].Value?.ToString()?.Trim();
            try
            {
                // Null, blank or whitespace text and any text int.Parse rejects all give
                // defaultValue, e.g. " 7 " gives 7 and "7a" gives the default.
                return string.IsNullOrEmpty(value) ? defaultValue : int.Parse(value);
            }
            catch(Exception)
            {
                return defaultValue;
            }
        }

        /// <summary>
        /// Dialog für Schuss / Schüsse auf das Tor mit klaren Labeln
        /// </summary>
        private void HandleShotsOnGoalEntry(object sender, System.Windows.Forms.DataGridViewCellMouseEventArgs e)
        {
            // Any exception, such as the indexer throwing for the negative row index of a header
            // click, is caught and ignored, so a click never ends in an error dialog.
            try
            {

                // Moves the current cell to the clicked cell first, so the column test and the
                // value read below refer to it. Only column 2 continues.
                this.dgvGameSummary.CurrentCell = this.dgvGameSummary[e.ColumnIndex, e.RowIndex];

                if (this.dgvGameSummary.CurrentCell != null && this.dgvGameSummary.CurrentCell.ColumnIndex != 2)
                {
                    return;
                }

                // An empty shots cell is seeded with "0", the separator and "0" so that the dialog
                // receives a pair it can split.
                if (this.dgvGameSummary.CurrentCell.Value == null) this.dgvGameSummary.CurrentCell.Value = "0" + _separatorChar + "0";

                this.HandleShotsOnGoalEntry_Internal(e.ColumnIndex, e.RowIndex, this.dgvGameSummary.CurrentCell.Value.ToString());
            }
            catch
            {
            }
        }

        /// <summary>
        /// Dedicated Event Handler for SOG button clicks
        /// </summary>
        public void HandleShotsOnGoalEntry_Internal(int columnIndex, int rowIndex, string currentCellValue, bool autoReset = false)
        {
            /*
             * Follwing code fires only if cell clicked is ShotsOnGoal cell. 
             * Then opens an input dialog for adding single or all shots to appropriated cells 
             *   -> sog on this period, both teams
             *   -> saves team1 team 2 
             * in summary and save panels.
             */

            if (columnIndex == 2 && rowIndex < 6)
            {

                // Only column 2 in rows 0 to 5 gets here, so the TOTAL row 6 and all other cells
                // do nothing at all, not even a recalculation of the save totals. A new dialog is
                // built on every call.
                ShotsOnGoalToSavesForm s = new ShotsOnGoalToSavesForm();

                s.SetupMultiLanguage(_separatorChar);

                if (String.IsNullOrEmpty(currentCellValue)) currentCellValue = "0" + _separatorChar + "0";

                // Places the dialog a quarter of the summary grid's width to the right of the
                // panel's screen position and 25 pixels above it.
                s.Left =  this.PointToScreen(this.Location).X + +(this.dgvGameSummary.Width / 4);
                s.Top = this.PointToScreen(this.Location).Y - 25;

                // Reads the period label from column 0 of the row, e.g. "OVT", and
                // GetPeriodFromGameSummary turns it into the period number that every lookup below
                // uses.
                String selectedPeriod = this.dgvGameSummary[0, rowIndex].Value.ToString();
                int currentPeriod = this.GetPeriodFromGameSummary(selectedPeriod);

                List<GoalkeeperInfo> gkListe = CalculateAllGoalkeepersInThisPeriod(currentPeriod);
                
                string shotsDescriptionText = "SHOTS ON GOAL PER TEAM" + Environment.NewLine + "PERIOD " + selectedPeriod;
                string sogLabelText = "SHOTS AGAINST";

                // Passes the dialog the current shots string, both team colours, the six
                // goalkeeper slots, and the empty-net goals against the home side and against the
                // away side in this period.
                s.InitializeForm(shotsDescriptionText, sogLabelText, currentCellValue, new TeamColor(this.ColorHomeFG, this.ColorHomeBG), new TeamColor(this.ColorAwayFG, this.ColorAwayBG), gkListe, this.GetAllEmptyNetGoalsInPeriod(true, currentPeriod), this.GetAllEmptyNetGoalsInPeriod(false, currentPeriod), currentPeriod);

                s.ShowDialog(); //Dialog raised by the sog button event handler

                // Only accepted values change the grids. A rejected dialog leaves the cell and the
                // saves as they were, but the totals row below is still recomputed.
                if (s.ValuesAreOk()) //all changes made in the save dialog are copied from the dynamically created tabs back to the dialog
                {                     
                    this.dgvGameSummary[columnIndex, rowIndex].Value =  s.SogString();
                    // As in SetupGkChangesTable: under Mono the open editing control would write its old text back.
                    this.dgvGameSummary.RefreshEdit();
                    // GetSaves is read at indices 0 to 5 and written to dgvSaves columns in the
                    // same order WriteGkSaveEntryToGridLine uses, so it must hold at least six
                    // values.
                    List<int> savesList = s.GetSaves();

                    if (autoReset)
                    {
                        numSogHome.Value = 0m;
                        numSogAway.Value = 0m;
                    }

                    //write saved to saves-grid
                    for (int i = 0; i < 6; i++)
                    {
                        this.dgvSaves[i, rowIndex].Value = savesList[i].ToString();
                        // Row 5, labelled GWS in the summary grid, always ends up with "0" in
                        // every save column whatever the dialog returned. Other rows keep the
                        // dialog's counts.
                        if(rowIndex==5)
                        {
                            this.dgvSaves[i, rowIndex].Value = "0";
                        } 
                        else
                        {
                            this.dgvSaves[i, rowIndex].Value = savesList[i].ToString();
                        }

                    }
                }

                // Runs after each dialog so that row 6 reflects the row just edited.
                CalcAndWriteGkSavesSum();
            }
        }

        /// <summary>
        /// Creates a list of all Primary / Secondary / Emergency Goalkeepers in the current game period in a specified period
        /// </summary>
        private List<GoalkeeperInfo>  CalculateAllGoalkeepersInThisPeriod(int currentPeriod)
        {
            List <GoalkeeperInfo> gkListe = new List<GoalkeeperInfo>();
            HashSet<string> homeTeamGoalies = this.CalculateGoalkeepersPerPeriod(true, currentPeriod);
            HashSet<string> awayTeamGoalies = this.CalculateGoalkeepersPerPeriod(false, currentPeriod);

            var rosters = this.RaiseFetchRosters();
            var homeTeamGoalieData=this.GetGoalkeepersOnIcePerPeriodData(true, currentPeriod);
            var guestTeamGoalieData=this.GetGoalkeepersOnIcePerPeriodData(false, currentPeriod);

            GoalkeeperInfo gk;


                clsSinglePlayer homePrimaryGK = rosters.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && homeTeamGoalies.Contains(p.playerJerseyNr) && p.LineupLine == 1);
                if (homePrimaryGK == null)
                {
                     gk = new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.PRIMARY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=false };
                }
                else
                {
                    // Goals against are counted only for periods below 99 and are 0 at 99 or
                    // above. Saves come from the dgvSaves cell for this slot and period, and the
                    // last-goalkeeper flag compares this jersey with the last goalkeeper in the
                    // period's on-ice data.
                    gk = new GoalkeeperInfo() { Goalkeeper = homePrimaryGK, Hierarchy = GoalKeeperHierarchy.PRIMARY, GoalsAgainst = (currentPeriod<99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(homePrimaryGK.playerJerseyNr, true, currentPeriod) :0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.PRIMARY, true, currentPeriod), ShotsAgainst = 0, IsLastPlayingGoalkeeperInPeriod=(homeTeamGoalieData.JerseyNumberOfLastGoalkeeper== homePrimaryGK.playerJerseyNr)};
                }

                gkListe.Add(gk);





                clsSinglePlayer homeSecondaryGK = rosters.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && homeTeamGoalies.Contains(p.playerJerseyNr) && p.LineupLine == 2);
                if (homeSecondaryGK == null)
                {
                     gk=new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.SECONDARY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=false };
                }
                else
                {
                    gk = new GoalkeeperInfo() { Goalkeeper = homeSecondaryGK, Hierarchy = GoalKeeperHierarchy.SECONDARY, GoalsAgainst =  (currentPeriod < 99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(homeSecondaryGK.playerJerseyNr, true, currentPeriod) :0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.SECONDARY, true, currentPeriod), ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod= (homeTeamGoalieData.JerseyNumberOfLastGoalkeeper == homeSecondaryGK.playerJerseyNr) };
                }

                gkListe.Add(gk);

                // The emergency slot takes the first home player not listed as "G" whose jersey is
                // among the period's home goalkeepers.
                clsSinglePlayer homeEMGK = rosters.HomePlayers.FirstOrDefault(p => p.positionAsString != "G" && homeTeamGoalies.Contains(p.playerJerseyNr) && homeTeamGoalies.Contains(p.playerJerseyNr));
                if (homeEMGK == null)
                {
                     gk = new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.EMERGENCY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=false };
                }
                else
                {
                    gk = new GoalkeeperInfo() { Goalkeeper = homeEMGK, Hierarchy = GoalKeeperHierarchy.EMERGENCY, GoalsAgainst = (currentPeriod < 99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(homeEMGK.playerJerseyNr, true, currentPeriod) :0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.EMERGENCY, true, currentPeriod), ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod = (homeTeamGoalieData.JerseyNumberOfLastGoalkeeper == homeEMGK.playerJerseyNr) };
                }

                gkListe.Add(gk);





                // The away slots repeat the home logic against the away roster, pass false as
                // isHomeTeam and use the away on-ice data for the last-goalkeeper flag.
                clsSinglePlayer awayPrimaryGK=rosters.AwayPlayers.FirstOrDefault(p=>p.positionAsString=="G" && awayTeamGoalies.Contains(p.playerJerseyNr) && p.LineupLine==1);
                if (awayPrimaryGK==null)
                {
                     gk = new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.PRIMARY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=false };
                }
            else
            {
                gk = new GoalkeeperInfo() { Goalkeeper = awayPrimaryGK, Hierarchy = GoalKeeperHierarchy.PRIMARY, GoalsAgainst = (currentPeriod<99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(awayPrimaryGK.playerJerseyNr, false, currentPeriod):0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.PRIMARY, false, currentPeriod), ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=( guestTeamGoalieData.JerseyNumberOfLastGoalkeeper== awayPrimaryGK.playerJerseyNr) };
                }

            gkListe.Add(gk);



                clsSinglePlayer awaySecondaryGK=rosters.AwayPlayers.FirstOrDefault(p=>p.positionAsString=="G" && awayTeamGoalies.Contains(p.playerJerseyNr) && p.LineupLine==2);
                if (awaySecondaryGK==null)
            {
                     gk = new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.SECONDARY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0 ,IsLastPlayingGoalkeeperInPeriod=false};
                }
                else
                {
                    gk = new GoalkeeperInfo() { Goalkeeper = awaySecondaryGK, Hierarchy = GoalKeeperHierarchy.SECONDARY, GoalsAgainst = (currentPeriod < 99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(awaySecondaryGK.playerJerseyNr, false, currentPeriod) : 0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.SECONDARY, false, currentPeriod), ShotsAgainst = 0, IsLastPlayingGoalkeeperInPeriod= (guestTeamGoalieData.JerseyNumberOfLastGoalkeeper == awaySecondaryGK.playerJerseyNr) };
                }

            gkListe.Add(gk);



            clsSinglePlayer awayEMGK=rosters.AwayPlayers.FirstOrDefault(p=>p.positionAsString!="G" && awayTeamGoalies.Contains(p.playerJerseyNr) && awayTeamGoalies.Contains(p.playerJerseyNr));
                if (awayEMGK==null)
            {
                     gk = new GoalkeeperInfo() { Goalkeeper = null, Hierarchy = GoalKeeperHierarchy.EMERGENCY, GoalsAgainst = 0, SavesValue = null, ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod=false };
                }
                else
                {
                    gk = new GoalkeeperInfo() { Goalkeeper = awayEMGK, Hierarchy = GoalKeeperHierarchy.EMERGENCY, GoalsAgainst = (currentPeriod < 99) ? this.CalculateAllGoalsAgainstGoalkeeperInPeriod(awayEMGK.playerJerseyNr, false, currentPeriod) : 0, SavesValue = this.GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy.EMERGENCY, false, currentPeriod), ShotsAgainst = 0,IsLastPlayingGoalkeeperInPeriod= (guestTeamGoalieData.JerseyNumberOfLastGoalkeeper == awayEMGK.playerJerseyNr) };
                }

            gkListe.Add(gk);
            return gkListe;
        }

        /// <summary>
        /// Fetches the saves of the specified goalkeeper  in the specified period from the save grid view and converts them to a simple string
        /// </summary>
        private  string GetAllSavesOfGoalkeeperInPeriodFromGrid(GoalKeeperHierarchy hierarchy, bool isHomeTeam, int period)
        {
            // The column is 0 for primary, 1 for secondary and 2 for emergency, plus 3 for the
            // away team, e.g. away secondary is column 4.
            int x=0;
            if (hierarchy == GoalKeeperHierarchy.SECONDARY) x = 1;
            if (hierarchy == GoalKeeperHierarchy.EMERGENCY) x = 2;
            if (!isHomeTeam) x = x + 3;

            // Periods 1 to 4 map to rows 0 to 3, periods 11 through 98 to row 4 and period 99 to
            // row 5. Any other value falls through to row 0. An empty cell returns null.
            int y=0;
            if(period==1)
            {
                y = 0;
            }
            else if(period==2)
            {
                y = 1;
            }
            else if(period==3)
            {
                y = 2;
            }
            else if(period==4)
            {
                y = 3;
            }
            else if(period>=11 && period<=98)
            {
                y = 4;
            }
            else if(period==99)
            {
                y = 5;
            }
            return dgvSaves[x, y].Value?.ToString();
        }

        /// <summary>
        /// Calculates the number of goals against a specified goalkeeper in a specified time frame.<br/>
        /// The calulation uses the goals list to track which goals were scored in the time frame and which jersey numbers were on ice at the goal time
        /// </summary>
        /// <param name="jerseyNr">jersey number of the goalkeeper</param>
        /// <param name="isHomeTeam">indicates if the goal keeper is a home team goal keeper - if true we look for goals against him; if not we look for goal FOR him</param>
        /// <param name="period">period in which we measure the number of goals against</param>
        /// <returns></returns>
        private int CalculateAllGoalsAgainstGoalkeeperInPeriod(string jerseyNr,  bool isHomeTeam, int period)
        {

            // Takes the other team's goals that are not flagged empty-net and asks, for each,
            // which of this team's goalkeepers was on ice at the goal time. A goal counts when
            // that jersey equals jerseyNr and the settings place the goal time in the requested
            // period. Example: two away goals in period 2 while home jersey "30" was in net give 2
            // for ("30", true, 2) and 0 for period 1.
            int goalsAgainst = 0;
            EgrepSettings settings = Session.Current.Settings;
            List<clsGoal> goals = this.RaiseFetchGoalsAndPenalties().Goals.Where(g => g.scoredByHomeTeam == !isHomeTeam && !g.isEmptyNet).ToList();
            foreach (clsGoal goal in goals)
            {
                GameTime goalTime = GameTime.FromMMSS(goal.GameTimeMMSS);
                string jerseyOnIceAtGoal = this.GoalkeeperJerseyNumberOnIceAtGametime(goalTime, isHomeTeam);
                if (jerseyNr == jerseyOnIceAtGoal && period == settings.GetPeriodFromGametime(goalTime))
                    goalsAgainst++;
            }

            return goalsAgainst;
        }

        /// <summary>
        /// Calculates all empty net goals against the specified team.
        /// </summary>
        /// <param name="isHomeTeam"></param>
        /// <param name="period"></param>
        /// <returns></returns>
        private int GetAllEmptyNetGoalsInPeriod(bool isHomeTeam, int period)
        {
            EgrepSettings settings=Session.Current.Settings;
            // Counts the other team's empty-net goals whose time falls in the period. These are
            // the goals that the method above leaves out, and the dialog receives them separately.
            return RaiseFetchGoalsAndPenalties().Goals.Where(g => g.scoredByHomeTeam == !isHomeTeam && g.isEmptyNet && period == settings.GetPeriodFromGametime(GameTime.FromMMSS(g.GameTimeMMSS))).Count();
        }

        /// <summary>
        /// Enables single click activation of DGV checkbox cells.
        /// </summary>        
        private void HandleCellDirtyStateChange(object sender, EventArgs e)
        {
            DataGridView dgv = (DataGridView)sender;
            // Committing on each dirty-state change makes a checkbox click take effect immediately
            // instead of when the cell is left.
            dgv.CommitEdit(DataGridViewDataErrorContexts.Commit);
        }

        private void MakeGridsUnsortable()
        {
            /*
             * Prevent sorting of DGV
             */
            DataGridView[] dgvListe = { this.dgvGameSummary, this.dgvSaves, this.dgvGKrecords, this.dgvGKchanges };
            // Covers all four grids; the other methods address rows by fixed index, and sorting
            // would reorder those rows.
            foreach (var dgv in dgvListe)
            {
                foreach (DataGridViewColumn column in dgv.Columns.OfType<DataGridViewColumn>())
                {
                    column.SortMode = DataGridViewColumnSortMode.NotSortable;
                }
            }
         }

        private void SetupGkSavesTable()
        {
            // Clears and recreates seven rows. Rows 0 to 5 are the targets of
            // GetAllSavesOfGoalkeeperInPeriodFromGrid and HandleShotsOnGoalEntry_Internal, and row
            // 6 holds the totals from CalcAndWriteGkSavesSum.
            this.dgvSaves.Rows.Clear();

            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();
            this.dgvSaves.Rows.Add();

            // Rows 1 to 3 are hidden when the settings have fewer periods, e.g. PERIOD_NUM 3 hides
            // only row 3. Hidden rows still exist, so the indices stay fixed.
            this.dgvSaves.Rows[1].Visible = Session.Current.Settings.PERIOD_NUM > 1;
            this.dgvSaves.Rows[2].Visible = Session.Current.Settings.PERIOD_NUM > 2;
            this.dgvSaves.Rows[3].Visible = Session.Current.Settings.PERIOD_NUM > 3;
        }

        private void SetupGkRecordsTable()
        {
            // Three rows, which matches the keys 0 to 2 that SetGkRecords expects.
            this.dgvGKrecords.Rows.Clear();
            this.dgvGKrecords.Rows.Add();
            this.dgvGKrecords.Rows.Add();
            this.dgvGKrecords.Rows.Add();
        }

        private void SetupGkChangesTable()
        {
            this.dgvGKchanges.Rows.Clear();
            // The first row starts with "0000" in column 0 and the next three are empty.
            // SetGkChanges adds rows when a game has more changes.
            this.dgvGKchanges.Rows.Add("0000");
            this.dgvGKchanges.Rows.Add();
            this.dgvGKchanges.Rows.Add();
            this.dgvGKchanges.Rows.Add();
            // Under Mono the editing control of cell [0,0] (EditOnEnter) starts before the row's value
            // is set and would write back an empty text; it is refreshed from the cell.
            this.dgvGKchanges.RefreshEdit();
        }

        private void SetupGameSummaryTable()
        {
            
            this.dgvGameSummary.Rows.Clear();
            // Column 0 holds the labels that HandleShotsOnGoalEntry_Internal reads back as the
            // period. Row order must match the period buttons (rows 0 to 4) and the rows of the
            // saves grid.
            this.dgvGameSummary.Rows.Add("1");
            this.dgvGameSummary.Rows.Add("2");
            this.dgvGameSummary.Rows.Add("3");
            this.dgvGameSummary.Rows.Add("4");
            this.dgvGameSummary.Rows.Add("OVT");
            this.dgvGameSummary.Rows.Add("GWS"); //Shootout
            this.dgvGameSummary.Rows.Add("TOTAL");
            // As in SetupGkChangesTable: keeps the period label "1" from being overwritten with "".
            this.dgvGameSummary.RefreshEdit();

            // Same rule as the saves grid: row i, for i from 1 to 3, is visible only when
            // PERIOD_NUM exceeds i, e.g. PERIOD_NUM 2 shows rows 0 and 1 and hides rows 2 and 3.
            for (int i = 1; i <= 3; i++)
                this.dgvGameSummary.Rows[i].Visible = Session.Current.Settings.PERIOD_NUM > i;
        }
        



        private void btnGkChangeWizard_Click(object sender, System.EventArgs e)
        {
            // Rosters are fetched through the event on every click, so the change wizard always
            // gets the current player lists together with the session settings.
            FetchRostersEventArgs rosters = RaiseFetchRosters();
            HandleGoalkeeperChangeRequest(rosters.HomePlayers, rosters.AwayPlayers, Session.Current.Settings);
        }
    }
}
