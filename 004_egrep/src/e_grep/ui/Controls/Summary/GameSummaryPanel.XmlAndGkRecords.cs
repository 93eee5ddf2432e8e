/*
 * Writes the game summary panel's goaltender changes, save counts, timeouts and goaltender records
 * to XML, checks entered goaltender numbers against the rosters, and fills the panel from a loaded
 * game report. Goaltender data starts in the changes grid dgvGKchanges: CalculateAndSetGkRecords
 * turns the changes and the recorded goals into seconds played and goals against per keeper,
 * orders them by roster lineup slot and hands them to SetGkRecords. WriteGkRecordsToXml later
 * reads records back through GetGkRecords. SetGameReport loads the changes first and only then
 * computes the records. Several methods also write back into the grids: null save cells become
 * "0", and validation trims cells and recolors them.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using System.Xml;

using e_grep.Gamereport;
using e_grep.Timing;
using e_grep.ui.Controls.GkChanges;

namespace e_grep.ui.Controls.Summary
{
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Writes one GKchange element per grid row whose three cells are set and whose two keeper
        /// cells are non-empty text. Rows that fail this are skipped silently, so partial rows
        /// never reach the XML. The time cell is only checked for null, so an empty time string is
        /// still written.
        /// </summary>
        public void WriteGkChangesToXml(XmlWriter Xw)
        {
            Xw.WriteStartElement("GKchanges");
            for (int i = 0; i < dgvGKchanges.RowCount; ++i)
            {
                // if we have entries in all columns then write them into the xml, otherwise ignore them
                if (dgvGKchanges[0, i].Value != null && dgvGKchanges[1, i].Value != null && dgvGKchanges[2, i].Value != null &&
                    !string.IsNullOrEmpty(dgvGKchanges[1, i].Value.ToString()) &&
                    !string.IsNullOrEmpty(dgvGKchanges[2, i].Value.ToString()))
                {
                    Xw.WriteStartElement("GKchange");
                    Xw.WriteStartElement("time");
                    // The time text goes through RemoveNonDigits before writing, while the keeper
                    // numbers are written trimmed.
                    Xw.WriteValue(RemoveNonDigits(dgvGKchanges[0, i].Value.ToString()));
                    Xw.WriteEndElement();
                    Xw.WriteStartElement("gkA");
                    if (dgvGKchanges[1, i].Value == null)
                        dgvGKchanges[1, i].Value = "";
                    Xw.WriteValue(dgvGKchanges[1, i].Value.ToString().Trim());
                    Xw.WriteEndElement();
                    Xw.WriteStartElement("gkB");
                    if (dgvGKchanges[2, i].Value == null)
                        dgvGKchanges[2, i].Value = "";
                    Xw.WriteValue(dgvGKchanges[2, i].Value.ToString().Trim());
                    Xw.WriteEndElement();
                    Xw.WriteEndElement();
                }
            }
            Xw.WriteEndElement();
        }

        /// <summary>
        /// Writes a fixed seven-row saves table: rows 0 to 3 are labelled 1 to 4, followed by OVT,
        /// GWS and TOTAL. dgvSaves must therefore hold at least seven rows and six columns.
        /// </summary>
        public void WriteGkSavesToXml(XmlWriter Xw)
        {
            Xw.WriteStartElement("saves");
            for (int i = 0; i <= 6; ++i)
            {
                Xw.WriteStartElement("period");
                Xw.WriteStartElement("line");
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
                    case 6:
                        Xw.WriteValue("TOTAL");
                        break;
                }
                Xw.WriteEndElement();
                // Columns 0 to 2 are written as gka1, gka2 and ega, and columns 3 to 5 as gkb1,
                // gkb2 and egb.
                Xw.WriteStartElement("gka1");
                // A null cell is set to "0" in the grid itself, not only in the output, so after
                // saving the grid shows zeros where it was blank.
                if (dgvSaves[0, i].Value == null)
                    dgvSaves[0, i].Value = "0";
                Xw.WriteValue(dgvSaves[0, i].Value);
                Xw.WriteEndElement();
                Xw.WriteStartElement("gka2");
                if (dgvSaves[1, i].Value == null)
                    dgvSaves[1, i].Value = "0";
                Xw.WriteValue(dgvSaves[1, i].Value);
                Xw.WriteEndElement();
                Xw.WriteStartElement("ega");
                if (dgvSaves[2, i].Value == null)
                    dgvSaves[2, i].Value = "0";
                Xw.WriteValue(dgvSaves[2, i].Value);
                Xw.WriteEndElement();
                Xw.WriteStartElement("gkb1");
                if (dgvSaves[3, i].Value == null)
                    dgvSaves[3, i].Value = "0";
                Xw.WriteValue(dgvSaves[3, i].Value);
                Xw.WriteEndElement();
                Xw.WriteStartElement("gkb2");
                if (dgvSaves[4, i].Value == null)
                    dgvSaves[4, i].Value = "0";
                Xw.WriteValue(dgvSaves[4, i].Value);
                Xw.WriteEndElement();
                Xw.WriteStartElement("egb");
                if (dgvSaves[5, i].Value == null)
                    dgvSaves[5, i].Value = "0";
                Xw.WriteValue(dgvSaves[5, i].Value);
                Xw.WriteEndElement();
                Xw.WriteEndElement();
            }
            Xw.WriteEndElement();
        }

        public void WriteTimeoutsToXml(XmlWriter Xw)
        {
            Xw.WriteStartElement("timeouta");
            Xw.WriteValue(txtTOA.Text);
            Xw.WriteEndElement();
            Xw.WriteStartElement("timeoutb");
            Xw.WriteValue(txtTOB.Text);
            Xw.WriteEndElement();
        }

        /// <summary>
        /// Marks each offending keeper cell yellow and adds one localized warning for it. Cells
        /// that pass are reset to white, so a repeated call clears earlier marks. A value of "-" is
        /// accepted on either side without a roster lookup.
        /// </summary>
        public List<string> CheckForCorrectGkNumbers(List<string> homeGks, List<string> awayGks, Language langData)
        {
            List<string> warnings = new List<string>();

            // Every cell is trimmed in place before checking, so the grid keeps the trimmed text
            // afterwards.
            for (int i = 0; i < dgvGKchanges.RowCount; i++)
            {
                //wenn leere Zeile nichts prüfen
                if (dgvGKchanges[0, i].Value != null)
                    dgvGKchanges[0, i].Value = dgvGKchanges[0, i].Value.ToString().Trim();
                if (dgvGKchanges[1, i].Value != null)
                    dgvGKchanges[1, i].Value = dgvGKchanges[1, i].Value.ToString().Trim();
                if (dgvGKchanges[2, i].Value != null)
                    dgvGKchanges[2, i].Value = dgvGKchanges[2, i].Value.ToString().Trim();

                // A row with no time is skipped entirely, which also leaves its cell colors as an
                // earlier call set them.
                if (dgvGKchanges[0, i].Value == null || string.IsNullOrEmpty(dgvGKchanges[0, i].Value.ToString()))
                    continue;

                // Contains<object> compares with object equality, so only a string cell whose text
                // exactly matches a roster entry counts as found.
                if (dgvGKchanges[1, i].Value != null && !string.IsNullOrEmpty(dgvGKchanges[1, i].Value.ToString()) && dgvGKchanges[1, i].Value as string != "-" &&
                    !homeGks.Contains<object>(dgvGKchanges[1, i].Value))
                {
                    // The warning carries the 1-based row number. Home and away use the same text,
                    // so the message does not say which side failed.
                    warnings.Add(string.Format("{0} {1} {2}: {3}", langData["80"], langData["426"], i + 1,
                                               langData["423"]));
                    dgvGKchanges[1, i].Style.BackColor = Color.Yellow;
                }
                else
                {
                    dgvGKchanges[1, i].Style.BackColor = Color.White;
                }
                // The away cell is checked the same way against awayGks.
                if (dgvGKchanges[2, i].Value != null && !string.IsNullOrEmpty(dgvGKchanges[2, i].Value.ToString()) && dgvGKchanges[2, i].Value as string != "-" &&
                    !awayGks.Contains<object>(dgvGKchanges[2, i].Value))
                {
                    warnings.Add(string.Format("{0} {1} {2}: {3}", langData["80"], langData["426"], i + 1,
                                               langData["423"]));
                    dgvGKchanges[2, i].Style.BackColor = Color.Yellow;
                }
                else
                {
                    dgvGKchanges[2, i].Style.BackColor = Color.White;
                }

            }
            // check the start goaltender
            if (dgvGKchanges[1, 0].Value == null || string.IsNullOrEmpty(dgvGKchanges[1, 0].Value.ToString()))
            {
                // Row 0 must name a starting keeper for both sides even if its time cell is empty.
                // An empty row-0 cell was colored white by the loop and is recolored here. Row 0
                // is read unconditionally, so the grid is expected to hold at least one row.
                warnings.Add(string.Format("{0} {1} {2}: {3}", langData["80"], langData["426"], 1,
                                           langData["423"]));
                dgvGKchanges[1, 0].Style.BackColor = Color.Yellow;
            }
            if (dgvGKchanges[2, 0].Value == null || string.IsNullOrEmpty(dgvGKchanges[2, 0].Value.ToString()))
            {
                warnings.Add(string.Format("{0} {1} {2}: {3}", langData["80"], langData["426"], 1,
                                           langData["423"]));
                dgvGKchanges[2, 0].Style.BackColor = Color.Yellow;
            }
            return warnings;
        }

        /// <summary>
        /// Reads column 2 of row 6 in dgvGameSummary, the total shots as home and away joined by a
        /// separator. An unset cell yields "0:0".
        /// </summary>
        public string TotalShotsOnGoal
        {
            get { return dgvGameSummary[2, 6].Value?.ToString()  ?? "0:0"; }
        }

        /// <summary>
        /// Emits one element per record, named GKrecordA for home and GKrecordB for away, with
        /// seconds played converted by GameTime.SecToMMSS.
        /// </summary>
        public void WriteGkRecordsToXml(XmlWriter Xw)
        {
            Xw.WriteStartElement("GKrecords");
            var gkRecords = GetGkRecords();
            foreach (var record in gkRecords)
            {
                if (record.isHome)
                    Xw.WriteStartElement("GKrecordA");
                else
                    Xw.WriteStartElement("GKrecordB");
                Xw.WriteElementString("goalkeeper", record.goalKeeper.ToString());
                Xw.WriteElementString("time", GameTime.SecToMMSS(record.secondsPlayed));
                Xw.WriteElementString("ga", record.goalsAgainst.ToString());
                Xw.WriteEndElement();
            }
            Xw.WriteEndElement();
        }

        /// <summary>
        /// Stores the shots in column 2 of the row that GetRowForPeriod maps the period to. This
        /// always joins with a colon, whereas SetGameReport joins with _separatorChar.
        /// </summary>
        public void SetSogPerPeriodForBothTeams(int period, int sogHome, int sogAway)
        {
            int row = GetRowForPeriod(period);
            dgvGameSummary[2, row].Value = string.Format("{0}:{1}", sogHome, sogAway);
        }

        /// <summary>
        /// Derives each keeper's seconds played and goals against from the changes, the recorded
        /// goals and the settings. It returns early, without setting anything, when the goals or
        /// the rosters cannot be fetched.
        /// </summary>
        public void CalculateAndSetGkRecords()
        {
            // calculates time played from GK changes (start with first change = GK on ice)
            var gkChanges = GetGKChanges();
            GameTime currentGkChangeTime;
            int ivlStartToEnd;

            // filter out empty entries and get max game time
            currentGkChangeTime = new GameTime();
            // Takes the latest change that puts a real keeper on either side; blanks and "-" do
            // not count. With no such change, the default GameTime is used for the period lookup
            // below.
            var maxGkChange = gkChanges.Where(w => (!String.IsNullOrEmpty(w.jerseyNrHome.Trim()) && w.jerseyNrHome.Trim() != "-") || (!String.IsNullOrEmpty(w.jerseyNrAway.Trim()) && w.jerseyNrAway.Trim() != "-")).OrderByDescending(o => o.gametime.Seconds).FirstOrDefault();
            if (maxGkChange != null)
            {
                currentGkChangeTime = maxGkChange.gametime;
            }
            EgrepSettings egrepSettings = Session.Current.Settings;

            // check if last GK change or last goal is bigger
            if (RaiseFetchGoalsAndPenalties() == null) return;
            // The Goals list itself may still be null, and the later steps treat that as no goals.
            var goals = RaiseFetchGoalsAndPenalties().Goals;
            // gameEndTime is the latest goal time in seconds, or 0 when there are no goals.
            int gameEndTime = goals?.OrderByDescending(g => g.gametime).Select(g => g.gametime as int?).FirstOrDefault() ?? 0;
            // Regulation length in seconds: with 20-minute periods, no added seconds and three
            // periods this is (20 * 60 + 0) * 3 = 3600.
            ivlStartToEnd = (egrepSettings.PERIOD_LENGTH * 60 + egrepSettings.PERIOD_LENGTH_ADDSEC) * egrepSettings.PERIOD_NUM;
            // time of period end = ivlStartToEnd + (egrepSettings.OVT_LENGTH * 60) because of potential OT start delay
            int gkEndTimeOfRegulation = ivlStartToEnd + (egrepSettings.OVT_LENGTH * 60);
            int currentPeriod = PeriodCalcExtensions.GetPeriodFromGametime(egrepSettings, currentGkChangeTime);
            int totalGameTime;
            // Up to period 10 the total is regulation. From 11 to 98, each step above 10 adds one
            // overtime length, so period 12 with a 5-minute overtime gives 3600 + 2 * 300 = 4200.
            // Period 99 and above add a single overtime.
            if (currentPeriod <= 10)
                totalGameTime = ivlStartToEnd;
            else if (currentPeriod < 99)
                totalGameTime = ivlStartToEnd + (currentPeriod - 10) * egrepSettings.OVT_LENGTH * 60;
            else
                totalGameTime = ivlStartToEnd + egrepSettings.OVT_LENGTH * 60;
            bool isGwsGame = egrepSettings.GWS_SHOTS > 0;
            // A goal after regulation replaces the computed length, so the last keeper's time ends
            // at that goal. A goal at 3725 makes the total 3725 even where the overtime formula
            // gave 4200.
            if (gameEndTime > ivlStartToEnd)
            {
                totalGameTime = gameEndTime;
            }

            var records = new List<clsGkRecord>();
            var gkCurrentlyOnHome = "";
            var gkTimeLastQueried = 0;
            // Home pass: changes with any home entry, "-" included, are walked in time order. Time
            // between changes is credited to the keeper on ice, and "-" marks an empty net.
            // Example: 30 at 0, "-" at 3500 and 31 at 3560 credit 30 with 3500 seconds and start
            // 31 at 3560.
            foreach (var gkChange in gkChanges.Where(g => !string.IsNullOrEmpty(g.jerseyNrHome.Trim())).OrderBy(g => g.gametime.Seconds))
            {
                // Goaltender is changing
                if (!string.IsNullOrEmpty(gkCurrentlyOnHome))
                {
                    // An existing record is extended, so a keeper who returns after being replaced
                    // accumulates every stint in one record.
                    var recordEntry = records.Where(l => l.isHome && l.goalKeeper.ToString() == gkCurrentlyOnHome).FirstOrDefault();
                    if (recordEntry == null)
                    {
                        records.Add(new clsGkRecord()
                        {
                            isHome = true,
                            goalKeeper = Convert.ToInt32(gkCurrentlyOnHome),
                            secondsPlayed = gkChange.gametime.Seconds - gkTimeLastQueried,
                            goalsAgainst = 0
                        });
                    }
                    else
                    {
                        recordEntry.secondsPlayed += gkChange.gametime.Seconds - gkTimeLastQueried;
                    }
                    gkCurrentlyOnHome = gkChange.jerseyNrHome.Trim() == "-" ? "" : gkChange.jerseyNrHome;
                }
                else
                    gkCurrentlyOnHome = gkChange.jerseyNrHome.Trim() == "-" ? "" : gkChange.jerseyNrHome;
                // The start time moves only when a keeper takes the net, so an empty-net stretch
                // is never credited.
                if (!string.IsNullOrEmpty(gkCurrentlyOnHome))
                    gkTimeLastQueried = gkChange.gametime.Seconds;
            }
            // finally use the max game time
            var recordEntryFinal = records.Where(l => l.isHome && !string.IsNullOrEmpty(gkCurrentlyOnHome) && l.goalKeeper.ToString() == gkCurrentlyOnHome).FirstOrDefault();
            // The keeper still on ice after the last change is credited up to totalGameTime. If
            // the net was empty at the end, nothing is added.
            if (recordEntryFinal == null)
            {
                if (!string.IsNullOrEmpty(gkCurrentlyOnHome))
                {
                    records.Add(new clsGkRecord()
                    {
                        isHome = true,
                        goalKeeper = Convert.ToInt32(gkCurrentlyOnHome),
                        secondsPlayed = totalGameTime - gkTimeLastQueried,
                        goalsAgainst = 0
                    });
                }
            }
            else
            {
                recordEntryFinal.secondsPlayed += totalGameTime - gkTimeLastQueried;
            }

            // The away pass repeats the home logic with the same variables, which are reset here
            // so no home state carries over.
            gkCurrentlyOnHome = "";
            gkTimeLastQueried = 0;
            foreach (var gkChange in gkChanges.Where(g => !string.IsNullOrEmpty(g.jerseyNrAway.Trim())).OrderBy(g => g.gametime.Seconds))
            {
                // Goaltender is changing; prev gk played until this GK change time
                if (!string.IsNullOrEmpty(gkCurrentlyOnHome))
                {
                    var recordEntry = records.Where(l => !l.isHome && l.goalKeeper.ToString() == gkCurrentlyOnHome).FirstOrDefault();
                    if (recordEntry == null)
                    {
                        records.Add(new clsGkRecord()
                        {
                            isHome = false,
                            goalKeeper = Convert.ToInt32(gkCurrentlyOnHome),
                            secondsPlayed = gkChange.gametime.Seconds - gkTimeLastQueried,
                            goalsAgainst = 0
                        });
                    }
                    else
                    {
                        recordEntry.secondsPlayed += gkChange.gametime.Seconds - gkTimeLastQueried;
                    }
                    gkCurrentlyOnHome = gkChange.jerseyNrAway.Trim() == "-" ? "" : gkChange.jerseyNrAway;
                }
                else
                    gkCurrentlyOnHome = gkChange.jerseyNrAway.Trim() == "-" ? "" : gkChange.jerseyNrAway;

                // Unlike the home pass, the start time moves on every change, including "-". Since
                // nothing is credited while the net is empty, the seconds come out the same.
                gkTimeLastQueried = gkChange.gametime.Seconds;
            }
            recordEntryFinal = records.Where(l => !l.isHome && !string.IsNullOrEmpty(gkCurrentlyOnHome) && l.goalKeeper.ToString() == gkCurrentlyOnHome).FirstOrDefault();

            // The keeper still on ice for the away side is credited up to totalGameTime, as on the
            // home side.
            if (recordEntryFinal == null)
            {
                if (!string.IsNullOrEmpty(gkCurrentlyOnHome))
                {
                    records.Add(new clsGkRecord()
                    {
                        isHome = false,
                        goalKeeper = Convert.ToInt32(gkCurrentlyOnHome),
                        secondsPlayed = totalGameTime - gkTimeLastQueried,
                        goalsAgainst = 0
                    });
                }
            }
            else
            {
                recordEntryFinal.secondsPlayed += totalGameTime - gkTimeLastQueried;
            }

            // calculate goals against based on goals (in GWS games only goals before the end of overtime count)
            if (goals != null)
            foreach (var goal in goals)
            {
                // A home goal counts against the away keeper on ice at the goal's time, looked up
                // with false. Empty-net goals and keepers without a record are skipped.
                if (goal.scoredByHomeTeam && !goal.isEmptyNet)
                {
                    var theKeeper = GoalkeeperJerseyNumberOnIceAtGametime(GameTime.FromSeconds(goal.gametime), false);
                    if (!string.IsNullOrEmpty(theKeeper))
                    {
                        var recordEntry = records.Where(l => !l.isHome && l.goalKeeper.ToString() == theKeeper).FirstOrDefault();
                        if (recordEntry != null)
                        {
                            // In shootout games, those with GWS_SHOTS above zero, only goals
                            // before regulation plus one overtime count. With 3600 and a 5-minute
                            // overtime the cut-off is 3900, so a goal at 3900 or later is not
                            // charged.
                            if (!isGwsGame || (isGwsGame && goal.gametime < gkEndTimeOfRegulation))
                                recordEntry.goalsAgainst += 1;
                        }
                    }
                }
                // An away goal is charged the same way to the home keeper, looked up with true.
                if (!goal.scoredByHomeTeam && !goal.isEmptyNet)
                {
                    var theKeeper = GoalkeeperJerseyNumberOnIceAtGametime(GameTime.FromSeconds(goal.gametime), true);
                    if (!string.IsNullOrEmpty(theKeeper))
                    {
                        var recordEntry = records.Where(l => l.isHome && l.goalKeeper.ToString() == theKeeper).FirstOrDefault();
                        if (recordEntry != null)
                        {
                            if (!isGwsGame || (isGwsGame && goal.gametime < gkEndTimeOfRegulation))
                                recordEntry.goalsAgainst += 1;
                        }
                    }
                }
            }

            // order records
            var allPlayersLists = RaiseFetchRosters();
            // Without rosters the computed records are discarded and the displayed records stay as
            // they were.
            if (allPlayersLists == null) return;
            int pos = 0;
            var homeGk1 = allPlayersLists.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 1 && p.JerseyNumberInt > 0);
            var homeGk2 = allPlayersLists.HomePlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 2 && p.JerseyNumberInt > 0);
            var awayGk1 = allPlayersLists.AwayPlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 1 && p.JerseyNumberInt > 0);
            var awayGk2 = allPlayersLists.AwayPlayers.FirstOrDefault(p => p.positionAsString == "G" && p.LineupLine == 2 && p.JerseyNumberInt > 0);
            Dictionary<int, clsGkRecord> gkRecordsHome = new Dictionary<int, clsGkRecord>();
            Dictionary<int, clsGkRecord> gkRecordsAway = new Dictionary<int, clsGkRecord>();
            foreach (var rec in records)
            {
                if (rec.isHome)
                {
                    if (homeGk1 != null && rec.goalKeeper == homeGk1.JerseyNumberInt)
                        pos = 0;
                    else if (homeGk2 != null && rec.goalKeeper == homeGk2.JerseyNumberInt)
                        pos = 1;
                    else
                        pos = 2;
                    // Each slot keeps only the first record assigned to it, in the order the
                    // records were created. Of several unlisted keepers on one side, only the
                    // first recorded one appears.
                    if (!gkRecordsHome.ContainsKey(pos))
                        gkRecordsHome.Add(pos, rec);
                }
                else
                {
                    if (awayGk1 != null && rec.goalKeeper == awayGk1.JerseyNumberInt)
                        pos = 0;
                    else if (awayGk2 != null && rec.goalKeeper == awayGk2.JerseyNumberInt)
                        pos = 1;
                    else
                        pos = 2;
                    if (!gkRecordsAway.ContainsKey(pos))
                        gkRecordsAway.Add(pos, rec);
                }
            }
            // SetGkRecords receives at most three records per side, keyed by slot 0, 1 or 2.
            SetGkRecords(gkRecordsHome, gkRecordsAway);
        }

        /// <summary>
        /// Order matters: the records are computed only after SetGkChanges has loaded the report's
        /// changes.
        /// </summary>
        public void SetGameReport(CompleteGameReport gameReport)
        {
            SetGkChanges(gameReport.gkChanges);

            CalculateAndSetGkRecords();

            // Rows 0 to 5 take the shots for periods 1 to 4, overtime and shootout, written as
            // home, separator and away.
            dgvGameSummary[2, 0].Value = gameReport.HomeTeam.shotsOnGoalPer1 + _separatorChar + gameReport.AwayTeam.shotsOnGoalPer1;
            dgvGameSummary[2, 1].Value = gameReport.HomeTeam.shotsOnGoalPer2 + _separatorChar + gameReport.AwayTeam.shotsOnGoalPer2;
            dgvGameSummary[2, 2].Value = gameReport.HomeTeam.shotsOnGoalPer3 + _separatorChar + gameReport.AwayTeam.shotsOnGoalPer3;
            dgvGameSummary[2, 3].Value = gameReport.HomeTeam.shotsOnGoalPer4 + _separatorChar + gameReport.AwayTeam.shotsOnGoalPer4;
            dgvGameSummary[2, 4].Value = gameReport.HomeTeam.shotsOnGoalPerOVT + _separatorChar + gameReport.AwayTeam.shotsOnGoalPerOVT;
            dgvGameSummary[2, 5].Value = gameReport.HomeTeam.shotsOnGoalGWS + _separatorChar + gameReport.AwayTeam.shotsOnGoalGWS;

            // Each save entry is found by its period label and is null when absent. The third
            // argument is true when that row's shots are zero for both teams.
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "1").FirstOrDefault(),
                                       0,
                                       dgvGameSummary[2, 0].Value.ToString() == "0" + _separatorChar + "0");
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "2").FirstOrDefault(),
                                       1,
                                       dgvGameSummary[2, 1].Value.ToString() == "0" + _separatorChar + "0");
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "3").FirstOrDefault(),
                                       2,
                                       dgvGameSummary[2, 2].Value.ToString() == "0" + _separatorChar + "0");
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "4").FirstOrDefault(),
                                       3,
                                       dgvGameSummary[2, 3].Value.ToString() == "0" + _separatorChar + "0");
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "OVT").FirstOrDefault(),
                                       4,
                                       dgvGameSummary[2, 4].Value.ToString() == "0" + _separatorChar + "0");
            WriteGkSaveEntryToGridLine(gameReport.gkSaves.Where(x => x.period == "GWS").FirstOrDefault(),
                                       5,
                                       dgvGameSummary[2, 5].Value.ToString() == "0" + _separatorChar + "0");

            // The sum is computed only after all six period rows have been written.
            CalcAndWriteGkSavesSum();

            // The first timeout comes from timeoutTakenAt. A result of "0000" is shown as a blank
            // box.
            txtTOA.Text = GameTime.SecToMMSS(gameReport.HomeTeam.timeoutTakenAt);
            txtTOB.Text = GameTime.SecToMMSS(gameReport.AwayTeam.timeoutTakenAt);
            if (txtTOA.Text == "0000")
                txtTOA.Text = "";
            if (txtTOB.Text == "0000")
                txtTOB.Text = "";

            // The second and third timeouts come from arrayOfTimeouts indexes 1 and 2, with 0 used
            // when the array is shorter; a resulting "0000" is blanked below.
            txtTOA2.Text = GameTime.SecToMMSS(gameReport.HomeTeam.arrayOfTimeouts.Length > 1 ? gameReport.HomeTeam.arrayOfTimeouts[1] : 0);
            txtTOB2.Text = GameTime.SecToMMSS(gameReport.AwayTeam.arrayOfTimeouts.Length > 1 ? gameReport.AwayTeam.arrayOfTimeouts[1] : 0);
            txtTOA3.Text = GameTime.SecToMMSS(gameReport.HomeTeam.arrayOfTimeouts.Length > 2 ? gameReport.HomeTeam.arrayOfTimeouts[2] : 0);
            txtTOB3.Text = GameTime.SecToMMSS(gameReport.AwayTeam.arrayOfTimeouts.Length > 2 ? gameReport.AwayTeam.arrayOfTimeouts[2] : 0);
            if (txtTOA2.Text == "0000")
                txtTOA2.Text = "";
            if (txtTOB2.Text == "0000")
                txtTOB2.Text = "";
            if (txtTOA3.Text == "0000")
                txtTOA3.Text = "";
            if (txtTOB3.Text == "0000")
                txtTOB3.Text = "";

            // Quick Defaults for GK saves 
            flpQuickSogPeriodButtons.Controls.Clear();
            // The quick buttons are rebuilt after clearing on every load, so repeated loads do not
            // pile up buttons. There is one button per configured period plus OT, and all share
            // HandleSogAssignmentButtonClick.
            for (int i = 1; i <= Session.Current.Settings.PERIOD_NUM; i++)
            {
                var btn = CreateSogAssignmentButton(i.ToString());
                btn.Click += HandleSogAssignmentButtonClick;
                flpQuickSogPeriodButtons.Controls.Add(btn);
            }
            var btnOt = CreateSogAssignmentButton("OT");
            btnOt.Click += HandleSogAssignmentButtonClick;
            flpQuickSogPeriodButtons.Controls.Add(btnOt);
        }
    }
}
