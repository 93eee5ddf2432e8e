/*
 * Shows a popup where the user picks a player from the home or away roster and gives that player a
 * jersey number that the team does not already wear. The constructor draws both rosters and builds
 * each team's list of free numbers. A roster button click stores the player in _selectedPlayer,
 * and choosing a number enables OK. On OK the form rewrites the goals and penalties that carry the
 * player's current number, passes the change to SupplementaryReportAutoFill, sends the roster
 * update through the session's update manager, and closes. The caller then reads IsOK, IsHome,
 * OldJNR and NewJNR.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.Gamereport;
using e_grep.ui;
using e_grep.ui.Controls.Roster;
using e_grep.UpdateManager;

namespace SyveRa
{

    /// <summary>
    /// Popup window used to manage a change in jersey number.
    /// </summary>
	public  class JNrChangeForm : System.Windows.Forms.Form
	{

        #region class memners
        private e_grep.Language langData;
		/// <summary>
		/// Free numbers per team, from 0 to 98, minus every number a player of that team already
		/// wears. The list for the team on display is the data source of lisNewJnr.
		/// </summary>
		private List<int> _jnrHome;
		private List<int> _jnrAway;

        private e_grep.Session _currentSession;

        private e_grep.Gamereport.clsSinglePlayer _selectedPlayer;

        /// <summary>
        /// Result fields filled by btnTakePlayer_Click or btnCancel_Click and read by the caller
        /// through the public properties after the form closes.
        /// </summary>
        private bool _isOK;
        private bool _isHome;
        private string _newJNR;
        private string _oldJNR;

        //managers
        private bool _managingHomeTeamRoster;
        /// <summary>
        /// Taken from the session in the constructor; every goal, penalty and roster change made
        /// here goes through these managers.
        /// </summary>
        private RosterHomeUpdateManager _homeUpdateManager;
        private RosterAwayUpdateManager _awayUpdateManager;
        private GoalUpdateManager _goalUpdateManager;
        private PenaltyUpdateManager _penaltyUpdateManager;

        //COLORS
        private Color _homeForeColor;
        /// <summary>
        /// Team colours used for the name labels, toggle buttons, roster buttons and the colour
        /// strips under the name and old number.
        /// </summary>
        private Color _homeBackColor;
        private Color _awayForeColor;
        private Color _awayBackColor;
        /// <summary>
        /// Panel widths in pixels: the team on display gets WIDTH_EXPANDED and the other team
        /// shrinks to WIDTH_COLLAPSED, which leaves only its toggle button visible.
        /// </summary>
        private const int WIDTH_COLLAPSED = 30;
        private const int WIDTH_EXPANDED = 450;

        #endregion


        #region Designer memebers


        private Panel pCenter;
        private FontAwesome.Sharp.IconButton btnOk;
        private FontAwesome.Sharp.IconButton btnCancel;
		private Panel pAway;
        private Panel pHome;
        private Button btnShowHome;
        private Button btnShowAway;
        private Panel pContainer;
		private Label lblHomeTeamName;
		internal Label lblHeader;
		private Panel pButtonsBottom;
		private Label lblAwayTeamName;
		private TeamRosterButtonList teamRosterAway;
		private TeamRosterButtonList teamRosterHome;
		private Label lblName;
		private Label lblOldJnrHeader;
		private Label lblNameHeader;
		private Label lblNewJnrHeader;
		private Label lblOldJnr;
        private ListBox lisNewJnr;

        private Label lblOldJnrColor;
	    private Label lblNameColor;
	    private System.ComponentModel.IContainer components = null;
	    #endregion

		#region constructor and disposer
		/// <summary>
		/// Needs a session whose Data.Gamereport holds both teams and both player lists; everything
		/// is read once here, so the free number lists are not refreshed while the form is open.
		/// </summary>
		public  JNrChangeForm(e_grep.Session currentSession)
		{
		    InitializeComponent();
            _currentSession = currentSession;
            _selectedPlayer = null;

            // init buttons
            btnOk.Enabled = false;

            //prepare colors
            _homeForeColor = System.Drawing.Color.FromArgb(_currentSession.Data.Gamereport.HomeTeam.colorFGred,
													   _currentSession.Data.Gamereport.HomeTeam.colorFGgreen, 
													   _currentSession.Data.Gamereport.HomeTeam.colorFGblue);
		    // Each colour is built from the team's stored red, green and blue parts; FromArgb
		    // throws ArgumentException if any part is outside 0 to 255.
		    _homeBackColor = System.Drawing.Color.FromArgb(_currentSession.Data.Gamereport.HomeTeam.colorBGred,
		                                               _currentSession.Data.Gamereport.HomeTeam.colorBGgreen,
		                                               _currentSession.Data.Gamereport.HomeTeam.colorBGblue);

		    _awayForeColor = System.Drawing.Color.FromArgb(_currentSession.Data.Gamereport.AwayTeam.colorFGred,
													   _currentSession.Data.Gamereport.AwayTeam.colorFGgreen, 
													   _currentSession.Data.Gamereport.AwayTeam.colorFGblue);
		    _awayBackColor = System.Drawing.Color.FromArgb(_currentSession.Data.Gamereport.AwayTeam.colorBGred,
		                                               _currentSession.Data.Gamereport.AwayTeam.colorBGgreen,
		                                               _currentSession.Data.Gamereport.AwayTeam.colorBGblue);

            //init GUI
            lblHomeTeamName.Text = _currentSession.Data.Gamereport.HomeTeam.teamName;
            lblAwayTeamName.Text = _currentSession.Data.Gamereport.AwayTeam.teamName;

            lblHomeTeamName.ForeColor = _homeForeColor;
            lblHomeTeamName.BackColor = _homeBackColor;
            lblAwayTeamName.ForeColor = _awayForeColor;
            lblAwayTeamName.BackColor = _awayBackColor;

            btnShowHome.ForeColor = _homeForeColor;
            btnShowHome.BackColor = _homeBackColor;
            btnShowAway.ForeColor = _awayForeColor;
            btnShowAway.BackColor = _awayBackColor;

            string tempHome = _currentSession.Data.Gamereport.HomeTeam.teamName;
		  // Stacks the team name one uppercase letter per line so it reads top to bottom on the 30
		  // pixel toggle button, e.g. "Lions" becomes L, I, O, N, S on five lines.
		  var displayHome =   string.Join(Environment.NewLine, tempHome.Select(x => x.ToString().ToUpper()).ToList());
            btnShowHome.Text = displayHome;

            string tempAway = _currentSession.Data.Gamereport.AwayTeam.teamName;
            var displayAway = string.Join(Environment.NewLine, tempAway.Select(x => x.ToString().ToUpper()).ToList());
            btnShowAway.Text = displayAway;

            // Labels are looked up by key in the current language table.
            langData = e_grep.Language.Current;

            lblHeader.Text = langData["599"];
            lblName.Text = langData["2a"];
            lblOldJnrHeader.Text = langData["509"];
            lblNewJnrHeader.Text = langData["600"];
            btnCancel.Text = langData["248"];
            btnOk.Text = langData["459"];

            //fill list
            _managingHomeTeamRoster = true;
            _homeUpdateManager = _currentSession.RosterHomeUpdateManager;
            _awayUpdateManager = _currentSession.RosterAwayUpdateManager;
            _goalUpdateManager = _currentSession.GoalUpdateManager;
            _penaltyUpdateManager = _currentSession.PenaltyUpdateManager;

            // fill roster button lists
            teamRosterHome.DrawButtons(_currentSession.Data.Gamereport.playersHome, _homeBackColor, _homeForeColor, true, false, false);
            teamRosterAway.DrawButtons(_currentSession.Data.Gamereport.playersAway, _awayBackColor, _awayForeColor, false, false, false);

            // Both rosters feed the same handler; the team is not tracked per button, because the
            // clicked player object carries isHomeTeam.
            foreach (var control in teamRosterHome.PlayerButtons)
            {
                control.ButtonWasClicked += Button_ButtonWasClicked;
            }
            
            foreach (var control in teamRosterAway.PlayerButtons)
            {
                control.ButtonWasClicked += Button_ButtonWasClicked;
            }

            // refresh combo
            _jnrAway = new List<int>();
            _jnrHome = new List<int>();

            // i < 99 gives 0 through 98, so 99 is never offered. If home players wear 7 and 12,
            // _jnrHome ends with 97 entries.
            for (int i = 0; i < 99; i++)
            {
                _jnrAway.Add(i);
                _jnrHome.Add(i);
            }

            // Players with a negative number are skipped. The Contains check means two players
            // sharing a number remove it only once, without error.
            foreach (clsSinglePlayer player in _currentSession.Data.Gamereport.playersHome.Where(w => w.JerseyNumberInt >= 0))
            {
                if (_jnrHome.Contains(player.JerseyNumberInt))
                    _jnrHome.Remove(player.JerseyNumberInt);
            }

            foreach (clsSinglePlayer player in _currentSession.Data.Gamereport.playersAway.Where(w => w.JerseyNumberInt >= 0))
            {
                if (_jnrAway.Contains(player.JerseyNumberInt))
                    _jnrAway.Remove(player.JerseyNumberInt);
            }

            // The form opens with the home roster expanded.
            DisplayTeam(_managingHomeTeamRoster);
        }
        #endregion

        #region Events
        /// <summary>
        /// Clears the name and old number shown, then swaps the panel widths. The toggle button of
        /// the team on display gets width 0 so only the other team's button stays clickable. It
        /// also rebinds the number list and colours the strips for that team. The callers clear
        /// _selectedPlayer; this method does not.
        /// </summary>
        private void DisplayTeam(bool isHome)
        {
            lblName.Text = "--";
            lblOldJnr.Text = "--";

            if (isHome)
            {
                pAway.Width = WIDTH_COLLAPSED;
                pHome.Width = WIDTH_EXPANDED;
                btnShowHome.Width = 0;
                btnShowAway.Width = WIDTH_COLLAPSED;

                SetCombobox(true);
                lblNameColor.BackColor = _homeBackColor;
                lblOldJnrColor.BackColor = _homeBackColor;
            }
            else
            {
                pAway.Width = WIDTH_EXPANDED;
                pHome.Width = WIDTH_COLLAPSED;
                btnShowHome.Width = WIDTH_COLLAPSED;
                btnShowAway.Width = 0;
                SetCombobox(false);
                lblNameColor.BackColor = _awayBackColor;
                lblOldJnrColor.BackColor = _awayBackColor;
            }
        }

        /// <summary>
        /// Clears the selection, then binds the free number list of the chosen team.
        /// </summary>
        private void SetCombobox(bool homeTeam)
        {
            lisNewJnr.SelectedIndex = -1;
            List<int> jnrList = homeTeam ? _jnrHome : _jnrAway;
            lisNewJnr.DataSource = jnrList;
        }

        /// <summary>
        /// OK handler. The number is read before the player check; OK is enabled only while
        /// lisNewJnr has a selection, so SelectedIndex is not -1 here. With no player selected the
        /// form just closes and IsOK keeps its earlier value. Otherwise the results are stored, a
        /// RosterData copy of the player is built with only the jersey number replaced, and, if the
        /// number parses, goals, penalties, the supplementary report and then the roster are
        /// updated in that order.
        /// </summary>
        private void btnTakePlayer_Click(object sender, System.EventArgs e)
		{
		    string newJNR = lisNewJnr.Items[lisNewJnr.SelectedIndex].ToString();

            if (_selectedPlayer == null)
            {
                Close();
                return;
            }

            // Old and new numbers are stored even if parsing fails; only _isOK tells the caller
            // whether anything was written.
            _isHome = _selectedPlayer.isHomeTeam;
            _newJNR = newJNR;
            _oldJNR = _selectedPlayer.playerJerseyNr;


            //SAVE TO DATABASE (roster)
            RosterData data = new RosterData();
            data.playerid = _selectedPlayer.playerid;
            data.lastName = _selectedPlayer.lastName;
            data.firstName = _selectedPlayer.firstName;
            data.middleName = _selectedPlayer.middleName;
            data.positionAsString = _selectedPlayer.positionAsString;
            data.playerJerseyNr = newJNR;
            data.playerAlternativeJerseyNr = _selectedPlayer.playerAlternativeJerseyNr;
            data.gameLicenseID = _selectedPlayer.gameLicenseID;
            data.captain = _selectedPlayer.captain;
            data.LineupLine = _selectedPlayer.LineupLine;
            data.shotsOnGoal = _selectedPlayer.shotsOnGoal;
            data.faceoffOpp = _selectedPlayer.faceoffOpp;
            data.faceoffSuccess = _selectedPlayer.faceoffSuccess;
            data.dateOfBirth = _selectedPlayer.dateOfBirth;
            data.isStartingPlayer = _selectedPlayer.isStartingPlayer;
            data.isHomeTeam = _selectedPlayer.isHomeTeam;

            int temp;
            // Items come from a List<int>, so the text is an integer in string form.
            if (Int32.TryParse(newJNR, out temp))
            {
                _isOK = true;
                // The goal and penalty passes find their rows by _selectedPlayer.JerseyNumberInt,
                // so they are called before the roster manager receives the new number.
                UpdateTore(temp);
                UpdatePenaltys(temp);
                e_grep.SupplementaryReportAutoFill.JNRChange(_selectedPlayer, newJNR);
                if (_selectedPlayer.isHomeTeam)
                {
                    _homeUpdateManager.Update(_selectedPlayer, data);
                }
                else
                {
                    _awayUpdateManager.Update(_selectedPlayer, data);
                }
            }
		    Close();            
		}

        /// <summary>
        /// Collects the penalties of the player's own team where the current number is the offender
        /// or servedBy, then sends each one to the penalty manager as a full PenaltyData copy with
        /// only the matching fields replaced. Example: offender 7, servedBy 12, player 7 changed to
        /// 23 gives offender 23, servedBy 12.
        /// </summary>
        private void UpdatePenaltys(int newJNR)
        {
            // ToList takes a snapshot before any update is sent, so the updates cannot change the
            // set being looped over.
            List<clsPenalty> penalties =
                _currentSession.Data.Gamereport.penalties.Where(
                    w => w.isHomeTeam == _selectedPlayer.isHomeTeam &&
                         (w.offender == _selectedPlayer.JerseyNumberInt || w.servedBy == _selectedPlayer.JerseyNumberInt)).ToList();

            foreach (clsPenalty penalty in penalties)
            {
                PenaltyData data = new PenaltyData();
                data.offender = penalty.offender == _selectedPlayer.JerseyNumberInt ? newJNR : penalty.offender;
                data.servedBy = penalty.servedBy == _selectedPlayer.JerseyNumberInt ? newJNR : penalty.servedBy;
                data.isHomeTeam = penalty.isHomeTeam;
                // The penalty's gametime field is passed on as gametimeSec.
                data.gametimeSec = penalty.gametime;
                data.starttime = penalty.starttime;
                data.endtime = penalty.endtime;
                data.offence = penalty.penaltyType;
                data.offenceReason = "";
                data.penaltyLengthSeconds = penalty.penaltyLengthSeconds;
                data.calcStartTime = penalty.calcStartTime;
                data.calcEndTime = penalty.calcEndTime;
                data.playByPlayActionID = penalty.playByPlayActionID;
                data.isCoincidentalUp = penalty.isCoincidentalUp;
                data.isCoincidentalDown = penalty.isCoincidentalDown;
                data.influencesGS = penalty.influencesGS;
                data.hasBeenAdded = penalty.hasBeenAdded;
                data.isSearchSource = penalty.isSearchSource;
                data.alreadyCountedUp = penalty.alreadyCountedUp;
                data.alreadyCountedDown = penalty.alreadyCountedDown;
                data.stufe = penalty.stufe;
                data.kombiTyp = penalty.kombiTyp;
                data.timestamp = penalty.timestamp;
                data.partNr = penalty.partNr;
                data.pim = penalty.pim;

                _penaltyUpdateManager.Update(penalty, data);
            }
        }

	    /// <summary>
	    /// Two passes over the goals, each collected into a list before any update. The first
	    /// covers goals scored by the player's own team where the number appears as scorer, either
	    /// assist or any pp1 to pp6 slot. The second covers goals by the other team where it
	    /// appears in np1 to np6. A goal matches at most one pass, since the scoredByHomeTeam test
	    /// is opposite in each.
	    /// </summary>
	    private void UpdateTore(int newJNR)
	    {
            List<clsGoal> upTore =
                _currentSession.Data.Gamereport.goals.Where(
                    w =>
                        w.scoredByHomeTeam == _selectedPlayer.isHomeTeam &&
                        (w.scoredBy == _selectedPlayer.JerseyNumberInt || w.assistBy == _selectedPlayer.JerseyNumberInt || 
                        w.assist2By == _selectedPlayer.JerseyNumberInt || 
                        w.pp1 == _selectedPlayer.JerseyNumberInt || 
                        w.pp2 == _selectedPlayer.JerseyNumberInt || 
                        w.pp3 == _selectedPlayer.JerseyNumberInt || 
                        w.pp4 == _selectedPlayer.JerseyNumberInt || 
                        w.pp5 == _selectedPlayer.JerseyNumberInt ||
                        w.pp6 == _selectedPlayer.JerseyNumberInt)).ToList();

            List<clsGoal> downTore =
            _currentSession.Data.Gamereport.goals.Where(
                w =>
                    w.scoredByHomeTeam == !_selectedPlayer.isHomeTeam &&
                    (w.np1 == _selectedPlayer.JerseyNumberInt || w.np2 == _selectedPlayer.JerseyNumberInt || 
                    w.np3 == _selectedPlayer.JerseyNumberInt || w.np4 == _selectedPlayer.JerseyNumberInt || 
                    w.np5 == _selectedPlayer.JerseyNumberInt || w.np6 == _selectedPlayer.JerseyNumberInt)).ToList();


            // Only the slots that equal the old number are replaced and all other fields are
            // copied. Example: scoredBy 7, assistBy 12, pp3 7, player 7 changed to 23 gives
            // scoredBy 23, assistBy 12, pp3 23.
            foreach (clsGoal tor in upTore)
            {
                GoalData goal = new GoalData();
                goal.gametimeSec = tor.gametime;
                goal.scoredBy = _selectedPlayer.JerseyNumberInt == tor.scoredBy ? newJNR : tor.scoredBy;
                goal.assistBy = _selectedPlayer.JerseyNumberInt == tor.assistBy ? newJNR : tor.assistBy;
                goal.assist2By = _selectedPlayer.JerseyNumberInt == tor.assist2By ? newJNR : tor.assist2By;
                goal.isEmptyNet = tor.isEmptyNet;
                goal.isPShot = tor.isPShot;
                goal.gameStrength = tor.gameStrength;
                goal.scoredByHomeTeam = tor.scoredByHomeTeam;
                goal.pp1 = _selectedPlayer.JerseyNumberInt == tor.pp1 ? newJNR : tor.pp1;
                goal.pp2 = _selectedPlayer.JerseyNumberInt == tor.pp2 ? newJNR : tor.pp2;
                goal.pp3 = _selectedPlayer.JerseyNumberInt == tor.pp3 ? newJNR : tor.pp3;
                goal.pp4 = _selectedPlayer.JerseyNumberInt == tor.pp4 ? newJNR : tor.pp4;
                goal.pp5 = _selectedPlayer.JerseyNumberInt == tor.pp5 ? newJNR : tor.pp5;
                goal.pp6 = _selectedPlayer.JerseyNumberInt == tor.pp6 ? newJNR : tor.pp6;
                goal.np1 = tor.np1;
                goal.np2 = tor.np2;
                goal.np3 = tor.np3;
                goal.np4 = tor.np4;
                goal.np5 = tor.np5;
                goal.np6 = tor.np6;

                _goalUpdateManager.Update(tor, goal);
            }

            // For the other team's goals only np1 to np6 can hold this player, so the scorer,
            // assists and pp slots are copied unchanged.
            foreach (clsGoal tor in downTore)
            {
                GoalData goal = new GoalData();
                goal.gametimeSec = tor.gametime;
                goal.scoredBy = tor.scoredBy;
                goal.assistBy = tor.assistBy;
                goal.assist2By = tor.assist2By;
                goal.isEmptyNet = tor.isEmptyNet;
                goal.isPShot = tor.isPShot;
                goal.gameStrength = tor.gameStrength;
                goal.scoredByHomeTeam = tor.scoredByHomeTeam;
                goal.pp1 = tor.pp1;
                goal.pp2 = tor.pp2;
                goal.pp3 = tor.pp3;
                goal.pp4 = tor.pp4;
                goal.pp5 = tor.pp5;
                goal.pp6 = tor.pp6;
                goal.np1 = _selectedPlayer.JerseyNumberInt == tor.np1 ? newJNR : tor.np1;
                goal.np2 = _selectedPlayer.JerseyNumberInt == tor.np2 ? newJNR : tor.np2;
                goal.np3 = _selectedPlayer.JerseyNumberInt == tor.np3 ? newJNR : tor.np3;
                goal.np4 = _selectedPlayer.JerseyNumberInt == tor.np4 ? newJNR : tor.np4;
                goal.np5 = _selectedPlayer.JerseyNumberInt == tor.np5 ? newJNR : tor.np5;
                goal.np6 = _selectedPlayer.JerseyNumberInt == tor.np6 ? newJNR : tor.np6;

                _goalUpdateManager.Update(tor, goal);
            }


	    }

		/// <summary>
		/// Closes without any update and reports IsOK as false.
		/// </summary>
		private void btnCancel_Click(object sender, System.EventArgs e)
		{
		    _isOK = false;
		    Close();
		}

        /// <summary>
        /// True only after OK with a selected player and a number that parsed, meaning the updates
        /// were sent.
        /// </summary>
        public bool IsOK
        {
            get { return _isOK; }
        }

        /// <summary>
        /// Team of the player last submitted with OK; false if OK never got that far.
        /// </summary>
        public bool IsHome
        {
            get { return _isHome; }
        }

        /// <summary>
        /// The player's jersey number as text before the change, set only when OK is pressed with a
        /// player selected.
        /// </summary>
        public string OldJNR
        {
            get { return _oldJNR; }
        }

        /// <summary>
        /// The number chosen in the list, as text; set under the same condition as OldJNR.
        /// </summary>
        public string NewJNR
        {
            get {return _newJNR; }
        }

        /// <summary>
        /// Clears the selection because the number list is swapped to this team's list, and a
        /// player kept from the other team would otherwise be paired with numbers that are free
        /// only on this team.
        /// </summary>
        private void btnShowHome_Click(object sender, EventArgs e)
        {
            _managingHomeTeamRoster = true;
            _selectedPlayer = null;
            DisplayTeam(_managingHomeTeamRoster);
        }

        private void btnShowAway_Click(object sender, EventArgs e)
        {
            _managingHomeTeamRoster = false;
            _selectedPlayer = null;
            DisplayTeam(_managingHomeTeamRoster);
        }

        /// <summary>
        /// Shared click handler for the player buttons of both rosters.
        /// </summary>
        void Button_ButtonWasClicked(object sender, ucTeamMemberPosition.TeamMemberEventArgs e)
        {
            SetPlayer(e.Player);
        }

        /// <summary>
        /// A null player is ignored and the previous selection stays. The name is shown last name
        /// first.
        /// </summary>
        private void SetPlayer(clsSinglePlayer player)
        {
            if (player == null)
                return;

            _selectedPlayer = player;
            lblName.Text = player.lastName + " " + player.firstName;
            lblOldJnr.Text = player.playerJerseyNr;
        }

        /// <summary>
        /// Keeps OK enabled only while a number is selected; the cast assumes the event comes from
        /// lisNewJnr.
        /// </summary>
        private void lisNewJnr_SelectedIndexChanged(object sender, EventArgs e)
        {
            ListBox combo = (ListBox) sender;
            btnOk.Enabled = combo.SelectedIndex > -1; 
        }
        #endregion

        #region Designer generated code
        /// <summary>
        /// Releases the unmanaged resources used and optionally releases the managed resources.
        /// </summary>
        /// <param name="disposing">True to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
        protected override void Dispose(bool disposing)
        {
            // components stays null unless the designer adds components to it, so normally only
            // the base class disposes.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the layout: pContainer fills the form and holds pHome docked left, pAway docked
        /// right and pCenter filling the space between them with the name, old number, free number
        /// list and OK and Cancel buttons. The design-time widths are overridden by DisplayTeam. OK
        /// is wired to btnTakePlayer_Click. The form has no border and opens centred on its parent.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(JNrChangeForm));
            this.pCenter = new System.Windows.Forms.Panel();
            this.lisNewJnr = new System.Windows.Forms.ListBox();
            this.lblName = new System.Windows.Forms.Label();
            this.lblOldJnrHeader = new System.Windows.Forms.Label();
            this.lblNameHeader = new System.Windows.Forms.Label();
            this.lblNewJnrHeader = new System.Windows.Forms.Label();
            this.lblOldJnr = new System.Windows.Forms.Label();
            this.pButtonsBottom = new System.Windows.Forms.Panel();
            this.btnCancel = new FontAwesome.Sharp.IconButton();
            this.btnOk = new FontAwesome.Sharp.IconButton();
            this.lblHeader = new System.Windows.Forms.Label();
            this.pAway = new System.Windows.Forms.Panel();
            this.lblAwayTeamName = new System.Windows.Forms.Label();
            this.btnShowAway = new System.Windows.Forms.Button();
            this.pHome = new System.Windows.Forms.Panel();
            this.lblHomeTeamName = new System.Windows.Forms.Label();
            this.btnShowHome = new System.Windows.Forms.Button();
            this.pContainer = new System.Windows.Forms.Panel();
            this.lblNameColor = new System.Windows.Forms.Label();
            this.lblOldJnrColor = new System.Windows.Forms.Label();
            this.teamRosterAway = new e_grep.ui.TeamRosterButtonList();
            this.teamRosterHome = new e_grep.ui.TeamRosterButtonList();
            this.pCenter.SuspendLayout();
            this.pButtonsBottom.SuspendLayout();
            this.pAway.SuspendLayout();
            this.pHome.SuspendLayout();
            this.pContainer.SuspendLayout();
            this.SuspendLayout();
            // 
            // pCenter
            // 
            this.pCenter.BackColor = System.Drawing.Color.White;
            this.pCenter.Controls.Add(this.lblOldJnrColor);
            this.pCenter.Controls.Add(this.lblNameColor);
            this.pCenter.Controls.Add(this.lisNewJnr);
            this.pCenter.Controls.Add(this.lblName);
            this.pCenter.Controls.Add(this.lblOldJnrHeader);
            this.pCenter.Controls.Add(this.lblNameHeader);
            this.pCenter.Controls.Add(this.lblNewJnrHeader);
            this.pCenter.Controls.Add(this.lblOldJnr);
            this.pCenter.Controls.Add(this.pButtonsBottom);
            this.pCenter.Controls.Add(this.lblHeader);
            this.pCenter.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pCenter.Location = new System.Drawing.Point(450, 0);
            this.pCenter.Name = "pCenter";
            this.pCenter.Size = new System.Drawing.Size(552, 586);
            this.pCenter.TabIndex = 0;
            // 
            // lisNewJnr
            // 
            this.lisNewJnr.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lisNewJnr.FormattingEnabled = true;
            this.lisNewJnr.ItemHeight = 19;
            this.lisNewJnr.Location = new System.Drawing.Point(405, 78);
            this.lisNewJnr.Name = "lisNewJnr";
            this.lisNewJnr.Size = new System.Drawing.Size(133, 460);
            this.lisNewJnr.TabIndex = 65;
            this.lisNewJnr.SelectedIndexChanged += new System.EventHandler(this.lisNewJnr_SelectedIndexChanged);
            // 
            // lblName
            // 
            this.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblName.Location = new System.Drawing.Point(12, 78);
            this.lblName.Name = "lblName";
            this.lblName.Size = new System.Drawing.Size(271, 47);
            this.lblName.TabIndex = 63;
            this.lblName.Text = "Name";
            this.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblOldJnrHeader
            // 
            this.lblOldJnrHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOldJnrHeader.Location = new System.Drawing.Point(292, 62);
            this.lblOldJnrHeader.Name = "lblOldJnrHeader";
            this.lblOldJnrHeader.Size = new System.Drawing.Size(88, 16);
            this.lblOldJnrHeader.TabIndex = 62;
            this.lblOldJnrHeader.Text = "altuelle JNR";
            this.lblOldJnrHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // lblNameHeader
            // 
            this.lblNameHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblNameHeader.Location = new System.Drawing.Point(9, 62);
            this.lblNameHeader.Name = "lblNameHeader";
            this.lblNameHeader.Size = new System.Drawing.Size(158, 16);
            this.lblNameHeader.TabIndex = 61;
            this.lblNameHeader.Text = "Name";
            // 
            // lblNewJnrHeader
            // 
            this.lblNewJnrHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblNewJnrHeader.Location = new System.Drawing.Point(405, 62);
            this.lblNewJnrHeader.Name = "lblNewJnrHeader";
            this.lblNewJnrHeader.Size = new System.Drawing.Size(133, 16);
            this.lblNewJnrHeader.TabIndex = 60;
            this.lblNewJnrHeader.Text = "Neue JNR";
            // 
            // lblOldJnr
            // 
            this.lblOldJnr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblOldJnr.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOldJnr.Location = new System.Drawing.Point(292, 78);
            this.lblOldJnr.Name = "lblOldJnr";
            this.lblOldJnr.Size = new System.Drawing.Size(88, 47);
            this.lblOldJnr.TabIndex = 59;
            this.lblOldJnr.Text = "--";
            this.lblOldJnr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pButtonsBottom
            // 
            this.pButtonsBottom.Controls.Add(this.btnCancel);
            this.pButtonsBottom.Controls.Add(this.btnOk);
            this.pButtonsBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pButtonsBottom.Location = new System.Drawing.Point(0, 541);
            this.pButtonsBottom.Name = "pButtonsBottom";
            this.pButtonsBottom.Size = new System.Drawing.Size(552, 45);
            this.pButtonsBottom.TabIndex = 55;
            // 
            // btnCancel
            // 
            this.btnCancel.Cursor = System.Windows.Forms.Cursors.Default;
            this.btnCancel.IconChar = FontAwesome.Sharp.IconChar.Times;
            this.btnCancel.IconColor = System.Drawing.Color.Black;
            this.btnCancel.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnCancel.IconSize = 24;
            this.btnCancel.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnCancel.Location = new System.Drawing.Point(247, 4);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(133, 36);
            this.btnCancel.TabIndex = 7;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnCancel.UseVisualStyleBackColor = true;
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // btnOk
            // 
            this.btnOk.IconChar = FontAwesome.Sharp.IconChar.Check;
            this.btnOk.IconColor = System.Drawing.Color.Black;
            this.btnOk.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnOk.IconSize = 24;
            this.btnOk.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnOk.Location = new System.Drawing.Point(405, 4);
            this.btnOk.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(133, 36);
            this.btnOk.TabIndex = 8;
            this.btnOk.Text = "OK";
            this.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnOk.UseVisualStyleBackColor = true;
            this.btnOk.Click += new System.EventHandler(this.btnTakePlayer_Click);
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(9, 13);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(526, 28);
            this.lblHeader.TabIndex = 53;
            this.lblHeader.Text = "Header";
            this.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // pAway
            // 
            this.pAway.BackColor = System.Drawing.SystemColors.Control;
            this.pAway.Controls.Add(this.teamRosterAway);
            this.pAway.Controls.Add(this.lblAwayTeamName);
            this.pAway.Controls.Add(this.btnShowAway);
            this.pAway.Dock = System.Windows.Forms.DockStyle.Right;
            this.pAway.Location = new System.Drawing.Point(1002, 0);
            this.pAway.Name = "pAway";
            this.pAway.Size = new System.Drawing.Size(133, 586);
            this.pAway.TabIndex = 9;
            // 
            // lblAwayTeamName
            // 
            this.lblAwayTeamName.BackColor = System.Drawing.SystemColors.Control;
            this.lblAwayTeamName.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblAwayTeamName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAwayTeamName.Location = new System.Drawing.Point(30, 0);
            this.lblAwayTeamName.Name = "lblAwayTeamName";
            this.lblAwayTeamName.Size = new System.Drawing.Size(103, 50);
            this.lblAwayTeamName.TabIndex = 15;
            this.lblAwayTeamName.Text = "AWAY";
            this.lblAwayTeamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnShowAway
            // 
            this.btnShowAway.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnShowAway.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnShowAway.Location = new System.Drawing.Point(0, 0);
            this.btnShowAway.Name = "btnShowAway";
            this.btnShowAway.Size = new System.Drawing.Size(30, 586);
            this.btnShowAway.TabIndex = 2;
            this.btnShowAway.UseVisualStyleBackColor = true;
            this.btnShowAway.Click += new System.EventHandler(this.btnShowAway_Click);
            // 
            // pHome
            // 
            this.pHome.BackColor = System.Drawing.SystemColors.Control;
            this.pHome.Controls.Add(this.teamRosterHome);
            this.pHome.Controls.Add(this.lblHomeTeamName);
            this.pHome.Controls.Add(this.btnShowHome);
            this.pHome.Dock = System.Windows.Forms.DockStyle.Left;
            this.pHome.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.pHome.Location = new System.Drawing.Point(0, 0);
            this.pHome.Name = "pHome";
            this.pHome.Size = new System.Drawing.Size(450, 586);
            this.pHome.TabIndex = 8;
            // 
            // lblHomeTeamName
            // 
            this.lblHomeTeamName.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHomeTeamName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHomeTeamName.Location = new System.Drawing.Point(0, 0);
            this.lblHomeTeamName.Name = "lblHomeTeamName";
            this.lblHomeTeamName.Size = new System.Drawing.Size(420, 50);
            this.lblHomeTeamName.TabIndex = 13;
            this.lblHomeTeamName.Text = "HOME";
            this.lblHomeTeamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnShowHome
            // 
            this.btnShowHome.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnShowHome.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnShowHome.Location = new System.Drawing.Point(420, 0);
            this.btnShowHome.Name = "btnShowHome";
            this.btnShowHome.Size = new System.Drawing.Size(30, 586);
            this.btnShowHome.TabIndex = 1;
            this.btnShowHome.UseVisualStyleBackColor = true;
            this.btnShowHome.Click += new System.EventHandler(this.btnShowHome_Click);
            // 
            // pContainer
            // 
            this.pContainer.Controls.Add(this.pCenter);
            this.pContainer.Controls.Add(this.pAway);
            this.pContainer.Controls.Add(this.pHome);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(5, 25);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(1135, 586);
            this.pContainer.TabIndex = 13;
            // 
            // lblNameColor
            // 
            this.lblNameColor.Location = new System.Drawing.Point(12, 125);
            this.lblNameColor.Name = "lblNameColor";
            this.lblNameColor.Size = new System.Drawing.Size(271, 13);
            this.lblNameColor.TabIndex = 66;
            // 
            // lblOldJnrColor
            // 
            this.lblOldJnrColor.Location = new System.Drawing.Point(292, 125);
            this.lblOldJnrColor.Name = "lblOldJnrColor";
            this.lblOldJnrColor.Size = new System.Drawing.Size(88, 13);
            this.lblOldJnrColor.TabIndex = 67;
            // 
            // teamRosterAway
            // 
            this.teamRosterAway.Dock = System.Windows.Forms.DockStyle.Fill;
            this.teamRosterAway.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.teamRosterAway.Location = new System.Drawing.Point(30, 50);
            this.teamRosterAway.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.teamRosterAway.Name = "teamRosterAway";
            this.teamRosterAway.Size = new System.Drawing.Size(103, 536);
            this.teamRosterAway.TabIndex = 17;
            // 
            // teamRosterHome
            // 
            this.teamRosterHome.Dock = System.Windows.Forms.DockStyle.Fill;
            this.teamRosterHome.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.teamRosterHome.Location = new System.Drawing.Point(0, 50);
            this.teamRosterHome.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.teamRosterHome.Name = "teamRosterHome";
            this.teamRosterHome.Size = new System.Drawing.Size(420, 536);
            this.teamRosterHome.TabIndex = 56;
            // 
            // JNrChangeForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.ClientSize = new System.Drawing.Size(1145, 616);
            this.Controls.Add(this.pContainer);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "JNrChangeForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "LastMinute Roster Update";
            this.pCenter.ResumeLayout(false);
            this.pButtonsBottom.ResumeLayout(false);
            this.pAway.ResumeLayout(false);
            this.pHome.ResumeLayout(false);
            this.pContainer.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion
    }
}
