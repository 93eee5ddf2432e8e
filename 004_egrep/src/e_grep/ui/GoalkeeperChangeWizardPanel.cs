/*
 * A WinForms control that runs a goalkeeper change in two steps. First a game time in MMSS is
 * committed, by typing it and leaving the box, pressing Enter, clicking OK, or choosing it in a
 * time dialog. The panel then asks its parent form for a data package for that time and fills the
 * goalkeeper buttons, shots-on-goal fields and team colours. After that, each edit to a goalkeeper
 * box, a SoG number or the checkbox fetches the package again. When a side's entry differs from
 * the keeper on ice, the panel recalculates the saves of the leaving keepers, writes a summary and
 * enables or disables the parent's OK button. SetValues must run before any time is committed,
 * because every handler goes through _parentForm.
 */
using e_grep.Gamereport;
using e_grep.Timing;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using System.Text;

namespace e_grep.ui
{
    public partial class GoalkeeperChangeWizardPanel : UserControl
    {
        /// <summary>
        /// Package last fetched from the parent form; RecalculateSaves reads it, so it is only
        /// valid after DoHandleGametimeWasEntered or HandleGoalkeeperChangeDetected has set it.
        /// </summary>
        GoalkeeperChangeDataPackage gdp;
        /// <summary>
        /// Result of the last RecalculateSaves for each side: an info with a null Goalkeeper when
        /// that side has no change, otherwise the leaving keeper with hierarchy and saves.
        /// </summary>
        GoalkeeperInfo _lastGoalkeeperHome;
        GoalkeeperInfo _lastGoalkeeperAway;
        GoalkeeperChangeWizardForm _parentForm;
        /// <summary>
        /// Set by SetValues; while false, clicks and F1 never open the time dialog.
        /// </summary>
        private bool _useTimeWizard;
        public GoalkeeperChangeWizardPanel()
        {
            InitializeComponent();
            txtGametimeMMSSForGkChange.Select();
            txtGametimeMMSSForGkChange.Focus();
            btnConfirmTime.Visible = true;

            // Leaving the time box commits the typed time, so tabbing away has the same effect as
            // Enter or the OK button.
            txtGametimeMMSSForGkChange.LostFocus += HandleGametimeWasEntered;
            txtGametimeMMSSForGkChange.KeyUp += txtGametimeMMSSForGkChange_KeyUp;
            txtGametimeMMSSForGkChange.Click += HandleGametimeWizard;
            btnHome1.Click += SetHomeGk;
            btnHome2.Click += SetHomeGk;
            btnHomeE.Click += SetHomeGk;
            btnHomePull.Click += SetHomeGk;
            btnAway1.Click += SetAwayGk;
            btnAway2.Click += SetAwayGk;
            btnAwayE.Click += SetAwayGk;
            btnAwayPull.Click += SetAwayGk;
            // Setting these values in code, such as the SoG numbers in DoHandleGametimeWasEntered
            // or the text from SetHomeGk and SetAwayGk, also fires this handler.
            cbxUseShotsOnGoal.CheckedChanged += HandleGoalkeeperChangeDetected;
            txtGoalkeeperHome.TextChanged += HandleGoalkeeperChangeDetected;
            txtGoalkeeperAway.TextChanged += HandleGoalkeeperChangeDetected;
            numSogHome.ValueChanged += HandleGoalkeeperChangeDetected;
            numSogAway.ValueChanged += HandleGoalkeeperChangeDetected;
        }

        /// <summary>
        /// Opens the modal time dialog and copies its chosen time into the time box.
        /// </summary>
        private void HandleGametimeWizard(object sender, EventArgs e)
        {
            if (!_useTimeWizard) return;
            TimeInputForm timeForm = new TimeInputForm();

            // Calls from the KeyUp handler pass this panel, and clicks come from the time box,
            // whose Tag the designer sets to "MANUAL"; both place the dialog at the parent form's
            // top-left corner, and any other sender centres it.
            if (sender.GetType() == typeof(GoalkeeperChangeWizardPanel) ||
                (sender.GetType() == typeof(TextBox) && ((TextBox)sender).Tag.ToString() == "MANUAL"))
            {
                timeForm.StartPosition = FormStartPosition.Manual;
                timeForm.Left = _parentForm.Left;
                timeForm.Top = _parentForm.Top;
            }
            else
            {
                timeForm.StartPosition = FormStartPosition.CenterParent;
            }

            timeForm.SetupMultiLanguage();
            var calc = new GametimeRuleset(Session.Current.Settings.PERIOD_NUM, Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60);
            GametimeConverter gtc = new GametimeConverter(calc);
            var timeToUse = timeForm.CalculateRelativeTimeToUse();
            timeForm.SetFormValues(timeToUse);
            // Detached while the dialog is modal, because focus moving into the dialog would
            // otherwise commit the old time before a new one is picked; the finally block
            // reattaches it even if ShowDialog throws.
            txtGametimeMMSSForGkChange.LostFocus -= HandleGametimeWasEntered;
            try
            {
                timeForm.ShowDialog();
            }
            finally
            {
                txtGametimeMMSSForGkChange.LostFocus += HandleGametimeWasEntered;
            }
            // Only a GAMETIME result overwrites the box; any other result leaves the typed text
            // unchanged.
            if (timeForm.ReturnValue == TimeInputFormReturnValue.GAMETIME)
            {
                txtGametimeMMSSForGkChange.Text = TimeWizard.AbsoluteGametime.MMSS;
            }
        }

        private void txtGametimeMMSSForGkChange_KeyUp(object sender, KeyEventArgs e)
        {
            // F1 first opens the dialog if it is enabled, then commits; Enter commits directly;
            // every other key is ignored.
            if (e.KeyCode != Keys.F1 && e.KeyCode != Keys.Return && e.KeyCode != Keys.Return) return;
            if (e.KeyCode == Keys.F1)
            {
                HandleGametimeWizard(this, null);
            }
            HandleGametimeWasEntered(null, null);
        }

        private void HandleGametimeWasEntered(object sender, EventArgs e)
        {
            DoHandleGametimeWasEntered();
        }

        /// <summary>
        /// One-shot commit of the game time, shared by LostFocus, Enter, F1 and the OK button.
        /// </summary>
        public void DoHandleGametimeWasEntered()
        {
            // The box is disabled on the first pass, so later focus loss or key presses cannot
            // fetch the package again or reset the fields.
            if (!txtGametimeMMSSForGkChange.Enabled) return;
            txtGametimeMMSSForGkChange.Enabled = false;
            // The MMSS text is parsed by GameTime.FromMMSS and passed to the parent form, which
            // returns the package for that moment.
            gdp = _parentForm.RaiseFetchGoalkeeperDataPackage(GameTime.FromMMSS(txtGametimeMMSSForGkChange.Text)).DataPackage;
            btnHome1.Text = gdp.GkHome1;
            btnHome2.Text = gdp.GkHome2;
            btnHomeE.Text = gdp.GkHomeE;
            btnAway1.Text = gdp.GkAway1;
            btnAway2.Text = gdp.GkAway2;
            btnAwayE.Text = gdp.GkAwayE;
            // The emergency buttons appear only when the package names an emergency keeper, so an
            // empty name hides them.
            btnHomeE.Visible = !String.IsNullOrEmpty(btnHomeE.Text);
            btnAwayE.Visible = !String.IsNullOrEmpty(btnAwayE.Text);
            numSogHome.Value = gdp.ShotsOnGoalHome;
            numSogAway.Value = gdp.ShotsOnGoalAway;
            numSogHome.BackColor = gdp.HomeColor.BackColor;
            numSogHome.ForeColor = gdp.HomeColor.ForeColor;
            numSogAway.BackColor = gdp.AwayColor.BackColor;
            numSogAway.ForeColor = gdp.AwayColor.ForeColor;
            txtGoalkeeperHome.BackColor = gdp.HomeColor.BackColor;
            txtGoalkeeperHome.ForeColor = gdp.HomeColor.ForeColor;
            txtGoalkeeperAway.BackColor = gdp.AwayColor.BackColor;
            txtGoalkeeperAway.ForeColor = gdp.AwayColor.ForeColor;
            // Reveals the change details, hides the time confirm button and enables the parent's
            // OK button.
            pGkChangeDetails.Visible = true;
            btnConfirmTime.Visible = false;
            _parentForm.SetOkButtonEnabledState(true);
        }

        /// <summary>
        /// Fetches the package again on each edit so that the on-ice keepers match the committed
        /// time.
        /// </summary>
        private void HandleGoalkeeperChangeDetected(object sender, EventArgs e)
        {
            gdp = _parentForm.RaiseFetchGoalkeeperDataPackage(GameTime.FromMMSS(txtGametimeMMSSForGkChange.Text)).DataPackage;
            // Because && binds tighter than ||, either side can trigger a recalculation: its box
            // must be non-empty, differ from the jersey on ice, and the on-ice value must not be
            // "-". For example, on-ice home "30" with box "1" recalculates, but box "30" does not.
            if (!String.IsNullOrEmpty(txtGoalkeeperHome.Text)
                && txtGoalkeeperHome.Text != gdp.GoalkeeperOnIceHome
                && gdp.GoalkeeperOnIceHome != "-" ||
            !String.IsNullOrEmpty(txtGoalkeeperAway.Text)
                && txtGoalkeeperAway.Text != gdp.GoalkeeperOnIceAway
                && gdp.GoalkeeperOnIceAway != "-")
            {
                RecalculateSaves();
            }
        }

        /// <summary>
        /// Each team button copies its caption (a jersey, or "-" on the pull button) into the box,
        /// which fires TextChanged and the change check.
        /// </summary>
        private void SetAwayGk(object sender, EventArgs e)
        {
            Button button = (Button)sender;
            txtGoalkeeperAway.Text = button.Text;
        }

        private void SetHomeGk(object sender, EventArgs e)
        {
            Button button = (Button)sender;
            txtGoalkeeperHome.Text = button.Text;
        }

        public string GametimeMMSS
        {
            get { return txtGametimeMMSSForGkChange.Text; }
            set { txtGametimeMMSSForGkChange.Text = value; }
        }

        public string GoalkeeperHome
        {
            get { return txtGoalkeeperHome.Text; }
        }

        public string GoalkeeperAway
        {
            get { return txtGoalkeeperAway.Text; }
        }

        /// <summary>
        /// Prefills the time and selects all of it so that typing replaces it, then stores the
        /// parent form and the wizard flag used by the handlers.
        /// </summary>
        public void SetValues(string gametimeMMSS, GoalkeeperChangeWizardForm parentForm, bool useTimeWizard)
        {
            txtGametimeMMSSForGkChange.Text = gametimeMMSS;
            txtGametimeMMSSForGkChange.Select();
            txtGametimeMMSSForGkChange.Focus();
            txtGametimeMMSSForGkChange.SelectionLength = txtGametimeMMSSForGkChange.Text.Length;
            _parentForm = parentForm;
            _useTimeWizard = useTimeWizard;
        }

        /// <summary>
        /// Works out, per side, how many saves the keeper now on ice made in the current period,
        /// for the summary and the OK-button check.
        /// </summary>
        public void RecalculateSaves()
        {
            EgrepSettings settings = Session.Current.Settings;
            int period = settings.GetPeriodFromGametime(txtGametimeMMSSForGkChange.Text);
            // Takes the save record for the period of the entered time; when there is none, a
            // record with zero saves for every role is used.
            clsGkSave gkSaves = gdp.GoalkeeperSaves.Where(g => g.period == period.ToString()).FirstOrDefault();
            if (gkSaves == null)
                gkSaves = new clsGkSave
                {
                    primaryGkHomeSaves = 0,
                    secondaryGkHomeSaves = 0,
                    emergencyGkHomeSaves = 0,
                    primaryGkAwaySaves = 0,
                    secondaryGkAwaySaves = 0,
                    emergencyGkAwaySaves = 0,
                    period = period.ToString()
                };
            // Empty-net goals in this period: those not scored by the home team were conceded by
            // home, and the rest by away.
            IEnumerable<clsGoal> emptyNetGoalsInThisPeriod = gdp.Goals.Where(g => g.isEmptyNet && settings.GetPeriodFromGametime(g.GameTimeMMSS) == period);
            IEnumerable<clsGoal> emptyNetGoalsAgainstHome = emptyNetGoalsInThisPeriod.Where(g => !g.scoredByHomeTeam);
            IEnumerable<clsGoal> emptyNetGoalsAgainstAway = emptyNetGoalsInThisPeriod.Where(g => g.scoredByHomeTeam);
            List<GoalkeeperInfo> gkInfo = new List<GoalkeeperInfo>();
            clsSinglePlayer pHome = gdp.PlayersHome.Where(p => p.playerJerseyNr == gdp.GoalkeeperOnIceHome).FirstOrDefault();
            GoalKeeperHierarchy hierarchyHome;
            hierarchyHome = pHome != null && pHome.positionAsString == "G" && pHome.LineupLine == 1 ? GoalKeeperHierarchy.PRIMARY :
                            pHome != null && pHome.positionAsString == "G" && pHome.LineupLine == 2 ? GoalKeeperHierarchy.SECONDARY :
                            GoalKeeperHierarchy.EMERGENCY;

            int savesOfOtherGkHome = 0;
            int goalsAgainstOtherGkHome = 0;
            // The hierarchy picks the saves of the two other home roles and one
            // GoalsAgainstInThisPeriod entry: index 0 for primary, 1 for secondary and 2 for
            // emergency. The away side uses indices 3 to 5.
            if (hierarchyHome == GoalKeeperHierarchy.PRIMARY)
            {
                //primary
                savesOfOtherGkHome = gkSaves.secondaryGkHomeSaves + gkSaves.emergencyGkHomeSaves;
                goalsAgainstOtherGkHome = gdp.GoalsAgainstInThisPeriod[0];
            }
            if (hierarchyHome == GoalKeeperHierarchy.SECONDARY)
            {
                //secondary
                savesOfOtherGkHome = gkSaves.primaryGkHomeSaves + gkSaves.emergencyGkHomeSaves;
                goalsAgainstOtherGkHome = gdp.GoalsAgainstInThisPeriod[1];
            }
            if (hierarchyHome == GoalKeeperHierarchy.EMERGENCY)
            {
                //emergency
                savesOfOtherGkHome = gkSaves.primaryGkHomeSaves + gkSaves.secondaryGkHomeSaves;
                goalsAgainstOtherGkHome = gdp.GoalsAgainstInThisPeriod[2];
            }

            // Home saves are away SoG minus empty-net goals against home, the other roles' saves
            // and the selected goals entry. For example, 20 − 1 − 5 − 2 gives 12. The result can
            // be negative.
            int savesCalculatedHome = (int)(numSogAway.Value - emptyNetGoalsAgainstHome.Count() - savesOfOtherGkHome - goalsAgainstOtherGkHome);
            lblSavesHome.Text = savesCalculatedHome.ToString();
            // No change is recorded (Goalkeeper null) when no on-ice player was found, the box is
            // empty, or the box still holds the on-ice jersey; otherwise the on-ice keeper is the
            // one leaving.
            _lastGoalkeeperHome = (pHome == null || String.IsNullOrEmpty(txtGoalkeeperHome.Text) || pHome.playerJerseyNr == txtGoalkeeperHome.Text) ?
                                      new GoalkeeperInfo
                                      {
                                          Goalkeeper = null
                                      } :
                                      new GoalkeeperInfo
                                      {
                                          Goalkeeper = pHome,
                                          Hierarchy = hierarchyHome,
                                          SavesValue = savesCalculatedHome.ToString()
                                      };

            // Mirror of the home calculation for the away keeper, using away saves, home SoG and
            // indices 3 to 5.
            clsSinglePlayer pAway = gdp.PlayersAway.Where(p => p.playerJerseyNr == gdp.GoalkeeperOnIceAway).FirstOrDefault();
            GoalKeeperHierarchy hierarchyAway;
            hierarchyAway = pAway != null && pAway.positionAsString == "G" && pAway.LineupLine == 1 ? GoalKeeperHierarchy.PRIMARY :
                            pAway != null && pAway.positionAsString == "G" && pAway.LineupLine == 2 ? GoalKeeperHierarchy.SECONDARY :
                            GoalKeeperHierarchy.EMERGENCY;


            int savesOfOtherGkAway = 0;
            int goalsAgainstOtherGkAway = 0;
            if (hierarchyAway == GoalKeeperHierarchy.PRIMARY)
            {
                //primary
                savesOfOtherGkAway = gkSaves.secondaryGkAwaySaves + gkSaves.emergencyGkAwaySaves;
                goalsAgainstOtherGkAway = gdp.GoalsAgainstInThisPeriod[3];
            }
            if (hierarchyAway == GoalKeeperHierarchy.SECONDARY)
            {
                //secondary
                savesOfOtherGkAway = gkSaves.primaryGkAwaySaves + gkSaves.emergencyGkAwaySaves;
                goalsAgainstOtherGkAway = gdp.GoalsAgainstInThisPeriod[4];
            }
            if (hierarchyAway == GoalKeeperHierarchy.EMERGENCY)
            {
                //emergency
                savesOfOtherGkAway = gkSaves.primaryGkAwaySaves + gkSaves.secondaryGkAwaySaves;
                goalsAgainstOtherGkAway = gdp.GoalsAgainstInThisPeriod[5];
            }

            int savesCalculatedAway = (int)(numSogHome.Value - emptyNetGoalsAgainstAway.Count() - savesOfOtherGkAway - goalsAgainstOtherGkAway);
            lblSavesAway.Text = savesCalculatedAway.ToString();
            _lastGoalkeeperAway = (pAway == null || String.IsNullOrEmpty(txtGoalkeeperAway.Text) || pAway.playerJerseyNr == txtGoalkeeperAway.Text) ?
                                      new GoalkeeperInfo
                                      {
                                          Goalkeeper = null
                                      } :
                                      new GoalkeeperInfo
                                      {
                                          Goalkeeper = pAway,
                                          Hierarchy = hierarchyAway,
                                          SavesValue = savesCalculatedAway.ToString()
                                      };

            StringBuilder sb = new StringBuilder();
            // A summary line is written and the saves labels are shown only for a side with a
            // recorded change whose on-ice value is not "-"; otherwise that side's saves labels
            // are hidden.
            if (!String.IsNullOrEmpty(txtGoalkeeperHome.Text)
                && _lastGoalkeeperHome != null
                && _lastGoalkeeperHome.Goalkeeper != null && gdp.GoalkeeperOnIceHome != "-")
            {
                sb.AppendLine("#" + _lastGoalkeeperHome.Goalkeeper.playerJerseyNr + " " + _lastGoalkeeperHome.Goalkeeper.lastName.ToUpper() + " leaves with " + _lastGoalkeeperHome.SavesValue + " save(s).");
                lblSavesHome.Visible = true;
                lblSavesHeaderHome.Visible = true;
            }
            else
            {
                lblSavesHome.Visible = false;
                lblSavesHeaderHome.Visible = false;
            }

            if (!String.IsNullOrEmpty(txtGoalkeeperAway.Text)
                && _lastGoalkeeperAway != null
                && _lastGoalkeeperAway.Goalkeeper != null && gdp.GoalkeeperOnIceAway != "-")
            {
                sb.AppendLine("#" + _lastGoalkeeperAway.Goalkeeper.playerJerseyNr + " " + _lastGoalkeeperAway.Goalkeeper.lastName.ToUpper() + " leaves with " + _lastGoalkeeperAway.SavesValue + " save(s).");
                lblSavesAway.Visible = true;
                lblSavesHeaderAway.Visible = true;
            }
            else
            {
                lblSavesAway.Visible = false;
                lblSavesHeaderAway.Visible = false;
            }

            lblChanges.Text = sb.ToString();

            // Negative saves block OK only while shots on goal are in use; otherwise OK stays
            // enabled.
            if (cbxUseShotsOnGoal.Checked && (savesCalculatedHome < 0 || savesCalculatedAway < 0))
            {
                _parentForm.SetOkButtonEnabledState(false);
            }
            else
            {
                _parentForm.SetOkButtonEnabledState(true);
            }

           }

        private int GetRowForPeriod(int period)
        {
            if (period < 9) return period - 1;
            else if (period < 99) return 4;
            else return 5;
        }

        /// <summary>
        /// Wired by the designer, in addition to the change-detection handler added in the
        /// constructor. It enables the SoG inputs only while checked, and unchecking re-enables OK
        /// because the negative-saves check no longer applies.
        /// </summary>
        private void cbxUseShotsOnGoal_CheckedChanged(object sender, EventArgs e)
        {
            pSogDetails.Enabled = cbxUseShotsOnGoal.Checked;
            if (!cbxUseShotsOnGoal.Checked) _parentForm.SetOkButtonEnabledState(true);
        }

        public bool UseShotsOnGoal
        {
            get { return cbxUseShotsOnGoal.Checked; }
        }

        /// <summary>
        /// Null until RecalculateSaves has run at least once.
        /// </summary>
        public GoalkeeperInfo LastGoalkeeperHome
        {
            get { return _lastGoalkeeperHome; }
        }
        public GoalkeeperInfo LastGoalkeeperAway
        {
            get { return _lastGoalkeeperAway; }
        }

        /// <summary>
        /// Commits the time through the same one-shot path as Enter and focus loss.
        /// </summary>
        private void btnConfirmTime_Click(object sender, EventArgs e)
        {
            HandleGametimeWasEntered(null, null);
        }
    }
}
