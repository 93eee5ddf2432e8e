/*
 * Records goalkeeper changes and timeout times on the game summary panel, and raises highlight
 * events. A goalkeeper change starts at the wizard button, which fetches rosters and calls
 * HandleGoalkeeperChangeRequest. That method can first ask for a time through TimeInputForm, then
 * opens GoalkeeperChangeWizardForm. While that form is open it raises FetchGoalkeeperDataPackage,
 * which this panel answers from the rosters, earlier changes, saves and goals. On confirmation the
 * change is appended to the stored list, the outgoing goalkeepers' saves go into the dgvSaves row
 * for that period, and the records are recalculated. Each timeout box, when entered empty, is
 * filled from TimeWizard.AbsoluteGametime and moves the live game time.
 */
using e_grep.Gamereport;
using e_grep.Timing;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Summary
{
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Runs the whole goalkeeper change: choose a time, run the wizard, store the change, then
        /// update the saves grid and the records. It returns early, storing nothing, only when the
        /// wizard dialog is cancelled.
        /// </summary>
        private void HandleGoalkeeperChangeRequest(List<clsSinglePlayer> playersHome, List<clsSinglePlayer> playersAway, EgrepSettings settings)
        {

            // Default time for the wizard. It is replaced only when the time dialog below returns
            // GAMETIME.
            string selectedRunningTime = Session.Current.LiveSituation.Gametime.MMSS;

            if (_useTimeWizard )
            {
                TimeInputForm frm = new TimeInputForm();
                frm.SetupMultiLanguage();

                // Period length in seconds is minutes * 60 plus the extra seconds, so 20 minutes
                // with 0 extra gives 1200. Overtime has no extra seconds term.
                GametimeRuleset ruleset = new GametimeRuleset(Session.Current.Settings.PERIOD_NUM, (Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC), Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60);
                GametimeConverter conv = new GametimeConverter(ruleset);

                string relative_mmss = GameTime.SecToMMSS(conv.RelativeTimeOf(Session.Current.LiveSituation.Gametime), "");
                string down_mmss = GameTime.SecToMMSS(conv.DownCountingTimeOf(Session.Current.LiveSituation.Gametime), "");

                // Prefills the time dialog in the same direction as the configured clock.
                // SETT_TIME_UPCOUNT picks the converter's relative time, otherwise its
                // down-counting time.
                string ablesene_spielzeit = Session.Current.Settings.SETT_TIME_UPCOUNT ? relative_mmss : down_mmss;

                frm.SetFormValues(ablesene_spielzeit);
                frm.ShowDialog();

                // Any other return value, including a cancelled time dialog, keeps the live time
                // and still goes on to the goalkeeper wizard.
                if (frm.ReturnValue == TimeInputFormReturnValue.GAMETIME)
                {
                    selectedRunningTime = TimeWizard.AbsoluteGametime.MMSS;
                }


            }


            GoalkeeperChangeWizardForm gkcForm = new GoalkeeperChangeWizardForm();

            // Subscribed before the dialog is shown, so the form can request rosters, earlier
            // changes and saves from this panel while it is open.
            gkcForm.FetchGoalkeeperDataPackage += GkcForm_FetchGoalkeeperDataPackage;
            gkcForm.SetValues(langData["80"], selectedRunningTime, _useTimeWizard);
            // Places the wizard 10 pixels to the left of the dgvGKchanges grid and 200 pixels
            // higher.
            gkcForm.Left = dgvGKchanges.PointToScreen(dgvGKchanges.Location).X - gkcForm.Width - 10;
            gkcForm.Top = dgvGKchanges.PointToScreen(dgvGKchanges.Location).Y - 200;

            DialogResult result = gkcForm.ShowDialog();

            // Only Cancel aborts. Any other dialog result stores the change.
            if (result == System.Windows.Forms.DialogResult.Cancel) return;

            // Either jersey number may be left blank. The lookups in this file treat a blank entry
            // as "no change for that team".
            clsGKchange gkc = new clsGKchange
            {
                gametime = GameTime.FromMMSS(gkcForm.GametimeMMSS),
                jerseyNrHome = gkcForm.GoalkeeperHome,
                jerseyNrAway = gkcForm.GoalkeeperAway
            };

            // Moves the live game time to the moment of the change.
            RaiseChangeLivetime(GameTime.FromMMSS(gkcForm.GametimeMMSS));

            // Read, append, write back. The list is not sorted here, because every lookup sorts by
            // time itself.
            List<clsGKchange> gkchanges = GetGKChanges();
            gkchanges.Add(gkc);
            SetGkChanges(gkchanges);


            // Column layout of dgvSaves: home primary, secondary and emergency in columns 0–2,
            // away in columns 3–5.
            int searchGoalkeeperColumn = 0;
            // The period, and from it the grid row, comes from the change time, not from the live
            // time.
            int currentPeriod = settings.GetPeriodFromGametime(GameTime.FromMMSS(gkcForm.GametimeMMSS));
            int currentRow = GetRowForPeriod(currentPeriod);


            // Last Home GK in this period
            if (gkcForm.LastGoalkeeperHome != null && gkcForm.LastGoalkeeperHome.Goalkeeper != null)
            {
                if (gkcForm.LastGoalkeeperHome.Hierarchy == GoalKeeperHierarchy.PRIMARY) { searchGoalkeeperColumn = 0; }
                if (gkcForm.LastGoalkeeperHome.Hierarchy == GoalKeeperHierarchy.SECONDARY) { searchGoalkeeperColumn = 1; }
                if (gkcForm.LastGoalkeeperHome.Hierarchy == GoalKeeperHierarchy.EMERGENCY) { searchGoalkeeperColumn = 2; }
                // Stores the saves the outgoing home goalkeeper had up to the change.
                dgvSaves[searchGoalkeeperColumn, currentRow].Value = gkcForm.LastGoalkeeperHome.SavesValue;
            }

            // Last Away GK in this period
            if (gkcForm.LastGoalkeeperAway != null && gkcForm.LastGoalkeeperAway.Goalkeeper != null)
            {
                if (gkcForm.LastGoalkeeperAway.Hierarchy == GoalKeeperHierarchy.PRIMARY) { searchGoalkeeperColumn = 3; }
                if (gkcForm.LastGoalkeeperAway.Hierarchy == GoalKeeperHierarchy.SECONDARY) { searchGoalkeeperColumn = 4; }
                if (gkcForm.LastGoalkeeperAway.Hierarchy == GoalKeeperHierarchy.EMERGENCY) { searchGoalkeeperColumn = 5; }
                dgvSaves[searchGoalkeeperColumn, currentRow].Value = gkcForm.LastGoalkeeperAway.SavesValue;
            }



            // After both cells are written, the period row is repainted from the goalkeepers in
            // that period, then the records are recalculated from the updated data.
            List<GoalkeeperInfo> gkInThisPeriod = CalculateAllGoalkeepersInThisPeriod(currentPeriod);
            dgvSaves.RepaintGkSavesForPeriodRow(gkInThisPeriod, currentRow);
            CalculateAndSetGkRecords();

        }

        /// <summary>
        /// Answers the wizard's request for data at e.Gametime. The contents match
        /// GetGoalkeeperDataPackageForGametime, but this handler also moves the live time and hands
        /// the result back through e.DataPackage.
        /// </summary>
        private void GkcForm_FetchGoalkeeperDataPackage(object sender, FetchGoalkeeperDataPackageEventArgs e)
        {
            FetchRostersEventArgs roster = RaiseFetchRosters();



            // line 1 goalkeeper home
            string gkHome1 = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 1 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 2 goalkeeper home
            string gkHome2 = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 2 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 3 goalkeeper home
            string gkHomeE = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 3 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();

            // line 1 goalkeeper away
            string gkAway1 = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 1 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 2 goalkeeper away
            string gkAway2 = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 2 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 3 goalkeeper away
            string gkAwayE = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 3 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();

            // Only changes strictly before the requested second count, newest first. Example:
            // changes at 05:00 (home 1, away blank) and 12:00 (home blank, away 30), requested at
            // 12:00: only the 05:00 change qualifies, so home is "1" and away stays "-".
            var gkChangesApplyingUntilGametime = GetGKChanges().Where(c => c.gametime.Seconds < e.Gametime.Seconds).OrderByDescending(l => l.gametime.Seconds);

            // "-" is what the wizard gets when a team has no earlier change.
            string currentGoalkeeperHome = "-"; string currentGoalkeeperAway = "-";
            bool found_currentGoalkeeperHome = false;
            bool found_currentGoalkeeperAway = false;
            // Each team independently takes its jersey from the newest change that names it. A
            // change naming only one team leaves the other team's search running.
            foreach (clsGKchange gk in gkChangesApplyingUntilGametime)
            {
                if (!found_currentGoalkeeperHome)
                {
                    // Trimming makes an entry of only spaces count as blank.
                    if (!string.IsNullOrEmpty(gk.jerseyNrHome.Trim()))
                    {
                        currentGoalkeeperHome = gk.jerseyNrHome.Trim();
                        found_currentGoalkeeperHome = true;
                    }
                }

                if (!found_currentGoalkeeperAway)
                {
                    if (!string.IsNullOrEmpty(gk.jerseyNrAway.Trim()))
                    {
                        currentGoalkeeperAway = gk.jerseyNrAway.Trim();
                        found_currentGoalkeeperAway = true;
                    }
                }
            }



            EgrepSettings settings = Session.Current.Settings;
            // The period comes from the requested time, so goals against are counted for that
            // period, not for the live one.
            int currentPeriod = settings.GetPeriodFromGametime(e.Gametime);

            List<GoalkeeperInfo> gkInThisPeriod = CalculateAllGoalkeepersInThisPeriod(currentPeriod);

            // A data request from the wizard also moves the live game time to the requested
            // moment.
            RaiseChangeLivetime(e.Gametime);

            // Shots on goal are the current spinner values, not values at the requested time. The
            // goals-against list keeps the order returned by CalculateAllGoalkeepersInThisPeriod.
            e.DataPackage = new GoalkeeperChangeDataPackage
            {
                GametimeMMSS = e.Gametime.MMSS,
                GkHome1 = gkHome1,
                GkHome2 = gkHome2,
                GkHomeE = gkHomeE,
                GkAway1 = gkAway1,
                GkAway2 = gkAway2,
                GkAwayE = gkAwayE,
                Title = langData["80"],
                ShotsOnGoalHome = (int)numSogHome.Value,
                ShotsOnGoalAway = (int)numSogAway.Value,
                HomeColor = new TeamColor(ColorHomeFG, ColorHomeBG),
                AwayColor = new TeamColor(ColorAwayFG, ColorAwayBG),
                GoalkeeperOnIceHome = currentGoalkeeperHome,
                GoalkeeperOnIceAway = currentGoalkeeperAway,
                PlayersHome = roster.HomePlayers,
                PlayersAway = roster.AwayPlayers,
                GoalkeeperSaves = GetGkSaves(),
                Goals = RaiseFetchGoalsAndPenalties().Goals,
                GoalsAgainstInThisPeriod = gkInThisPeriod.Select( l => l.GoalsAgainst ).ToList<int>()
            };


        }

        /// <summary>
        /// Public form of the wizard data lookup for any game time. It builds the same package but
        /// neither moves the live time nor raises an event.
        /// </summary>
        public GoalkeeperChangeDataPackage GetGoalkeeperDataPackageForGametime(GameTime requestedGametime)
        {
            FetchRostersEventArgs roster = RaiseFetchRosters();



            // line 1 goalkeeper home
            string gkHome1 = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 1 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 2 goalkeeper home
            string gkHome2 = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 2 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 3 goalkeeper home
            string gkHomeE = roster.HomePlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 3 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();

            // line 1 goalkeeper away
            string gkAway1 = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 1 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 2 goalkeeper away
            string gkAway2 = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 2 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();
            // line 3 goalkeeper away
            string gkAwayE = roster.AwayPlayers.Where(x => x.JerseyNumberInt > 0 && x.LineupLine == 3 && x.positionAsString == "G").Select(x => x.playerJerseyNr).FirstOrDefault();

            // Same strictly-earlier, newest-first rule as in the event handler.
            var gkChangesApplyingUntilGametime = GetGKChanges().Where(c => c.gametime.Seconds < requestedGametime.Seconds).OrderByDescending(l => l.gametime.Seconds);

            string currentGoalkeeperHome = "-"; string currentGoalkeeperAway = "-";
            bool found_currentGoalkeeperHome = false;
            bool found_currentGoalkeeperAway = false;
            foreach (clsGKchange gkc in gkChangesApplyingUntilGametime)
            {
                if (!found_currentGoalkeeperHome)
                {
                    if (!string.IsNullOrEmpty(gkc.jerseyNrHome.Trim()))
                    {
                        currentGoalkeeperHome = gkc.jerseyNrHome.Trim();
                        found_currentGoalkeeperHome = true;
                    }
                }

                if (!found_currentGoalkeeperAway)
                {
                    if (!string.IsNullOrEmpty(gkc.jerseyNrAway.Trim()))
                    {
                        currentGoalkeeperAway = gkc.jerseyNrAway.Trim();
                        found_currentGoalkeeperAway = true;
                    }
                }
            }


            EgrepSettings settings = Session.Current.Settings;
            int currentPeriod = settings.GetPeriodFromGametime(requestedGametime);
            List<GoalkeeperInfo> gkInThisPeriod = CalculateAllGoalkeepersInThisPeriod(currentPeriod);

            return new GoalkeeperChangeDataPackage
            {
                GametimeMMSS = requestedGametime.MMSS,
                GkHome1 = gkHome1,
                GkHome2 = gkHome2,
                GkHomeE = gkHomeE,
                GkAway1 = gkAway1,
                GkAway2 = gkAway2,
                GkAwayE = gkAwayE,
                Title = langData["80"],
                ShotsOnGoalHome = (int)numSogHome.Value,
                ShotsOnGoalAway = (int)numSogAway.Value,
                HomeColor = new TeamColor(ColorHomeFG, ColorHomeBG),
                AwayColor = new TeamColor(ColorAwayFG, ColorAwayBG),
                GoalkeeperOnIceHome = currentGoalkeeperHome,
                GoalkeeperOnIceAway = currentGoalkeeperAway,
                PlayersHome = roster.HomePlayers,
                PlayersAway = roster.AwayPlayers,
                GoalkeeperSaves = GetGkSaves(),
                Goals = RaiseFetchGoalsAndPenalties().Goals,
                GoalsAgainstInThisPeriod = gkInThisPeriod.Select(l => l.GoalsAgainst).ToList<int>()
            };

        }

        /// <summary>
        /// Single-team lookup that follows the same strictly-before rule. Unlike the loops above,
        /// it does not trim, so a jersey of only spaces counts as a change. It returns null, not
        /// "-", when nothing qualifies. For changes in the same second, the stable sort keeps the
        /// one added first.
        /// </summary>
        private string GoalkeeperJerseyNumberOnIceAtGametime(GameTime searchTime, bool isHomeTeam)
        {
            var gkChangesApplyingUntilGametime = GetGKChanges()
            .Where(x => x.gametime.Seconds < searchTime.Seconds &&
                        !string.IsNullOrEmpty(isHomeTeam ? x.jerseyNrHome : x.jerseyNrAway));


            // Blank entries were filtered out above, so the newest remaining change gives the
            // jersey.
            return gkChangesApplyingUntilGametime
                    .OrderByDescending(x => x.gametime.Seconds)
                    .Select(x => isHomeTeam ? x.jerseyNrHome : x.jerseyNrAway)
                    .FirstOrDefault();
        }

        /// <summary>
        /// Returns false only when the user cancelled the time wizard.
        /// </summary>
        private bool HandleTimeoutEnterEvent()
        {
            // Without the wizard this returns true at once, and callers then read
            // TimeWizard.AbsoluteGametime with no dialog shown.
            if (!_useTimeWizard) return true;

            GametimeRuleset ruleset = new GametimeRuleset(Session.Current.Settings.PERIOD_NUM, (Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC), Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60);
            GametimeConverter conv = new GametimeConverter(ruleset);

            TimeInputForm frm = new TimeInputForm();
            frm.SetupMultiLanguage();
            string relative_mmss = GameTime.SecToMMSS(conv.RelativeTimeOf(Session.Current.LiveSituation.Gametime), "");
            string down_mmss = GameTime.SecToMMSS(conv.DownCountingTimeOf(Session.Current.LiveSituation.Gametime), "");

            // Prefill follows the clock direction, as in the goalkeeper change.
            string ablesene_spielzeit = Session.Current.Settings.SETT_TIME_UPCOUNT ? relative_mmss : down_mmss;


            frm.SetFormValues(ablesene_spielzeit);
            frm.ShowDialog();
            // Any return value except CANCEL, GAMETIME among them, counts as accepted.
            return frm.ReturnValue != TimeInputFormReturnValue.CANCEL;


        }

        /// <summary>
        /// Fires only while the box is empty, so entering a box that is already filled never
        /// reopens the time dialog. An accepted time is written to the box and to the session, and
        /// the live time change is raised with the box text converted to GameTime.
        /// </summary>
        private void txtTOA_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOA.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOA.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS,false);
                RaiseChangeLivetime((GameTime)txtTOA.Text);
            }
        }

        /// <summary>
        /// Same steps as txtTOA_Enter, for txtTOB.
        /// </summary>
        private void txtTOB_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOB.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOB.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
                RaiseChangeLivetime((GameTime)txtTOB.Text);
            }
        }

        /// <summary>
        /// Same steps as txtTOA_Enter, for txtTOA2.
        /// </summary>
        private void txtTOA2_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOA2.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOA2.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
                RaiseChangeLivetime((GameTime)txtTOA2.Text);
            }
        }

        /// <summary>
        /// Same steps as txtTOA_Enter, for txtTOB2.
        /// </summary>
        private void txtTOB2_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOB2.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOB2.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
                RaiseChangeLivetime((GameTime)txtTOB2.Text);
            }
        }

        /// <summary>
        /// Same steps as txtTOA_Enter, for txtTOA3.
        /// </summary>
        private void txtTOA3_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOA3.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOA3.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
                RaiseChangeLivetime((GameTime)txtTOA3.Text);
            }
        }

        /// <summary>
        /// Same steps as txtTOA_Enter, for txtTOB3.
        /// </summary>
        private void txtTOB3_Enter(object sender, EventArgs e)
        {
            if (string.IsNullOrEmpty(txtTOB3.Text))
            {
                if (!HandleTimeoutEnterEvent()) return;
                txtTOB3.Text = TimeWizard.AbsoluteGametime.MMSS;
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
                RaiseChangeLivetime((GameTime)txtTOB3.Text);
            }
        }

        private void dgvGKrecords_MouseUp(object sender, MouseEventArgs e)
        {
            // A right click on the records grid recalculates the records. Other buttons do
            // nothing.
            if (e.Button == MouseButtons.Right) { CalculateAndSetGkRecords(); }
        }

        private void dgvSaves_MouseUp(object sender, MouseEventArgs e)
        {
            // A right click on the saves grid rewrites the saves sums.
            if (e.Button == MouseButtons.Right) { CalcAndWriteGkSavesSum(); }
        }

        /// <summary>
        /// Shows one, two or three rows of timeout boxes and sizes the panel to match: 28, 50 or 80
        /// pixels high. The first-row boxes txtTOA and txtTOB are never hidden here.
        /// </summary>
        public void SetTimeoutVisibility(int numberOfTimeouts = 1)
        {

            if (numberOfTimeouts == 3)
            {
                this.pTimeout.Height = 80;
                this.txtTOA3.Visible = true;
                this.txtTOB3.Visible = true;
                this.txtTOA2.Visible = true;
                this.txtTOB2.Visible = true;
            }
            else if (numberOfTimeouts == 2)
            {
                this.pTimeout.Height = 50;
                this.txtTOA3.Visible = false;
                this.txtTOB3.Visible = false;
                this.txtTOA2.Visible = true;
                this.txtTOB2.Visible = true;
            }
            else if (numberOfTimeouts == 1)
            {
                this.pTimeout.Height = 28;
                this.txtTOA3.Visible = false;
                this.txtTOB3.Visible = false;
                this.txtTOA2.Visible = false;
                this.txtTOB2.Visible = false;
            }
            else
            {
                // Any count other than 1, 2 or 3, such as 0 or 4, falls back to the single-row
                // layout.
                this.pTimeout.Height = 28;
                this.txtTOA3.Visible = false;
                this.txtTOB3.Visible = false;
                this.txtTOA2.Visible = false;
                this.txtTOB2.Visible = false;
            }
        }

        private void btnGoalkeeperChangeWizard_Click(object sender, EventArgs e)
        {
            // Rosters are fetched fresh on every click and passed on with the session's current
            // settings.
            FetchRostersEventArgs roster = RaiseFetchRosters();
            HandleGoalkeeperChangeRequest(roster.HomePlayers, roster.AwayPlayers, Session.Current.Settings);
        }

        #region Highlights
        private void butGenericHighlight_Click(object sender, EventArgs e)
        {
            // The highlight type is the Tag of whichever button raised the click.
            var control = (Button)sender;
            RaiseHighlightWasTriggered(control.Tag.ToString());
        }

        /// <summary>
        /// Starts the cooldown, then raises HighlightWasTriggered. Returns the event args so the
        /// caller can read what handlers set, or null when nobody is subscribed.
        /// </summary>
        private HighlightEventArgs RaiseHighlightWasTriggered(string type)
        {
            // The button, progress bar and timer are set even when there is no subscriber. The
            // button stays disabled until other code enables it again.
            butGenericHighlight.Enabled = false;
            proProgress.Visible = true;
            proProgress.Value = TIMER_TICK_MAXIMUM;
            timer.Start();


            // Event auslösen
            EventHandler<HighlightEventArgs> handler = HighlightWasTriggered;
            // Copying the handler to a local first means an unsubscribe between the null check and
            // the call cannot cause a null call.
            if (handler != null)
            {
                var args = new HighlightEventArgs();
                args.HighlightType = type;
                handler(this, args);
                return args;
            }
            else return null;
        }
        #endregion

        /// <summary>
        /// Disposes the designer components only on an explicit Dispose. The base class is always
        /// disposed.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

    }
}
