/*
 * Collects one or more penalties for either team into a list that the host reads after
 * PenaltiesAccepted. SetRuleset has to come before the Session setter, because the setter draws
 * the roster buttons with the team colors that SetRuleset stores; the setter then binds the
 * offence and reason lists. Roster clicks fill the offender and served-by boxes in turn, steered
 * by _servedBySlotActive. Each length button builds entries from the current time, numbers and
 * list choices through AddPenalty. The time wizard may open when the control first becomes visible
 * or whenever the relative time box is entered.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.Gamereport;
using e_grep.ui.Controls.Roster;
using e_grep.Wizards;

namespace e_grep.ui
{
    /// <summary>
    /// Penalty entry of the PenaltyInputWizardForm. The user sets the time, picks the offender
    /// (and who serves) from either team's roster buttons or types the numbers, picks the offence
    /// and an optional reason, and adds the penalty with one of the length buttons. OK raises
    /// PenaltiesAccepted with the entries in GetPenalties; Cancel raises PenaltiesCanceled.
    /// </summary>
    public class PenaltyInputWizard : UserControl
    {
        private Session _session;
        /// <summary>
        /// Set by SetRuleset and cleared the first time the control becomes visible, so the time
        /// wizard opens at most once on its own.
        /// </summary>
        private bool _showTimeWizardOnOpen;
        private bool _useTimeWizard;
        /// <summary>
        /// True after an offender is chosen; the next roster click for the same team then fills
        /// served by instead.
        /// </summary>
        private bool _servedBySlotActive;
        private int _minorSeconds = 120;
        private int _majorSeconds = 300;
        private string _homeName = "";
        private string _awayName = "";
        /// <summary>
        /// Colors stay black on white until SetRuleset sets them.
        /// </summary>
        private Color _homeBack = Color.White, _awayBack = Color.White, _homeFore = Color.Black, _awayFore = Color.Black;
        private readonly List<NewPenaltyEntry> _penalties = new List<NewPenaltyEntry>();

        private Panel pTime;
        private Label lblRelativeTimeHeader;
        private TextBox txtRelativeTime;
        private Label lblAbsoluteTimeHeader;
        private TextBox txtAbsoluteTime;
        private Panel pHome;
        private Label lblHomeTeam;
        private TeamRosterButtonList rosterHome;
        private Panel pAway;
        private Label lblAwayTeam;
        private TeamRosterButtonList rosterAway;
        private Panel pCenter;
        private RadioButton rbHome;
        private RadioButton rbAway;
        private Label lblOffenderHeader;
        private TextBox txtOffender;
        private Label lblServedByHeader;
        private TextBox txtServedBy;
        private Label lblPenaltyHeader;
        private ListBox lisOffence;
        private Label lblReasonHeader;
        private ListBox lisReason;
        private FlowLayoutPanel flpLengths;
        private ListBox lisPenalties;
        private Button btnRemove;
        private Panel pBottom;
        private Button btnOk;
        private Button btnCancel;

        public event EventHandler PenaltiesAccepted;
        public event EventHandler PenaltiesCanceled;

        public PenaltyInputWizard()
        {
            InitializeComponent();
        }

        public List<NewPenaltyEntry> GetPenalties
        {
            // Returns a copy, so callers cannot change the internal list.
            get { return _penalties.ToList(); }
        }

        /// <summary>
        /// Fills the roster buttons and the offence lists from the session.
        /// </summary>
        public Session Session
        {
            set
            {
                _session = value;
                rosterHome.DrawButtons(_session.Data.Gamereport.playersHome, _homeBack, _homeFore, true, true);
                rosterAway.DrawButtons(_session.Data.Gamereport.playersAway, _awayBack, _awayFore, false, true);
                foreach (ucTeamMemberPosition btn in rosterHome.PlayerButtons.Concat(rosterAway.PlayerButtons))
                    btn.ButtonWasClicked += HandleRosterButtonClicked;
                // The setting only picks which InfoData property the lists display; AddPenalty
                // stores the pelromex value whatever is displayed.
                string displayMember = _session.Settings.OUTPUT_FORMAT == 4 ? "local" : "pelromex_local";
                lisOffence.DisplayMember = displayMember;
                lisOffence.DataSource = _session.PELROMEXNames.Penalties.ToList();
                lisReason.DisplayMember = displayMember;
                // A blank first item lets index 0 mean no reason. The offence list starts with
                // nothing selected, so an offence has to be picked before most length buttons add
                // anything.
                lisReason.DataSource = new List<InfoData> { new InfoData("", "", 8) }.Concat(_session.PELROMEXNames.Penalties).ToList();
                lisOffence.SelectedIndex = -1;
                lisReason.SelectedIndex = 0;
            }
        }

        public void SetRuleset(string relativeGametime, string absoluteGametime, int minorSeconds, int majorSeconds, Color theHomeBackColor, Color theAwayBackColor, Color theHomeForeColor, Color theAwayForeColor, string theHomeTeamname, string theAwayTeamname, bool showTimeWizardOnOpen, bool useTimeWizard)
        {
            Language l = Language.Current;
            lblRelativeTimeHeader.Text = l["243"];
            lblAbsoluteTimeHeader.Text = l["244"];
            lblOffenderHeader.Text = l["33a"];
            lblPenaltyHeader.Text = l["35"];
            btnOk.Text = l["459"];
            btnCancel.Text = l["248"];

            _minorSeconds = minorSeconds;
            _majorSeconds = majorSeconds;
            _homeBack = theHomeBackColor;
            _awayBack = theAwayBackColor;
            _homeFore = theHomeForeColor;
            _awayFore = theAwayForeColor;
            _homeName = theHomeTeamname ?? "";
            _awayName = theAwayTeamname ?? "";
            _showTimeWizardOnOpen = showTimeWizardOnOpen;
            _useTimeWizard = useTimeWizard;

            // The team names also label the radio buttons that say which team the penalty is
            // against.
            lblHomeTeam.Text = rbHome.Text = _homeName;
            lblAwayTeam.Text = rbAway.Text = _awayName;
            lblHomeTeam.BackColor = theHomeBackColor;
            lblHomeTeam.ForeColor = theHomeForeColor;
            lblAwayTeam.BackColor = theAwayBackColor;
            lblAwayTeam.ForeColor = theAwayForeColor;

            txtRelativeTime.Text = relativeGametime;
            txtAbsoluteTime.Text = absoluteGametime;
            // Without the time wizard only the absolute time is typed; it starts at the live time.
            if (!_useTimeWizard)
            {
                txtRelativeTime.Visible = false;
                lblRelativeTimeHeader.Visible = false;
                // Falls back to the live game time of Session.Current, not of the session given to
                // the Session setter.
                if (string.IsNullOrEmpty(absoluteGametime))
                    txtAbsoluteTime.Text = Session.Current.LiveSituation.Gametime.MMSS;
            }

            // One button per length: minor, double minor, major, misconduct, game misconduct,
            // match penalty and penalty shot.
            flpLengths.Controls.Clear();
            // Minutes come from integer division: a 120-second minor shows 2' and 2'+2', a
            // 300-second major 5', and 90 seconds would show 1'. The double minor adds two entries
            // of minorSeconds each rather than one of twice the length.
            AddLengthButton($"{minorSeconds / 60}'", "MINOR", minorSeconds, 1);
            AddLengthButton($"{minorSeconds / 60}'+{minorSeconds / 60}'", "MINOR", minorSeconds, 2);
            AddLengthButton($"{majorSeconds / 60}'", "MAJOR", majorSeconds, 1);
            AddLengthButton("10'", "MISC", 600, 1);
            AddLengthButton("GA-MI", "GAMI", 1200, 1);
            AddLengthButton("MATCH", "MATCH", 1500, 1);
            // The penalty shot has 0 seconds and needs no offence.
            AddLengthButton("PS", "PS", 0, 1);
        }

        public void SetSelectedOffendingPlayer(clsSinglePlayer player)
        {
            if (player == null) return;
            // Marks the offender's team and arms served by, as a roster click would, but leaves
            // the served-by box as it is.
            txtOffender.Text = player.playerJerseyNr;
            (player.isHomeTeam ? rbHome : rbAway).Checked = true;
            _servedBySlotActive = true;
        }

        public void SetSelectedServedByPlayer(clsSinglePlayer player)
        {
            if (player == null) return;
            txtServedBy.Text = player.playerJerseyNr;
        }

        protected override void OnVisibleChanged(EventArgs e)
        {
            base.OnVisibleChanged(e);
            if (Visible && !Disposing && _showTimeWizardOnOpen)
            {
                // Cleared before opening, so a later visibility change does not open the wizard
                // again.
                _showTimeWizardOnOpen = false;
                HandleGametimeWizardNeeded();
            }
        }

        private void HandleGametimeWizardNeeded()
        {
            TimeInputForm tif = new TimeInputForm();
            tif.SetupMultiLanguage();
            // Starts the wizard from the typed relative time, or from one the TimeInputForm
            // computes when the box is empty.
            tif.SetFormValues(string.IsNullOrEmpty(txtRelativeTime.Text) ? tif.CalculateRelativeTimeToUse() : txtRelativeTime.Text);
            tif.ShowDialog();
            // Any other result leaves both time boxes unchanged.
            if (tif.ReturnValue == TimeInputFormReturnValue.GAMETIME)
            {
                txtAbsoluteTime.Text = TimeWizard.AbsoluteGametime.MMSS;
                txtRelativeTime.Text = TimeWizard.RelativeGametimeString;
                txtOffender.Focus();
            }
        }

        private void txtRelativeTime_Enter(object sender, EventArgs e)
        {
            if (_useTimeWizard) HandleGametimeWizardNeeded();
        }

        /// <summary>
        /// The first click picks the offender and his team, the next one who serves; a player of
        /// the other team starts again with the offender.
        /// </summary>
        private void HandleRosterButtonClicked(object sender, ucTeamMemberPosition.TeamMemberEventArgs e)
        {
            // The team is found by which list owns the clicked button. Example: home 12 sets
            // offender 12 and checks home; home 7 then fills served by 7. A further click, or a
            // click on an away player at any point, starts over with a new offender and an empty
            // served by.
            bool isHome = rosterHome.PlayerButtons.Contains(sender);
            if (_servedBySlotActive && isHome == rbHome.Checked)
            {
                txtServedBy.Text = e.Player.playerJerseyNr;
                _servedBySlotActive = false;
                return;
            }
            txtOffender.Text = e.Player.playerJerseyNr;
            txtServedBy.Text = "";
            (isHome ? rbHome : rbAway).Checked = true;
            _servedBySlotActive = true;
        }

        private void AddLengthButton(string text, string penaltyType, int seconds, int count)
        {
            Button btn = new Button { Text = text, Size = new Size(90, 40), FlatStyle = FlatStyle.Flat, Font = new Font("Tahoma", 11.25F, FontStyle.Bold) };
            btn.Click += (s, e) => AddPenalty(penaltyType, seconds, count);
            flpLengths.Controls.Add(btn);
        }

        /// <summary>
        /// Needs an offender and, except for a penalty shot, an offence; otherwise nothing is added.
        /// </summary>
        private void AddPenalty(string penaltyType, int seconds, int count)
        {
            InfoData offence = lisOffence.SelectedItem as InfoData;
            InfoData reason = lisReason.SelectedItem as InfoData;
            // The offender is trimmed and uppercased, served by only trimmed. Both are matched by
            // exact text against the roster's jersey numbers to find last names, which stay empty
            // without a session or a match.
            string offender = txtOffender.Text.Trim().ToUpper();
            if (offender == "" || (offence == null && penaltyType != "PS")) return;

            bool againstHome = rbHome.Checked;
            TeamRoster roster = _session == null ? null : againstHome ? _session.Data.Gamereport.playersHome : _session.Data.Gamereport.playersAway;
            string servedBy = txtServedBy.Text.Trim();
            for (int i = 0; i < count; i++)
            {
                // Each entry parses the absolute time box at the moment the button is clicked.
                NewPenaltyEntry entry = new NewPenaltyEntry
                {
                    TeamName = againstHome ? _homeName : _awayName,
                    Gametime = GameTime.FromMMSS(txtAbsoluteTime.Text),
                    OffenderJerseyNumber = offender,
                    OffenderPlayerName = roster?.FirstOrDefault(p => p.playerJerseyNr == offender)?.lastName ?? "",
                    ServedByJerseyNumber = servedBy,
                    ServedByPlayerName = roster?.FirstOrDefault(p => p.playerJerseyNr == servedBy)?.lastName ?? "",
                    PenaltyLengthInSeconds = seconds,
                    Offence = offence?.pelromex ?? "",
                    OffenceReason = reason?.pelromex ?? "",
                    AgainstHomeTeam = againstHome,
                    PenaltyType = penaltyType
                };
                // Shows whole minutes of the length, so a penalty shot shows 0'. Served by only
                // appears when one was given.
                entry.DisplayString = $"{entry.Gametime.MMSS}  {entry.TeamName}  {entry.DisplayOffenderName}  {entry.Offence} {seconds / 60}'" + (servedBy != "" ? $"  ({entry.DisplayServedByName})" : "");
                _penalties.Add(entry);
            }
            RefreshPenaltyList();
            // Offender and served by are cleared for the next penalty, while the time, offence and
            // reason stay selected.
            txtOffender.Text = "";
            txtServedBy.Text = "";
            _servedBySlotActive = false;
        }

        private void RefreshPenaltyList()
        {
            // Clearing DataSource first forces the list box to rebind. A fresh copy is bound each
            // time, so the list box shows the current entries.
            lisPenalties.DataSource = null;
            lisPenalties.DisplayMember = "DisplayString";
            lisPenalties.DataSource = _penalties.ToList();
        }

        private void btnRemove_Click(object sender, EventArgs e)
        {
            // Nothing happens when no entry is selected.
            if (lisPenalties.SelectedItem is NewPenaltyEntry entry)
            {
                _penalties.Remove(entry);
                RefreshPenaltyList();
            }
        }

        private void btnOk_Click(object sender, EventArgs e)
        {
            // Only raises the event; reading GetPenalties and closing are up to the handler.
            PenaltiesAccepted?.Invoke(this, EventArgs.Empty);
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            PenaltiesCanceled?.Invoke(this, EventArgs.Empty);
        }

        private static Label HeaderLabel(string text, Point location, int width)
        {
            return new Label { Text = text, Location = location, Size = new Size(width, 20), Font = new Font("Tahoma", 9.75F, FontStyle.Bold) };
        }

        /// <summary>
        /// Panels are added center first and time last. Docked controls added later are laid out
        /// first, so the time strip, bottom bar and side rosters take their places and the center
        /// fills what is left.
        /// </summary>
        private void InitializeComponent()
        {
            Font big = new Font("Tahoma", 15.75F, FontStyle.Bold);
            this.SuspendLayout();
            // 
            // pTime
            // 
            this.lblRelativeTimeHeader = HeaderLabel("Relative time", new Point(10, 5), 150);
            this.txtRelativeTime = new TextBox { Location = new Point(10, 27), Size = new Size(150, 33), Font = big, Name = "txtRelativeTime" };
            this.txtRelativeTime.Enter += new EventHandler(this.txtRelativeTime_Enter);
            this.lblAbsoluteTimeHeader = HeaderLabel("Absolute time", new Point(180, 5), 150);
            this.txtAbsoluteTime = new TextBox { Location = new Point(180, 27), Size = new Size(150, 33), Font = big, Name = "txtAbsoluteTime" };
            this.pTime = new Panel { Dock = DockStyle.Top, Height = 70, Name = "pTime" };
            this.pTime.Controls.AddRange(new Control[] { lblRelativeTimeHeader, txtRelativeTime, lblAbsoluteTimeHeader, txtAbsoluteTime });
            // 
            // pHome / pAway
            // 
            this.lblHomeTeam = new Label { Dock = DockStyle.Top, Height = 30, TextAlign = ContentAlignment.MiddleCenter, Font = new Font("Tahoma", 11.25F, FontStyle.Bold) };
            this.rosterHome = new TeamRosterButtonList { Dock = DockStyle.Fill, Name = "rosterHome" };
            this.pHome = new Panel { Dock = DockStyle.Left, Width = 290, Name = "pHome" };
            this.pHome.Controls.Add(this.rosterHome);
            this.pHome.Controls.Add(this.lblHomeTeam);
            this.lblAwayTeam = new Label { Dock = DockStyle.Top, Height = 30, TextAlign = ContentAlignment.MiddleCenter, Font = new Font("Tahoma", 11.25F, FontStyle.Bold) };
            this.rosterAway = new TeamRosterButtonList { Dock = DockStyle.Fill, Name = "rosterAway" };
            this.pAway = new Panel { Dock = DockStyle.Right, Width = 290, Name = "pAway" };
            this.pAway.Controls.Add(this.rosterAway);
            this.pAway.Controls.Add(this.lblAwayTeam);
            // 
            // pCenter
            // 
            this.rbHome = new RadioButton { Location = new Point(10, 5), Size = new Size(300, 24), Checked = true, Font = new Font("Tahoma", 9.75F, FontStyle.Bold) };
            this.rbAway = new RadioButton { Location = new Point(320, 5), Size = new Size(300, 24), Font = new Font("Tahoma", 9.75F, FontStyle.Bold) };
            this.lblOffenderHeader = HeaderLabel("Offender", new Point(10, 35), 150);
            this.txtOffender = new TextBox { Location = new Point(10, 57), Size = new Size(150, 33), Font = big, Name = "txtOffender" };
            this.lblServedByHeader = HeaderLabel("Served by", new Point(180, 35), 150);
            this.txtServedBy = new TextBox { Location = new Point(180, 57), Size = new Size(150, 33), Font = big, Name = "txtServedBy" };
            this.lblPenaltyHeader = HeaderLabel("Penalty", new Point(10, 100), 340);
            this.lisOffence = new ListBox { Location = new Point(10, 122), Size = new Size(340, 250), Name = "lisOffence" };
            this.lblReasonHeader = HeaderLabel("Reason", new Point(360, 100), 340);
            this.lisReason = new ListBox { Location = new Point(360, 122), Size = new Size(340, 250), Name = "lisReason" };
            this.flpLengths = new FlowLayoutPanel { Location = new Point(10, 380), Size = new Size(690, 50), Name = "flpLengths" };
            this.lisPenalties = new ListBox { Location = new Point(10, 440), Size = new Size(600, 120), Name = "lisPenalties" };
            this.btnRemove = new Button { Location = new Point(620, 440), Size = new Size(80, 30), Text = "X", FlatStyle = FlatStyle.Flat };
            this.btnRemove.Click += new EventHandler(this.btnRemove_Click);
            this.pCenter = new Panel { Dock = DockStyle.Fill, Name = "pCenter" };
            this.pCenter.Controls.AddRange(new Control[] { rbHome, rbAway, lblOffenderHeader, txtOffender, lblServedByHeader, txtServedBy, lblPenaltyHeader, lisOffence, lblReasonHeader, lisReason, flpLengths, lisPenalties, btnRemove });
            // 
            // pBottom
            // 
            this.btnCancel = new Button { Dock = DockStyle.Left, Width = 150, Text = "Cancel", FlatStyle = FlatStyle.Flat, Name = "btnCancel" };
            this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
            this.btnOk = new Button { Dock = DockStyle.Right, Width = 150, Text = "OK", FlatStyle = FlatStyle.Flat, Name = "btnOk" };
            this.btnOk.Click += new EventHandler(this.btnOk_Click);
            this.pBottom = new Panel { Dock = DockStyle.Bottom, Height = 40, Name = "pBottom" };
            this.pBottom.Controls.Add(this.btnCancel);
            this.pBottom.Controls.Add(this.btnOk);
            // 
            // PenaltyInputWizard
            // 
            this.BackColor = Color.White;
            this.Controls.Add(this.pCenter);
            this.Controls.Add(this.pHome);
            this.Controls.Add(this.pAway);
            this.Controls.Add(this.pBottom);
            this.Controls.Add(this.pTime);
            this.Font = new Font("Tahoma", 8.25F, FontStyle.Regular);
            this.Name = "PenaltyInputWizard";
            this.Size = new Size(1300, 690);
            this.ResumeLayout(false);
        }
    }
}
