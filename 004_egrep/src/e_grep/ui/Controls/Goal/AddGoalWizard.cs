/*
 * A user control for recording one goal. The host fills it through SetValues with an earlier data
 * package, a team roster, colours and language texts, and reads the result back through GetValues,
 * typically after OkAfterGoalClicked fires. Scorer and assists are entered either by typing jersey
 * numbers or by clicking roster buttons. A roster click fills the active slot and moves on to the
 * next one, and RedrawActiveParticipant then turns each number into a player name and highlights
 * the active slot. Game strength and goal type are chosen by focusing one of the tagged buttons,
 * and the choice is kept in selectedGameStrength and selectedSpecialGoal. The game time can be
 * entered through a modal TimeInputForm, which opens when the control becomes visible or when the
 * relative time box is entered, depending on the flags SetValues stores.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Goal
{
    public partial class AddGoalWizard : UserControl
    {
        public AddGoalWizard()
        {
            // Must run first, because the handlers below are attached to controls it creates.
            InitializeComponent();

            // The selection handlers hang on GotFocus rather than Click, so tabbing onto a
            // strength or goal-type button selects it just as a click does.
            btnMinus2.GotFocus += new EventHandler(HandleGameStrengthButtonGotFocus);
            btnMinus1.GotFocus += new EventHandler(HandleGameStrengthButtonGotFocus);
            btnEvenStrength.GotFocus += new EventHandler(HandleGameStrengthButtonGotFocus);
            btnPlus1.GotFocus += new EventHandler(HandleGameStrengthButtonGotFocus);
            btnPlus2.GotFocus += new EventHandler(HandleGameStrengthButtonGotFocus);

            btnEmptyNet.GotFocus += new EventHandler(HandleSpecialGoalTypeButtonGotFocus);
            btnAwardedGoal.GotFocus += new EventHandler(HandleSpecialGoalTypeButtonGotFocus);
            btnPenaltyShot.GotFocus += new EventHandler(HandleSpecialGoalTypeButtonGotFocus);
            btnRegularGoal.GotFocus += new EventHandler(HandleSpecialGoalTypeButtonGotFocus);

            // Enter makes the active slot follow keyboard focus, so the next roster click fills
            // whichever box the user is in.
            txtScorerJerseyNr.Enter += new EventHandler(HandleParticipantsGotFocus);
            txtFirstAssistsJerseyNr.Enter += new EventHandler(HandleParticipantsGotFocus);
            txtSecondAssistsJerseyNr.Enter += new EventHandler(HandleParticipantsGotFocus);

            btnCancel.Click += new EventHandler(HandleCancel);
            btnOk.Click += new EventHandler(HandleOk);
        }

        public string gametime;
        public string scorer;
        public string firstAssist;
        public string secondAssist;

        /// <summary>
        /// ExecuteSpecialGoalSelection sets these so that at most one is true for the highlighted
        /// goal type. GetValues derives its own flags from selectedSpecialGoal, not from these
        /// fields.
        /// </summary>
        public bool isEmptynet = false;
        public bool isPenaltyShot = false;
        public bool isAwardedGoal = false;
        public int gamestrength = 0;
        /// <summary>
        /// SetValues stores these three flags. Until it runs they stay false, so showing the
        /// control opens no time dialog.
        /// </summary>
        private bool _showTimeWizardOnOpen;
        private bool _managesHomeTeam;
        private bool _useTimeWizard;

        /// <summary>
        /// HandleOk and HandleCancel raise these events with the control as sender.
        /// </summary>
        public event EventHandler OkAfterGoalClicked;
        public event EventHandler CancelAfterGoalClicked;
        
        public bool IsHomeTeam()
        {
            return this._managesHomeTeam;
        }

        /// <summary>
        /// Returns the absolute time text exactly as shown, without parsing; the relative time box
        /// plays no part.
        /// </summary>
        public string GetGametimeMMSS()
        {
            return this.txtGametimeAbsolute.Text;
        }

        /// <summary>
        /// Parses the same absolute time text that GetGametimeMMSS returns.
        /// </summary>
        public e_grep.Gamereport.GameTime GetGameTime()
        {
            return e_grep.Gamereport.GameTime.FromMMSS(this.txtGametimeAbsolute.Text);
        }
        
        protected override void OnVisibleChanged(EventArgs e)
        {
            base.OnVisibleChanged(e);
            // This runs on every change to visible, not only the first, so the time dialog reopens
            // each time the control is shown while the flag is set. SetValues therefore has to be
            // called before the control is shown.
            if(this.Visible && !this.Disposing)
            {
                if(this._showTimeWizardOnOpen)
                {
                    HandleGametimeWizardNeeded();
                }
            }
        }

        private void HandleParticipantsGotFocus(object sender, EventArgs e)
        {
            // The designer gives the three jersey boxes the Tags G, A and A2, and that Tag becomes
            // the active slot.
            TextBox a = (TextBox)sender;
            activeParticipant = a.Tag.ToString();
            this.RedrawActiveParticipant();
        }

        /// <summary>
        /// For each jersey box, selects its text if it is the active one, colours the matching bar
        /// label, and resolves the typed number to a name against the roster buttons.
        /// </summary>
        private void RedrawActiveParticipant()
        {
            foreach (TextBox box in pParticipants.Controls.OfType<TextBox>())
            {
                if (box.Tag.ToString() == activeParticipant)
                {
                    box.SelectAll();
                }

                // Where/FirstOrDefault stops at the first match, and the three bar labels are
                // added to pParticipants before any other label. The lookup therefore returns the
                // bar and never reaches the name labels, whose Tag is unset and would make
                // Tag.ToString() throw.
                Label label = pParticipants.Controls.OfType<Label>().Where(w => w.Tag.ToString() == box.Tag.ToString()).FirstOrDefault();
                if (label != null)
                {
                    // Inactive bars turn silver, and the active bar takes _backColor, which is the
                    // team colour passed to SetValues.
                    if (box.Tag.ToString() != activeParticipant)
                    {
                        label.BackColor = Color.Silver;
                    }
                    else
                    {
                        label.BackColor = _backColor;
                    }
                }

                // With no roster buttons or an empty box the lookup is skipped, and the name label
                // keeps whatever text it had.
                if (this.rosterTeam.PlayerButtons.Count > 0 && !string.IsNullOrEmpty(box.Text))
                {
                    // Matches the box text against jersey numbers as plain strings, so "07" does
                    // not match a player stored as "7".
                    e_grep.Gamereport.clsSinglePlayer player = this.rosterTeam.PlayerButtons.Where(w => w.GetPlayer().playerJerseyNr == box.Text).Select(s => s.GetPlayer()).FirstOrDefault();
                    if (player != null)
                    {
                        box.BackColor = Color.White;
                        if (box.Tag.ToString() == "G")
                        {
                            lblScorerName.Text = player.lastName.ToUpper() + " " + player.firstName;
                        }
                        else if (box.Tag.ToString() == "A")
                        {
                            lblFirstAssistsName.Text = player.lastName.ToUpper() + " " + player.firstName;
                        }
                        else if (box.Tag.ToString() == "A2")
                        {
                            lblSecondAssistsName.Text = player.lastName.ToUpper() + " " + player.firstName;
                        }
                    }
                    else
                    {
                        // Yellow marks a number that matches no roster player, and the
                        // corresponding name label is cleared.
                        box.BackColor = Color.Yellow;
                        if (box.Tag.ToString() == "G")
                        {
                            lblScorerName.Text = "";
                        }
                        else if (box.Tag.ToString() == "A")
                        {
                            lblFirstAssistsName.Text = "";
                        }
                        else if (box.Tag.ToString() == "A2")
                        {
                            lblSecondAssistsName.Text = "";
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Gold applies only until SetValues replaces it with the team colour.
        /// </summary>
        private Color _backColor = Color.Gold;
        private Color _foreColor = Color.Black;
        
        private void HandleSpecialGoalTypeButtonGotFocus(object sender, EventArgs e)
        {
            FontAwesome.Sharp.IconButton btn = (FontAwesome.Sharp.IconButton)sender;
            // The Tag is one of GOAL, EN, PS or AG, set in the designer.
            this.selectedSpecialGoal = btn.Tag.ToString();
            this.ExecuteSpecialGoalSelection();
        }

        /// <summary>
        /// Restyles all four goal-type buttons. The selected one turns gold and bold at size 16,
        /// and the rest return to the system colour at regular size 14, each keeping its own font
        /// family.
        /// </summary>
        private void ExecuteSpecialGoalSelection()
        {
            foreach (FontAwesome.Sharp.IconButton ctrl in pSpecialGoal.Controls.OfType<FontAwesome.Sharp.IconButton>())
            {
                if (ctrl.Tag.ToString() != this.selectedSpecialGoal)
                {
                    ctrl.BackColor = SystemColors.Control;
                    ctrl.Font = new Font(ctrl.Font.FontFamily, 14, FontStyle.Regular);
                }
                else
                {
                    ctrl.BackColor = Color.Gold;
                    ctrl.Font = new Font(ctrl.Font.FontFamily, 16, FontStyle.Bold);
                    
                    // Only the selected button's case runs, so the three flags are always
                    // rewritten together and never end up with two set.
                    switch (ctrl.Tag.ToString())
                    {
                        case "AG":
                            this.isEmptynet = false;
                            this.isPenaltyShot = false;
                            this.isAwardedGoal = true;
                            break;
                        case "PS":
                            this.isEmptynet = false;
                            this.isPenaltyShot = true;
                            this.isAwardedGoal = false;
                            break;
                        case "EN":
                            this.isEmptynet = true;
                            this.isPenaltyShot = false;
                            this.isAwardedGoal = false;
                            break;
                        case "GOAL":
                            this.isEmptynet = false;
                            this.isPenaltyShot = false;
                            this.isAwardedGoal = false;
                            break;
                    }
                }
            }
        }

        private int selectedGameStrength = 0;
        /// <summary>
        /// Stays empty until SetValues assigns it, and while it is empty no goal-type button is
        /// highlighted.
        /// </summary>
        private string selectedSpecialGoal = "";
        /// <summary>
        /// Starts at the scorer slot, so the first roster click fills the scorer when no box has
        /// been entered yet.
        /// </summary>
        private string activeParticipant = "G";

        private void HandleGameStrengthButtonGotFocus(object sender, EventArgs e)
        {
            FontAwesome.Sharp.IconButton btn = (FontAwesome.Sharp.IconButton)sender;
            // Converts the string Tag, from "-2" to "2", into the numeric strength.
            this.selectedGameStrength = Convert.ToInt32(btn.Tag);
            this.ExecuteGameStrengthSelection();
        }

        private void ExecuteGameStrengthSelection()
        {
            foreach (FontAwesome.Sharp.IconButton ctrl in pGameStrength.Controls.OfType<FontAwesome.Sharp.IconButton>())
            {
                // For example, with selectedGameStrength 1 only btnPlus1, tagged "1", turns gold,
                // and the other four are reset.
                if (Convert.ToInt32(ctrl.Tag) != this.selectedGameStrength)
                {
                    ctrl.BackColor = SystemColors.Control;
                    ctrl.Font = new Font(ctrl.Font.FontFamily, 14, FontStyle.Regular);
                }
                else
                {
                    ctrl.BackColor = Color.Gold;
                    ctrl.Font = new Font(ctrl.Font.FontFamily, 16, FontStyle.Bold);
                }
            }
        }
        
        private void HandleOk(object sender, EventArgs e)
        {
            // When nothing is subscribed, clicking the button has no effect.
            if (this.OkAfterGoalClicked != null)
            {
                this.OkAfterGoalClicked(this, new EventArgs());
            }
        }

        private void HandleCancel(object sender, EventArgs e)
        {
            if (this.CancelAfterGoalClicked != null)
            {
                this.CancelAfterGoalClicked(this, new EventArgs());
            }
        }

        private void lblScorerTitle_Click(object sender, EventArgs e)
        {

        }

        private e_grep.Gamereport.clsSinglePlayer FindPlayer(e_grep.Gamereport.TeamRoster roster, string jNR)
        {
            // Returns the first player whose jersey string equals jNR exactly, or null when none
            // does.
            return roster.Where(w => w.playerJerseyNr == jNR).FirstOrDefault();
        }

        /// <summary>
        /// Fills the control from an earlier data package. SetValues stores the time flags, draws
        /// the roster, decides which jersey box gets focus, and marks and selects the goal type and
        /// game strength. Call it before showing the control, because OnVisibleChanged reads the
        /// flags it sets.
        /// </summary>
        public void SetValues(AddGoalWizardDataPackage data, bool managesHomeTeam, e_grep.Gamereport.TeamRoster roster,  Color backColor, Color foreColor, bool showTimeWizardOnOpen, bool useTimeWizard, e_grep.Language langData)
        {
            // Each caption is looked up in langData by key, replacing the designer text.
            this.lblAbsoluteTimeHeader.Text = langData["244"];
            this.lblRelativeTimeHeader.Text = langData["243"];
            this.lblScorerHeader.Text = langData["552"];
            this.lblAssistHeader.Text = langData["553"];
            this.lblAssist2Header.Text = langData["554"];
            this.lblShortHanded.Text = langData["555"];
            this.lblPowerplay.Text = langData["556"];
            this.lblGoal.Text = langData["557"];
            this.lblEmptyNet.Text = langData["558"];
            this.lblPenaltyShot.Text = langData["559"];
            this.lblAwardedGoal.Text = langData["560"];
            this.btnEmptyNet.Text = langData["571"];
            this.btnPenaltyShot.Text = langData["572"];
            this.btnAwardedGoal.Text = langData["573"];
            this.btnOk.Text = langData["459"];
            this.btnCancel.Text = langData["248"];

            this._showTimeWizardOnOpen = showTimeWizardOnOpen;
            this._useTimeWizard = useTimeWizard;
            this._managesHomeTeam = managesHomeTeam;

            // Each button created by DrawButtons is wired to Button_ButtonWasClicked, which is how
            // roster clicks reach SetGoalParticipatingPlayer.
            rosterTeam.DrawButtons(roster, backColor, foreColor, true, false, true);
            foreach (Roster.ucTeamMemberPosition btn in rosterTeam.PlayerButtons)
            {
                btn.ButtonWasClicked += (Button_ButtonWasClicked);
            }
            e_grep.Gamereport.clsSinglePlayer scorer = FindPlayer(roster, data.scorer);
            e_grep.Gamereport.clsSinglePlayer assist1 = FindPlayer(roster, data.firstAssist);
            e_grep.Gamereport.clsSinglePlayer assist2 = FindPlayer(roster, data.secondAssist);

            this._backColor = backColor;
            this._foreColor = foreColor;
            this.txtGametime.Text = data.gametimeRelative;
            this.txtGametimeAbsolute.Text = data.gametimeAbsolute;
            // Without the time wizard the relative time box and its header are hidden. An empty
            // absolute time is then filled from the live game clock.
            if(!this._useTimeWizard)
            {
                this.txtGametime.Enabled = false;
                this.txtGametime.Visible = false;
                this.lblRelativeTimeHeader.Visible = false;
                if(string.IsNullOrEmpty(data.gametimeAbsolute))
                {
                    //guess absolute timer
                    this.txtGametimeAbsolute.Text = e_grep.Session.Current.LiveSituation.Gametime.MMSS;
                }
            }
            this.txtScorerJerseyNr.Text = data.scorer;
            txtFirstAssistsJerseyNr.Text = data.firstAssist;
            txtSecondAssistsJerseyNr.Text = data.secondAssist;

            // Focus goes to the first box still to fill. If the scorer is empty, or all three
            // boxes are filled because the second assist is set, focus goes to the scorer. If only
            // the scorer is set, focus goes to the first assist. If the scorer and first assist
            // are set, focus goes to the second assist.
            if(string.IsNullOrEmpty(data.scorer) || !string.IsNullOrEmpty(data.secondAssist))
            {
                this.txtScorerJerseyNr.Select();
                this.txtScorerJerseyNr.Focus();
            }
            else if(string.IsNullOrEmpty(data.firstAssist))
            {
                this.txtFirstAssistsJerseyNr.Select();
                this.txtFirstAssistsJerseyNr.Focus();
            }
            else
            {
                this.txtSecondAssistsJerseyNr.Select();
                this.txtSecondAssistsJerseyNr.Focus();
            }

            // The red border marks the value passed in and stays put, because the Execute methods
            // change only BackColor and Font. The original choice therefore stays visible after
            // the user picks another. When several flags are true, EN wins over AG, and AG over
            // PS.
            if (data.isEmptyNet)
            {
                btnEmptyNet.FlatAppearance.BorderColor = Color.Red;
                btnEmptyNet.FlatAppearance.BorderSize = 3;
                this.selectedSpecialGoal = "EN";
            }
            else if (data.isAwardedGoal)
            {
                btnAwardedGoal.FlatAppearance.BorderColor = Color.Red;
                btnAwardedGoal.FlatAppearance.BorderSize = 3;
                this.selectedSpecialGoal = "AG";
            }
            else if (data.isPenaltyShot)
            {
                btnPenaltyShot.FlatAppearance.BorderColor = Color.Red;
                btnPenaltyShot.FlatAppearance.BorderSize = 3;
                this.selectedSpecialGoal = "PS";
            }
            else
            {
                btnRegularGoal.FlatAppearance.BorderColor = Color.Red;
                btnRegularGoal.FlatAppearance.BorderSize = 3;
                this.selectedSpecialGoal = "GOAL";
            }

            this.ExecuteSpecialGoalSelection();

            // A value outside -2 to 2 gets no border and highlights no button, but
            // selectedGameStrength still takes it, and GetValues returns it unchanged.
            switch (data.gamestrength)
            {
                case 0: btnEvenStrength.FlatAppearance.BorderColor = Color.Red; btnEvenStrength.FlatAppearance.BorderSize = 3; break;
                case 1: btnPlus1.FlatAppearance.BorderColor = Color.Red; btnPlus1.FlatAppearance.BorderSize = 3; break;
                case 2: btnPlus2.FlatAppearance.BorderColor = Color.Red; btnPlus2.FlatAppearance.BorderSize = 3; break;
                case -1: btnMinus1.FlatAppearance.BorderColor = Color.Red; btnMinus1.FlatAppearance.BorderSize = 3; break;
                case -2: btnMinus2.FlatAppearance.BorderColor = Color.Red; btnMinus2.FlatAppearance.BorderSize = 3; break;
            }

            this.selectedGameStrength = data.gamestrength;
            this.ExecuteGameStrengthSelection();
        }

        private void Button_ButtonWasClicked(object sender, Roster.ucTeamMemberPosition.TeamMemberEventArgs e)
        {
            this.SetGoalParticipatingPlayer(e.Player);
        }

        /// <summary>
        /// Fills the active slot and advances it from G to A and then to A2. Once it reaches A2 it
        /// stays there, so later clicks keep replacing the second assist.
        /// </summary>
        private void SetGoalParticipatingPlayer(e_grep.Gamereport.clsSinglePlayer player)
        {
            if (activeParticipant == "G")
            {
                this.txtScorerJerseyNr.Text = player.playerJerseyNr;
                this.lblScorerName.Text = player.lastName.ToUpper() + " " + player.firstName;
                activeParticipant = "A";
            }
            else if (activeParticipant == "A")
            {
                // A player whose jersey equals the scorer box text is ignored for the first
                // assist, and the slot does not advance. The comparison is against the box text,
                // so a typed number counts as well.
                if (player.playerJerseyNr != this.txtScorerJerseyNr.Text)
                {
                    this.txtFirstAssistsJerseyNr.Text = player.playerJerseyNr;
                    this.lblFirstAssistsName.Text = player.lastName.ToUpper() + " " + player.firstName;
                    activeParticipant = "A2";
                }
            }
            else if (activeParticipant == "A2")
            {
                // The second assist must differ from both the scorer and the first assist, or the
                // click changes nothing.
                if (player.playerJerseyNr != this.txtScorerJerseyNr.Text && player.playerJerseyNr != this.txtFirstAssistsJerseyNr.Text)
                {
                    this.txtSecondAssistsJerseyNr.Text = player.playerJerseyNr;
                    this.lblSecondAssistsName.Text = player.lastName.ToUpper() + " " + player.firstName;
                }
            }

            // Runs even when a click was rejected, so highlight and names always reflect the
            // current active slot.
            this.RedrawActiveParticipant();            
        }

        /// <summary>
        /// Builds a new package from the current box texts and selections. At most one of the three
        /// goal flags can be true, and all three are false for a regular goal.
        /// </summary>
        public AddGoalWizardDataPackage GetValues()
        {
            AddGoalWizardDataPackage pref = new AddGoalWizardDataPackage();
            pref.gametimeRelative = this.txtGametime.Text;
            pref.gametimeAbsolute = this.txtGametimeAbsolute.Text;
            pref.scorer = this.txtScorerJerseyNr.Text;
            pref.firstAssist = this.txtFirstAssistsJerseyNr.Text;
            pref.secondAssist = this.txtSecondAssistsJerseyNr.Text;
            pref.isEmptyNet = this.selectedSpecialGoal == "EN";
            pref.isPenaltyShot = this.selectedSpecialGoal == "PS";
            pref.isAwardedGoal = this.selectedSpecialGoal == "AG";
            pref.gamestrength = this.selectedGameStrength;

            return pref;
        }

        private void txtGametime_Enter(object sender, EventArgs e)
        {
            // Entering the relative time box opens the dialog only when the time wizard is in use.
            if(this._useTimeWizard)
            {
                this.HandleGametimeWizardNeeded();
            }
        }

        /// <summary>
        /// Opens the modal time dialog, prefilled with either the relative time already typed or a
        /// suggestion taken from the live game clock. On a GAMETIME result it copies both times
        /// back and moves focus to a jersey box that is still empty.
        /// </summary>
        private void HandleGametimeWizardNeeded()
        {
            TimeInputForm tif = new TimeInputForm();
            tif.SetupMultiLanguage();
            // Period lengths are converted to seconds; for example, PERIOD_LENGTH 20 with
            // PERIOD_LENGTH_ADDSEC 0 gives 1200, and OVT_LENGTH 5 gives 300.
            e_grep.Gamereport.GametimeRuleset gametimerules = new e_grep.Gamereport.GametimeRuleset(e_grep.Session.Current.Settings.PERIOD_NUM, e_grep.Session.Current.Settings.PERIOD_LENGTH * 60 + e_grep.Session.Current.Settings.PERIOD_LENGTH_ADDSEC, e_grep.Session.Current.Settings.OVT_NUM, e_grep.Session.Current.Settings.OVT_LENGTH * 60);
            e_grep.Gamereport.GametimeConverter converter = new e_grep.Gamereport.GametimeConverter(gametimerules);
            string relativeUpcountMMSS = e_grep.Gamereport.GameTime.SecToMMSS(converter.RelativeTimeOf(e_grep.Session.Current.LiveSituation.Gametime), "");
            string relativeDowncountMMSS = e_grep.Gamereport.GameTime.SecToMMSS(converter.DownCountingTimeOf(e_grep.Session.Current.LiveSituation.Gametime), "");
            // When SETT_TIME_UPCOUNT is set, the suggestion is the RelativeTimeOf value, otherwise
            // the DownCountingTimeOf value.
            string suggestedValueMMSS = e_grep.Session.Current.Settings.SETT_TIME_UPCOUNT ? relativeUpcountMMSS : relativeDowncountMMSS;

            // A non-empty relative time box takes precedence over the suggested value.
            tif.SetFormValues(string.IsNullOrEmpty(this.txtGametime.Text) ? suggestedValueMMSS : this.txtGametime.Text);
            tif.ShowDialog();
            // Any other return value leaves both time boxes and the focus unchanged.
            if (tif.ReturnValue == TimeInputFormReturnValue.GAMETIME)
            {
                // The new times are read from TimeWizard rather than from the tif instance.
                this.txtGametimeAbsolute.Text = TimeWizard.AbsoluteGametime.MMSS;
                this.txtGametime.Text = TimeWizard.RelativeGametimeString;
                // Each Focus call overrides the one before it, so the last empty box in this order
                // wins. The scorer comes first among the boxes: with only the scorer filled, focus
                // moves to the second assist and then to the first assist, where it stays.
                if (string.IsNullOrEmpty(this.txtSecondAssistsJerseyNr.Text)) this.txtSecondAssistsJerseyNr.Focus();
                if (string.IsNullOrEmpty(this.txtFirstAssistsJerseyNr.Text)) this.txtFirstAssistsJerseyNr.Focus();
                if (string.IsNullOrEmpty(this.txtScorerJerseyNr.Text)) this.txtScorerJerseyNr.Focus();
            }
        }

        private void btnOk_Click(object sender, EventArgs e)
        {
            
        }
    }
}
