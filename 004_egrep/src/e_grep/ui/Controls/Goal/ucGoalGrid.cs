/*
 * Shows one team's goals in a grid and lets the user add goals by typing a short text into the
 * parser box, or through a wizard form, and delete them after a confirmation. InitGrid must run
 * before anything else, because it binds the session and the goal update manager and subscribes to
 * their events. Every change goes through the GoalUpdateManager: new goals and grid edits are sent
 * to it, and its GoalChanged event feeds the result back into the grid, filtered to this control's
 * team side. PatternMatching writes what it parses into private fields, HandleClickAddGoalButton
 * builds the goal from them and then resets them. Error-check results colour the rows of faulty
 * goals.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using e_grep;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.UpdateManager;
using e_grep.ui.Forms;
using FontAwesome.Sharp;
using EvsaRen;

namespace e_grep.ui.Controls.Goal
{
    public class ucGoalGrid : UserControl
    {
        private Session _session;
        private GoalUpdateManager _updateManager;
        /// <summary>
        /// Parsed tag flags. PatternMatching only ever sets them to true, so they stay set until
        /// HandleClickAddGoalButton clears them after each add.
        /// </summary>
        private bool _isPenaltyShot = false;
        private bool _isAwardedGoal = false;
        private bool _isEmptyNet = false;
        /// <summary>
        /// Signed strength from the strength tags (+2 down to -2). It stays 0 when no strength tag
        /// is found.
        /// </summary>
        private int _gamestrength = 0;

        /// <summary>
        /// First holds the raw digit run found by the parser, then the relative MM:SS time returned
        /// by GameTimeCheck.
        /// </summary>
        private string _gametimeRelative;
        private string _gametimeAbsolute;
        /// <summary>
        /// Jersey numbers kept as strings. An empty string means the slot is unused and becomes -1
        /// when the GoalData is built.
        /// </summary>
        private string _scorer;
        private string _firstAssist;
        private string _secondAssist;

        /// <summary>
        /// Decides which side's goals this grid shows and which side new goals are credited to. It
        /// is true until InitGrid sets it.
        /// </summary>
        private bool _managesHomeTeam = true;
        private System.Drawing.Color _teamBackgroundColor;
        private System.Drawing.Color _teamForegroundColor;

        /// <summary>
        /// The autofill flags only take effect while _showPlusMinus is also true.
        /// </summary>
        private bool _autofillPlusMinusGk;
        private bool _autofillPlusMinusScorerAssist;
        private bool _showPlusMinus;

        /// <summary>
        /// Decides whether the wizard may show its time step, and is also passed on to the wizard
        /// itself.
        /// </summary>
        private bool _useTimeWizard;

        private System.ComponentModel.IContainer components = null;
        private Panel pBottom;
        private IconButton btnDeleteGoal;
        /// <summary>
        /// Each row's Tag holds its clsGoal, which the delete handler reads back.
        /// </summary>
        private GoalDatagridView dgvGoals;
        private System.Windows.Forms.TextBox txtParserText;
        private IconButton btnAddGoal;
        private Label lblGoalPlaceholder;

        /// <summary>
        /// Only builds the child controls. _session and _updateManager stay null until InitGrid
        /// runs, so the add, delete and reload paths need it first.
        /// </summary>
        public ucGoalGrid()
        {
            InitializeComponent();
        }

        /// <summary>
        /// NO_WIZARD means the text gave a valid time and a scorer. GOAL means player data must
        /// come from the wizard. GOAL_TIME means the time is missing or invalid as well.
        /// </summary>
        public enum PatternMatchingResult
        {
            NO_WIZARD = 0,
            GOAL = 1,
            GOAL_TIME = 2
        }
        /// <summary>
        /// Only stores the flags for the next add. It does not change whether the grid shows the
        /// plus/minus columns.
        /// </summary>
        public void SetPlusMinusStates(bool showPlusMinus, bool autofillPlusMinusGk, bool autofillPlusMinusScorerAssist)
        {
            _showPlusMinus = showPlusMinus;
            _autofillPlusMinusGk = autofillPlusMinusGk;
            _autofillPlusMinusScorerAssist = autofillPlusMinusScorerAssist;
        }
        /// <summary>
        /// Read at the next add, both to decide whether the wizard shows its time step and as a
        /// value passed to the wizard.
        /// </summary>
        public void SetTimeWizardUse(bool useTimeWizard)
        {
            _useTimeWizard = useTimeWizard;
        }

        /// <summary>
        /// Call once per control, since each call adds another subscription to the update manager,
        /// grid and error-check events.
        /// </summary>
        public void InitGrid(Session session, bool managesHomeTeam, System.Drawing.Color backColor, System.Drawing.Color foreColor, string addButtonText, string deleteButtonText, int goalGridWidth)
        {
            _session = session;
            _updateManager = _session.GoalUpdateManager;
            this.Width = goalGridWidth;
            dgvGoals.InitGrid(session);
            // When the output format setting is 7, the plus/minus columns start hidden. The
            // visibility methods below can still change this later.
            if (_session.Settings.OUTPUT_FORMAT == 7)
            {
                dgvGoals.ShowPlusMinus = false;
            }
            _managesHomeTeam = managesHomeTeam;
            _teamBackgroundColor = backColor;
            _teamForegroundColor = foreColor;
            SetTeamColor(backColor, foreColor);

            // The captions are cleared, so the buttons show only their icons. The text parameters
            // are not applied.
            btnAddGoal.Text = "";
            btnDeleteGoal.Text = "";

            // Goals added, changed or deleted anywhere reach this grid through HandleGoalChanged,
            // including the ones this control itself sends.
            _updateManager.GoalChanged += HandleGoalChanged;
            dgvGoals.GoalChanged += HandleGridGoalChanged;

            _session.CheckManager.OnErrorsChecked += this.HandleErrorCheck;
        }

        /// <summary>
        /// Toggles the column visibility on the grid. The autofill flags are not touched.
        /// </summary>
        public void SwitchPlusMinusVisible()
        {
            dgvGoals.ShowPlusMinus = !dgvGoals.ShowPlusMinus;
        }

        public void SetPlusMinusVisible(bool isVisible)
        {
            dgvGoals.ShowPlusMinus = isVisible;
        }

        /// <summary>
        /// Clears every colour mark first, so goals fixed since the last check lose their mark.
        /// Then it re-marks only results of Error severity that belong to this grid's side.
        /// </summary>
        private void HandleErrorCheck(object sender, ErrorCheckEventArgs e)
        {
            // clear all softwarechecks first
            dgvGoals.ResetCellColors();

            foreach (var goalError in e.CheckResults.OfType<GoalsCheckResult>().Where(r => r.Severity == ErrorSeverity.Error && r.Goal.scoredByHomeTeam == _managesHomeTeam))
                dgvGoals.MarkErrorGoal(goalError);
        }

        /// <summary>
        /// Stores the colours for the wizard form and paints only the bottom panel. The grid keeps
        /// its own styles.
        /// </summary>
        public void SetTeamColor(System.Drawing.Color backColor, System.Drawing.Color foreColor)
        {
            _teamBackgroundColor = backColor;
            _teamForegroundColor = foreColor;

            pBottom.BackColor = backColor;
        }

        /// <summary>
        /// The grid's own edit event does not set the side, so it is forced to this grid's team
        /// before the manager applies the update. The manager then reports the change back through
        /// HandleGoalChanged.
        /// </summary>
        private void HandleGridGoalChanged(object sender, GoalChangedEventArgs e)
        {
            GoalData gd = e.Data;
            gd.scoredByHomeTeam = _managesHomeTeam;
            _updateManager.Update(e.Goal, gd);
        }

        /// <summary>
        /// The manager reports goals of both sides, and goals of the other team are skipped.
        /// Unknown event types are ignored.
        /// </summary>
        private void HandleGoalChanged(object sender, GoalUpdateEventArgs e)
        {
            if (e.Goal.scoredByHomeTeam != _managesHomeTeam) return;

            switch (e.EventType)
            {
                case GoalUpdateType.Added:
                    dgvGoals.AddGoal(e.Goal);
                    break;
                case GoalUpdateType.Changed:
                    dgvGoals.ReloadSingleGoal(e.Goal);
                    break;
                case GoalUpdateType.Deleted:
                    dgvGoals.DeleteGoal(e.Goal);
                    break;
                default: break;
            }
        }

        /// <summary>
        /// Takes the side as a parameter rather than using _managesHomeTeam, and passes the
        /// matching goals to the grid in report order.
        /// </summary>
        public void ReloadGoalsList(bool homeTeam)
        {
            List<clsGoal> goalsList = _session.Data.Gamereport.goals.Where(w => w.scoredByHomeTeam == homeTeam).ToList();
            if (goalsList != null)
            {
                dgvGoals.AddGoalsList(goalsList);
            }

        }

        private void btnDeleteGoal_Click(object sender, EventArgs e)
        {
            HandelClickDeleteGoalButton();
        }

        /// <summary>
        /// Works on the row of the current cell and returns quietly when there is none. Only a Yes
        /// answer deletes, and the row itself is removed later when the manager raises its Deleted
        /// event.
        /// </summary>
        private void HandelClickDeleteGoalButton()
        {
            if (dgvGoals.CurrentCell == null) return;
            int rowID = dgvGoals.CurrentCell.RowIndex;
            if (rowID < 0) return;

            clsGoal goal = (clsGoal)dgvGoals.Rows[rowID].Tag;

            MessageForm mfrm = new MessageForm();
            Language l = Language.Current;
            mfrm.SetOperationMode($"{l["557"]} @ {goal.GameTimeMMSS}, {l["552"]} #{goal.scoredBy}", l["407"], MessageFormButtonOptions.YES_NO, l["506"], l["505"]);

            DialogResult selectedResult = mfrm.ShowDialog();

            if (selectedResult != DialogResult.Yes) return;
            _updateManager.DeleteGoal((clsGoal)dgvGoals.Rows[rowID].Tag);
        }

        /// <summary>
        /// Shootout goals are matched by team and game second. If a goal of this side already
        /// exists at that second, it is replaced through Update, otherwise a new one is added. The
        /// scorer goes into the first plus slot and the goalkeeper into the sixth minus slot.
        /// </summary>
        public void AddShootoutGoal(string mmss, int scoredBy, int goalkeeper)
        {
            int gametimeSec = GameTime.MMSSToSec(mmss);
            // FirstOrDefault takes the first goal found, so only that one is updated if several
            // share the second.
            clsGoal existingGoal = _session.Data.Gamereport.goals.Where(w => w.scoredByHomeTeam == _managesHomeTeam && w.gametime == gametimeSec).FirstOrDefault();
            GoalData data = new GoalData()
            {
                gametimeSec = GameTime.MMSSToSec(mmss),
                scoredBy = scoredBy,
                assistBy = -1,
                assist2By = -1,
                scoredByHomeTeam = _managesHomeTeam,
                isEmptyNet = false,
                isPShot = true,
                gameStrength = 0,
                pp1 = scoredBy,
                pp2 = -1,
                pp3 = -1,
                pp4 = -1,
                pp5 = -1,
                pp6 = -1,
                np1 = -1,
                np2 = -1,
                np3 = -1,
                np4 = -1,
                np5 = -1,
                np6 = goalkeeper
            };

            // Both branches clear the parser box, so the next entry starts with empty text.
            if (existingGoal == null)
            {
                _updateManager.Add(data);
                txtParserText.Text = "";
            }
            else
            {
                _updateManager.Update(existingGoal, data);
                txtParserText.Text = "";
            }
        }

        private void btnAddGoal_Click(object sender, EventArgs e)
        {
            HandleClickAddGoalButton();
        }

        /// <summary>
        /// The text is parsed first. A complete parse builds the goal directly, otherwise the
        /// wizard opens prefilled with the parsed values. In every case the parse state and the
        /// text box are reset at the end, even when the wizard is cancelled.
        /// </summary>
        private void HandleClickAddGoalButton()
        {
            AddGoalWizardForm frm = new AddGoalWizardForm();
            PatternMatchingResult patternMatchingResult = PatternMatching(txtParserText.Text);
            int goalkeeperHome = -1;
            int goalkeeperGuest = -1;
            GoalStatsCalculator calculator = new GoalStatsCalculator();

            if (patternMatchingResult != PatternMatchingResult.NO_WIZARD)
            {
                AddGoalWizardDataPackage goalData = new AddGoalWizardDataPackage()
                {
                    gametimeRelative = _gametimeRelative,
                    gametimeAbsolute = _gametimeAbsolute,
                    scorer = _scorer,
                    firstAssist = _firstAssist,
                    secondAssist = _secondAssist,
                    isAwardedGoal = _isAwardedGoal,
                    isEmptyNet = _isEmptyNet,
                    isPenaltyShot = _isPenaltyShot,
                    gamestrength = _gamestrength
                };

                // The wizard shows its time step only when the time wizard is enabled and the
                // parse lacked a usable time.
                bool withGoalTime = _useTimeWizard && patternMatchingResult == PatternMatchingResult.GOAL_TIME;
                frm.SetValues(_session, goalData, _managesHomeTeam,
                    _managesHomeTeam ? Session.Current.Data.Gamereport.playersHome : Session.Current.Data.Gamereport.playersAway,
                    _teamBackgroundColor, _teamForegroundColor, withGoalTime, _useTimeWizard, Language.Current
                );

                DialogResult result = frm.ShowDialog();

                // Cancelling adds nothing, but the reset further down still clears the typed text
                // and parsed fields.
                if (result == DialogResult.OK)
                {
                    goalData = frm.GetGoalValues();
                    int scorerBy = !string.IsNullOrEmpty(goalData.scorer) ? Convert.ToInt32(goalData.scorer) : -1;
                    int assistBy = !string.IsNullOrEmpty(goalData.firstAssist) ? Convert.ToInt32(goalData.firstAssist) : -1;
                    int assist2By = !string.IsNullOrEmpty(goalData.secondAssist) ? Convert.ToInt32(goalData.secondAssist) : -1;

                    // The goalkeeper lookup runs only when both plus/minus and goalkeeper autofill
                    // are on. An empty or "-" result means no goalkeeper and becomes -1.
                    if (_autofillPlusMinusGk && _showPlusMinus)
                    {
                        // The side flags are swapped for an away-team grid, so goalkeeperHome
                        // always ends up as this grid's own goalkeeper and goalkeeperGuest as the
                        // opponent's.
                        if (_managesHomeTeam)
                        {
                            string gkHome = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, true, GameTime.FromMMSS(goalData.gametimeAbsolute));
                            goalkeeperHome = string.IsNullOrEmpty(gkHome) || gkHome == "-" ? -1 : Convert.ToInt32(gkHome);
                            string gkGuest = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, false, GameTime.FromMMSS(goalData.gametimeAbsolute));
                            goalkeeperGuest = string.IsNullOrEmpty(gkGuest) || gkGuest == "-" ? -1 : Convert.ToInt32(gkGuest);
                        }
                        else
                        {
                            string gkHome = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, false, GameTime.FromMMSS(goalData.gametimeAbsolute));
                            goalkeeperHome = string.IsNullOrEmpty(gkHome) || gkHome == "-" ? -1 : Convert.ToInt32(gkHome);
                            string gkGuest = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, true, GameTime.FromMMSS(goalData.gametimeAbsolute));
                            goalkeeperGuest = string.IsNullOrEmpty(gkGuest) || gkGuest == "-" ? -1 : Convert.ToInt32(gkGuest);
                        }
                    }

                    // An awarded goal sets both the empty-net and penalty-shot flags. Scorer and
                    // assists fill plus slots 1–3 unless one of them equals the own goalkeeper.
                    // Example: scorer 7, assist 12, no second assist, goalkeeper 30 gives pp1=7,
                    // pp2=12, pp3=-1, pp6=30.
                    GoalData data = new GoalData()
                    {
                        gametimeSec = GameTime.MMSSToSec(goalData.gametimeAbsolute),
                        scoredBy = scorerBy,
                        assistBy = assistBy,
                        assist2By = assist2By,
                        scoredByHomeTeam = _managesHomeTeam,
                        isEmptyNet = goalData.isEmptyNet || goalData.isAwardedGoal,
                        isPShot = goalData.isPenaltyShot || goalData.isAwardedGoal,
                        gameStrength = goalData.gamestrength,
                        pp1 = _showPlusMinus && _autofillPlusMinusScorerAssist && scorerBy != goalkeeperHome ? scorerBy : -1,
                        pp2 = _showPlusMinus && _autofillPlusMinusScorerAssist && assistBy != goalkeeperHome ? assistBy : -1,
                        pp3 = _showPlusMinus && _autofillPlusMinusScorerAssist && assist2By != goalkeeperHome ? assist2By : -1,
                        pp4 = -1,
                        pp5 = -1,
                        pp6 = goalkeeperHome,
                        np1 = -1,
                        np2 = -1,
                        np3 = -1,
                        np4 = -1,
                        np5 = -1,
                        np6 = goalkeeperGuest
                    };

                    _updateManager.Add(data);
                }
            }
            else
            {
                // Complete parse: the goal is built straight from the parsed fields, with the same
                // goalkeeper and plus/minus rules as the wizard branch.
                int scorerBy = !string.IsNullOrEmpty(_scorer) ? Convert.ToInt32(_scorer) : -1;
                int assistBy = !string.IsNullOrEmpty(_firstAssist) ? Convert.ToInt32(_firstAssist) : -1;
                int assist2By = !string.IsNullOrEmpty(_secondAssist) ? Convert.ToInt32(_secondAssist) : -1;

                if (_autofillPlusMinusGk && _showPlusMinus)
                {
                    if (_managesHomeTeam)
                    {
                        string gkHome = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, true, GameTime.FromMMSS(_gametimeAbsolute));
                        goalkeeperHome = string.IsNullOrEmpty(gkHome) || gkHome == "-" ? -1 : Convert.ToInt32(gkHome);
                        string gkGuest = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, false, GameTime.FromMMSS(_gametimeAbsolute));
                        goalkeeperGuest = string.IsNullOrEmpty(gkGuest) || gkGuest == "-" ? -1 : Convert.ToInt32(gkGuest);
                    }
                    else
                    {
                        string gkHome = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, false, GameTime.FromMMSS(_gametimeAbsolute));
                        goalkeeperHome = string.IsNullOrEmpty(gkHome) || gkHome == "-" ? -1 : Convert.ToInt32(gkHome);
                        string gkGuest = calculator.GetTheGoalkeeperOnIceAtGameTime(Session.Current.Data.Gamereport.gkChanges, true, GameTime.FromMMSS(_gametimeAbsolute));
                        goalkeeperGuest = string.IsNullOrEmpty(gkGuest) || gkGuest == "-" ? -1 : Convert.ToInt32(gkGuest);
                    }
                }

                GoalData data = new GoalData()
                {
                    gametimeSec = GameTime.MMSSToSec(_gametimeAbsolute),
                    scoredBy = scorerBy,
                    assistBy = assistBy,
                    assist2By = assist2By,
                    scoredByHomeTeam = _managesHomeTeam,
                    isEmptyNet = _isEmptyNet || _isAwardedGoal,
                    isPShot = _isPenaltyShot || _isAwardedGoal,
                    gameStrength = _gamestrength,
                    pp1 = _showPlusMinus && _autofillPlusMinusScorerAssist && scorerBy != goalkeeperHome ? scorerBy : -1,
                    pp2 = _showPlusMinus && _autofillPlusMinusScorerAssist && assistBy != goalkeeperHome ? assistBy : -1,
                    pp3 = _showPlusMinus && _autofillPlusMinusScorerAssist && assist2By != goalkeeperHome ? assist2By : -1,
                    pp4 = -1,
                    pp5 = -1,
                    pp6 = goalkeeperHome,
                    np1 = -1,
                    np2 = -1,
                    np3 = -1,
                    np4 = -1,
                    np5 = -1,
                    np6 = goalkeeperGuest
                };

                // With a positive game strength, the wizard is prepared without a time step, and
                // DirectShowMinorPenaltyWizard decides whether it is shown. Its dialog result is
                // not used, and the goal built above is added either way.
                if (_gamestrength > 0)
                {
                    AddGoalWizardDataPackage goalData = new AddGoalWizardDataPackage()
                    {
                        gametimeRelative = _gametimeRelative,
                        gametimeAbsolute = _gametimeAbsolute,
                        scorer = _scorer,
                        firstAssist = _firstAssist,
                        secondAssist = _secondAssist,
                        isAwardedGoal = _isAwardedGoal,
                        isEmptyNet = _isEmptyNet,
                        isPenaltyShot = _isPenaltyShot,
                        gamestrength = _gamestrength
                    };

                    frm.SetValues(_session, goalData, _managesHomeTeam,
                    _managesHomeTeam ? Session.Current.Data.Gamereport.playersHome : Session.Current.Data.Gamereport.playersAway,
                    _teamBackgroundColor, _teamForegroundColor, false, _useTimeWizard, Language.Current
                );

                    bool directCallMinorDialog = frm.DirectShowMinorPenaltyWizard();
                    if (directCallMinorDialog)
                    {
                        DialogResult result = frm.ShowDialog();
                    }
                }
                _updateManager.Add(data);
            }

            // Resets all parse state. The flags are only ever set to true by PatternMatching, so
            // without this they would carry over to the next goal.
            _gametimeRelative = "";
            _gametimeAbsolute = "";
            _scorer = "";
            _firstAssist = "";
            _secondAssist = "";
            _isPenaltyShot = false;
            _isAwardedGoal = false;
            _isEmptyNet = false;
            _gamestrength = 0;
            txtParserText.Text = "";
        }

        /// <summary>
        /// Empty input counts as valid. Otherwise only the last two characters matter, because the
        /// pattern is anchored at the end only: "422" passes with seconds 22, while "479" fails
        /// because 7 is not a valid tens-of-seconds digit.
        /// </summary>
        private bool CheckTimeStringForMMSS(string gametime)
        {
            if (String.IsNullOrEmpty(gametime))
            {
                return true;
            }

            Regex hmmssPattern = new Regex(@"(?:([0-9]{0,2}?\d))?([0-5]\d)$");
            return hmmssPattern.Match(gametime).Success;
        }

        /// <summary>
        /// Result of GameTimeCheck: the time within the current period, the time from game start,
        /// and whether the user must give the time in the wizard.
        /// </summary>
        public class ParserTime
        {
            public string RelativeMMSS { get; set; }
            public string AbsoluteMMSS { get; set; }
            public bool NeedsTimeWizard { get; set; }
        }

        /// <summary>
        /// Parses free text in fixed stages. Goal-type tags are read and removed first, then
        /// strength tags, then the first run of 3–5 digits as the time, then up to three 1–2 digit
        /// numbers as scorer and assists. Each stage works on the text left by the one before.
        /// </summary>
        private PatternMatchingResult PatternMatching(string eingabe)
        {
            // Empty input asks the wizard for both the time and the players.
            if (string.IsNullOrWhiteSpace(eingabe))
            {
                return PatternMatchingResult.GOAL_TIME;
            }

            // The tag alternation is built from the non-empty local goal names, plus the fixed
            // codes EN, PS and AG.
            List<InfoData> availableTags = Session.Current.PELROMEXNames.Goals.Where(w => !string.IsNullOrWhiteSpace(w.local)).ToList();
            string tagsToCheck = string.Join("|", availableTags.Select(s => s.local).ToList());
            string customtags = tagsToCheck + "|EN|PS|AG";

            // First pattern: Recognize tags
            Match tagMatch = Regex.Match(eingabe, customtags, RegexOptions.IgnoreCase);
            // Only the first tag occurrence is evaluated, so input holding two tags sets just one
            // flag. The Replace below still removes all of them.
            if (tagMatch.Success)
            {
                foreach (InfoData info in availableTags)
                {
                    // A match counts against both the local and the PELROMEX name. A flag is set only
                    // when the goal names list holds an entry with that PELROMEX code and a non-empty
                    // local name.
                    if (tagMatch.Value.ToUpper() == info.local.ToUpper() || tagMatch.Value.ToUpper() == (info.pelromex ?? "").ToUpper())
                    {
                        if (info.pelromex == "AG")
                        {
                            _isAwardedGoal = true;
                        }
                        else if (info.pelromex == "EN")
                        {
                            _isEmptyNet = true;
                        }
                        else if (info.pelromex == "PS")
                        {
                            _isPenaltyShot = true;
                        }
                    }
                }
            }
            string eingabeTags = Regex.Replace(eingabe, customtags, string.Empty, RegexOptions.IgnoreCase);

            //Second pattern: Recognize gamestrength tags
            Dictionary<string, int> gamestrengthList = new Dictionary<string, int>
            {
                { "+1", 1 },
                { "+2", 2 },
                { "-1", -1 },
                { "-2", -2 },
                { "PP1", 1 },
                { "PP", 1 },
                { "PP2", 2 },
                { "SH1", -1 },
                { "SH", -1 },
                { "SH2", -2 },
            };

            // Longer alternatives come first, so "PP2" is matched whole rather than as "PP"
            // followed by a stray "2" that would then be read as a player number.
            string gamestrengthTags = @"\+1|\+2|-1|-2|PP2|PP1|PP|SH2|SH1|SH";
            
            Match gamestrengthTagMatch = Regex.Match(eingabeTags, gamestrengthTags, RegexOptions.IgnoreCase);
            if (gamestrengthTagMatch.Success)
            {
                _gamestrength = gamestrengthList[gamestrengthTagMatch.Value.ToUpper()];
            }
            // Strength tags are removed before the number stages, so their digits are not taken
            // for a time or a jersey number.
            string eingabeGamestrengthTags = Regex.Replace(eingabeTags, gamestrengthTags, string.Empty, RegexOptions.IgnoreCase);

            // Third pattern: Recognize three-digit time e.g. 422
            string threeDigitTimePattern = @"[0-9]{3,5}";
            // Only the first occurrence is removed. Example: "422 7 12 9" gives time "422" and
            // leaves " 7 12 9" for the player stage.
            Match timeMatch = Regex.Match(eingabeGamestrengthTags, threeDigitTimePattern);
            string eingabeWithoutTime;
            if (timeMatch.Success)
            {
                _gametimeRelative = timeMatch.Value;
                _gametimeAbsolute = string.Empty;
                eingabeWithoutTime = eingabeGamestrengthTags.Remove(timeMatch.Index, timeMatch.Value.Length);
            }
            else
            {
                eingabeWithoutTime = eingabeGamestrengthTags;
            }

            // Fourth pattern: Recognize players e.g. 7 A1 A2
            string twoDigitNumberPattern = @"[0-9]{1,2}";
            // Example: " 7 12 9" gives scorer 7, first assist 12 and second assist 9. Any numbers
            // after the third are ignored.
            var numberMatches = Regex.Matches(eingabeWithoutTime, twoDigitNumberPattern);

            _scorer = numberMatches.Count > 0 ? numberMatches[0].Value : string.Empty;
            _firstAssist = numberMatches.Count > 1 ? numberMatches[1].Value : string.Empty;
            _secondAssist = numberMatches.Count > 2 ? numberMatches[2].Value : string.Empty;

            bool needsGoalWizard = false;
            bool needsTimeWizard = false;

            // A missing time, or one whose last two digits are not valid seconds, requires both
            // the goal wizard and the time wizard.
            if (string.IsNullOrEmpty(_gametimeRelative) || !CheckTimeStringForMMSS(_gametimeRelative))
            {
                needsGoalWizard = true;
                needsTimeWizard = true;
            }
            else
            {
                ParserTime time = GameTimeCheck(_gametimeRelative);
                if (time.NeedsTimeWizard)
                {
                    needsGoalWizard = true;
                    needsTimeWizard = true;
                }
                _gametimeRelative = time.RelativeMMSS;
                _gametimeAbsolute = time.AbsoluteMMSS;
            }

            // A missing scorer requires the goal wizard, but not the time step.
            if (string.IsNullOrWhiteSpace(_scorer))
                needsGoalWizard = true;

            // A '#' or '?' anywhere in the remaining text forces the goal wizard, even when
            // everything else parsed.
            string pattern5 = @"\#|\?";
            if (Regex.Match(eingabeWithoutTime, pattern5).Success)
            {
                needsGoalWizard = true;
            }

            if (needsGoalWizard & needsTimeWizard)
            {
                return PatternMatchingResult.GOAL_TIME;
            } else if (needsGoalWizard)
            {
                return PatternMatchingResult.GOAL;
            } 
            return PatternMatchingResult.NO_WIZARD;
        }

        /// <summary>
        /// The add runs on key release. KeyDown has already suppressed the Return key press itself.
        /// </summary>
        private void txtParserText_KeyUp(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                HandleClickAddGoalButton();
            }
        }

        private void txtParserText_Enter(object sender, EventArgs e)
        {
            // Deferred with BeginInvoke, so the select-all is applied after the focus change
            // completes and is not undone by the caret placement of a mouse click.
            BeginInvoke(new Action(() =>
            {
                txtParserText.SelectionStart = 0;
                txtParserText.SelectionLength = txtParserText.Text.Length;
            }));
        }

        /// <summary>
        /// Turns the parsed time into a relative and an absolute MM:SS time, using the period
        /// settings and the current period. The branch taken depends on whether the clock counts up
        /// or down.
        /// </summary>
        private ParserTime GameTimeCheck(string gametime)
        {
            GametimeDefinition settings = new GametimeDefinition()
            {
                PeriodLengthInSeconds = _session.Settings.PERIOD_LENGTH * 60 + _session.Settings.PERIOD_LENGTH_ADDSEC,
                PeriodNum = _session.Settings.PERIOD_NUM,
                OvertimeLengthInSeconds = _session.Settings.OVT_LENGTH * 60,
                HasOvertime = _session.Settings.OVT_NUM > 0,
                HasUnlimitedOvertime = _session.Settings.OVT_NUM > 1,
                HasGameWinningShots = _session.Settings.GWS_SHOTS > 0
            };
            int transferedGametime = GameTime.MMSSToSec(gametime);
            // Period values below 11 are treated as regular periods numbered from 1, and values
            // from 11 to 98 are handled as overtime periods counted from 11.
            int transferedPeriod = _session.LiveSituation.PeriodEgrepFormat;

            ParserTime returnValue = new ParserTime();
            if (_session.Settings.SETT_TIME_UPCOUNT)
            {
                // A time at or past the end of regulation counts as overtime. With 3600 seconds of
                // regulation and 300-second overtimes, an entry of 3750 gives relative 150 either
                // way. Unlimited overtime wraps with a modulo, so 3900 gives 0 there instead of
                // 300.
                if (transferedGametime >= settings.PeriodNum * settings.PeriodLengthInSeconds)
                {
                    if (settings.HasUnlimitedOvertime)
                    {
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                        transferedGametime -= (settings.PeriodNum * settings.PeriodLengthInSeconds);
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime % settings.OvertimeLengthInSeconds).MMSS;
                    }
                    else
                    {
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime - (settings.PeriodNum * settings.PeriodLengthInSeconds)).MMSS;
                    }
                }
                else
                {
                    // Short values are read as relative to the current period. Example: period 2
                    // and 422 seconds gives relative 422 and absolute 422 + 1200 = 1622.
                    if (transferedGametime < settings.PeriodLengthInSeconds && transferedPeriod < 11)
                    {
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime + ((transferedPeriod - 1) * settings.PeriodLengthInSeconds)).MMSS;
                    } else if (transferedGametime < settings.OvertimeLengthInSeconds && transferedPeriod >= 11 && transferedPeriod < 99)
                    {
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime + (settings.PeriodNum * settings.PeriodLengthInSeconds) + ((transferedPeriod - 11) * settings.OvertimeLengthInSeconds)).MMSS;
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                    }
                    else if (transferedGametime > settings.PeriodLengthInSeconds && transferedPeriod < 11)
                    {
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime - ((transferedPeriod - 1) * settings.PeriodLengthInSeconds)).MMSS;
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                    }
                    else if (transferedGametime > settings.OvertimeLengthInSeconds && transferedPeriod >= 11 && transferedPeriod < 99)
                    {
                        returnValue.RelativeMMSS = GameTime.FromSeconds(transferedGametime - ((transferedPeriod - 11) * settings.OvertimeLengthInSeconds) - (settings.PeriodNum * settings.PeriodLengthInSeconds)).MMSS;
                        returnValue.AbsoluteMMSS = GameTime.FromSeconds(transferedGametime).MMSS;
                    }
                    else
                    {
                        returnValue.NeedsTimeWizard = true;
                    }
                }
            }
            else
            {
                // On a down-counting clock the time wizard is never requested.
                returnValue.NeedsTimeWizard = false;
                // Values past one period are taken as absolute, and the relative time is the
                // remainder: 1622 with 1200-second periods gives 422.
                if (transferedGametime > settings.PeriodLengthInSeconds)
                {
                    returnValue.AbsoluteMMSS = (string)GameTime.FromSeconds(transferedGametime);
                    returnValue.RelativeMMSS = (string)GameTime.FromSeconds(transferedGametime % settings.PeriodLengthInSeconds);
                } else
                {
                    // Example: 422 seconds splits into minute 7 and second 2. The helper then
                    // turns this remaining time in the current period into an absolute up-counting
                    // time.
                    int minute = Convert.ToInt32(Math.Floor(transferedGametime / (double)60));
                    int second = Convert.ToInt32(transferedGametime % 60);
                    returnValue.AbsoluteMMSS = CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(minute, second, transferedPeriod, settings);
                    returnValue.RelativeMMSS = (string)GameTime.FromSeconds(transferedGametime);
                }
            }

            return returnValue;
        }

        private void txtParserText_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                e.Handled = true;
                e.SuppressKeyPress = true;
            }
        }

        /// <summary>
        /// Disposes the designer component container when present, then the base control.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Lays out a 27-pixel bottom panel holding, from left to right, the parser box, the add
        /// button, a 10-pixel spacer and the delete button, with the grid filling the rest. The
        /// grid allows neither user-added nor user-deleted rows, so rows change only through the
        /// buttons and the update manager.
        /// </summary>
        private void InitializeComponent()
        {
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            this.pBottom = new System.Windows.Forms.Panel();
            this.btnDeleteGoal = new FontAwesome.Sharp.IconButton();
            this.lblGoalPlaceholder = new System.Windows.Forms.Label();
            this.btnAddGoal = new FontAwesome.Sharp.IconButton();
            this.txtParserText = new System.Windows.Forms.TextBox();
            this.dgvGoals = new e_grep.ui.Controls.Goal.GoalDatagridView();
            this.pBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvGoals)).BeginInit();
            this.SuspendLayout();
            // 
            // pBottom
            // 
            this.pBottom.Controls.Add(this.btnDeleteGoal);
            this.pBottom.Controls.Add(this.lblGoalPlaceholder);
            this.pBottom.Controls.Add(this.btnAddGoal);
            this.pBottom.Controls.Add(this.txtParserText);
            this.pBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pBottom.Location = new System.Drawing.Point(0, 456);
            this.pBottom.Name = "pBottom";
            this.pBottom.Size = new System.Drawing.Size(581, 27);
            this.pBottom.TabIndex = 0;
            // 
            // btnDeleteGoal
            // 
            this.btnDeleteGoal.BackColor = System.Drawing.SystemColors.Control;
            this.btnDeleteGoal.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnDeleteGoal.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDeleteGoal.ForeColor = System.Drawing.Color.Black;
            this.btnDeleteGoal.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnDeleteGoal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnDeleteGoal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnDeleteGoal.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnDeleteGoal.IconChar = FontAwesome.Sharp.IconChar.Trash;
            this.btnDeleteGoal.IconColor = System.Drawing.Color.Black;
            this.btnDeleteGoal.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnDeleteGoal.IconSize = 20;
            this.btnDeleteGoal.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnDeleteGoal.Location = new System.Drawing.Point(207, 0);
            this.btnDeleteGoal.Name = "btnDeleteGoal";
            this.btnDeleteGoal.Size = new System.Drawing.Size(27, 27);
            this.btnDeleteGoal.TabIndex = 4;
            this.btnDeleteGoal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnDeleteGoal.UseVisualStyleBackColor = false;
            this.btnDeleteGoal.Click += new System.EventHandler(this.btnDeleteGoal_Click);
            // 
            // lblGoalPlaceholder
            // 
            this.lblGoalPlaceholder.Dock = System.Windows.Forms.DockStyle.Left;
            this.lblGoalPlaceholder.Location = new System.Drawing.Point(197, 0);
            this.lblGoalPlaceholder.Name = "lblGoalPlaceholder";
            this.lblGoalPlaceholder.Size = new System.Drawing.Size(10, 27);
            this.lblGoalPlaceholder.TabIndex = 5;
            // 
            // btnAddGoal
            // 
            this.btnAddGoal.BackColor = System.Drawing.SystemColors.Control;
            this.btnAddGoal.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnAddGoal.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAddGoal.ForeColor = System.Drawing.Color.Black;
            this.btnAddGoal.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnAddGoal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnAddGoal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnAddGoal.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAddGoal.IconChar = FontAwesome.Sharp.IconChar.PlusCircle;
            this.btnAddGoal.IconColor = System.Drawing.Color.Black;
            this.btnAddGoal.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAddGoal.IconSize = 20;
            this.btnAddGoal.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnAddGoal.Location = new System.Drawing.Point(170, 0);
            this.btnAddGoal.Name = "btnAddGoal";
            this.btnAddGoal.Size = new System.Drawing.Size(27, 27);
            this.btnAddGoal.TabIndex = 3;
            this.btnAddGoal.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnAddGoal.UseVisualStyleBackColor = false;
            this.btnAddGoal.Click += new System.EventHandler(this.btnAddGoal_Click);
            // 
            // txtParserText
            // 
            this.txtParserText.Dock = System.Windows.Forms.DockStyle.Left;
            this.txtParserText.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtParserText.HideSelection = false;
            this.txtParserText.Location = new System.Drawing.Point(0, 0);
            this.txtParserText.Name = "txtParserText";
            this.txtParserText.Size = new System.Drawing.Size(170, 27);
            this.txtParserText.TabIndex = 2;
            this.txtParserText.Enter += new System.EventHandler(this.txtParserText_Enter);
            this.txtParserText.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtParserText_KeyDown);
            this.txtParserText.KeyUp += new System.Windows.Forms.KeyEventHandler(this.txtParserText_KeyUp);
            // 
            // dgvGoals
            // 
            this.dgvGoals.AllowUserToAddRows = false;
            this.dgvGoals.AllowUserToDeleteRows = false;
            this.dgvGoals.AllowUserToResizeRows = false;
            dataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvGoals.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1;
            this.dgvGoals.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvGoals.BackgroundColor = System.Drawing.Color.White;
            this.dgvGoals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dgvGoals.DefaultCellStyle = dataGridViewCellStyle2;
            this.dgvGoals.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvGoals.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvGoals.Location = new System.Drawing.Point(0, 0);
            this.dgvGoals.MultiSelect = false;
            this.dgvGoals.Name = "dgvGoals";
            this.dgvGoals.RowHeadersVisible = false;
            dataGridViewCellStyle3.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle3.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvGoals.RowsDefaultCellStyle = dataGridViewCellStyle3;
            this.dgvGoals.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvGoals.ShowPlusMinus = true;
            this.dgvGoals.Size = new System.Drawing.Size(581, 456);
            this.dgvGoals.TabIndex = 1;
            // 
            // ucGoalGrid
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.dgvGoals);
            this.Controls.Add(this.pBottom);
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Name = "ucGoalGrid";
            this.Size = new System.Drawing.Size(581, 483);
            this.pBottom.ResumeLayout(false);
            this.pBottom.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvGoals)).EndInit();
            this.ResumeLayout(false);

        }
    }
}
