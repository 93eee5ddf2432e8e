/*
 * Hosts the penalty grid for one team, plus a text box whose input is parsed into penalty name,
 * jersey numbers and game time, and buttons to add, delete or add a blank entry. InitGrid must run
 * first: it binds the control to the session's PenaltyUpdateManager, whose PenaltyChanged events
 * add, reload or remove grid rows for this team only, while edits made in the grid go back to the
 * manager with the team flag forced. The parser fills shared string fields that the add handler
 * reads and then clears. Incomplete input, or input holding '#' or '?', opens
 * PenaltyInputWizardForm instead of adding the penalty directly.
 */
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.ui.Forms;
using e_grep.UpdateManager;
using e_grep.Wizards;
using FontAwesome.Sharp;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Penalty
{
    public partial class ucPenaltyGrid : UserControl
    {
        #region Constants and Fields

        /// <summary>
        /// Null until InitGrid runs; every handler below reads it, so none may fire before
        /// InitGrid.
        /// </summary>
        private Session _session;
        private PenaltyUpdateManager _updateManager;
        /// <summary>
        /// Home and away colours are both kept because the input wizard shows both teams.
        /// </summary>
        private Color _teamBackgroundColorHome;
        private Color _teamForegroundColorHome;
        private Color _teamBackgroundColorAway;
        private Color _teamForegroundColorAway;
        /// <summary>
        /// Colours of the team this control manages, chosen from the home or away pair by
        /// _managesHomeTeam.
        /// </summary>
        private Color _teamBackgroundColor;
        private Color _teamForegroundColor;

        /// <summary>
        /// Parser output: PatternMatching fills these strings and HandleClickAddPenaltyButton reads
        /// them, then resets them to empty.
        /// </summary>
        private string _offender;
        private string _servedBy;
        private string _gametimeRelative;
        private string _gametimeAbsolute;
        private string _penalty;
        /// <summary>
        /// Only when this is true can a time-related parse result open the wizard directly on its
        /// time step.
        /// </summary>
        private bool _useTimeWizard;

        /// <summary>
        /// Decides which team's penalties this control shows, edits and receives update events for;
        /// InitGrid overwrites the default.
        /// </summary>
        private bool _managesHomeTeam = true;

        #endregion

        #region Constructors and Destructors

        public ucPenaltyGrid()
        {
            InitializeComponent();
        }

        #endregion

        #region Public Methods

        /// <summary>
        /// Stores the session and colours, sizes the control and hooks three events: manager
        /// updates, grid edits and error checks. Each call adds one more subscription to each of
        /// the three events.
        /// </summary>
        public void InitGrid(Session session, bool managesHomeTeam, Color backColorHome, Color foreColorHome, Color backColorAway, Color foreColorAway, string addButtonText, string deleteButtonText, string emptyButtonText, int penaltyGridWidth)
        {
            _session = session;
            _updateManager = _session.PenaltyUpdateManager;
            Width = penaltyGridWidth;
            // The inner grid gets the same session before any events are subscribed.
            dgvPenalties.InitGrid(session);
            // Must be set before SetTeamColor below, which uses it to pick this team's colours for
            // the bottom panel.
            _managesHomeTeam = managesHomeTeam;
            _teamBackgroundColor = managesHomeTeam ? backColorHome : backColorAway;
            _teamForegroundColor = managesHomeTeam ? foreColorHome : foreColorAway;
            _teamBackgroundColorHome = backColorHome;
            _teamBackgroundColorAway = backColorAway;
            _teamForegroundColorHome = foreColorHome;
            _teamForegroundColorAway = foreColorAway;
            // The buttons show only their icons; the text parameters are not used here.
            btnAddPenalty.Text = "";
            btnDeletePenalty.Text = "";
            btnAddEmpty.Text = "";


            _updateManager.PenaltyChanged += HandlePenaltyChanged;
            dgvPenalties.PenaltyChanged += HandleGridPenaltyChanged;
            _session.CheckManager.OnErrorsChecked += HandleErrorCheck;

            // Besides storing the colours again, this paints the bottom panel in this team's
            // background colour.
            SetTeamColor(_teamBackgroundColorHome, _teamForegroundColorHome, _teamBackgroundColorAway, _teamForegroundColorAway);

            // A null OUTPUT_DESIGN becomes an empty string, so the comparison below is
            // case-insensitive and never throws.
            var outputDesign = Session.Current.Settings.OUTPUT_DESIGN != null ? Session.Current.Settings.OUTPUT_DESIGN.ToUpper() : "";

            if (outputDesign == "IJS")
            {
                btnAddEmpty.Visible = false;
                btnAddEmpty.Enabled = false;
            }
        }

        public void SetTimeWizardUse(bool useTimeWizard)
        {
            _useTimeWizard = useTimeWizard;
        }

        public void SwitchPenaltyNameLength()
        {
            // Flips between short and long penalty names in the grid.
            dgvPenalties.UseShortPenaltyNames = !dgvPenalties.UseShortPenaltyNames;
        }

        public void SetPenaltyNameLength(bool useShortPenaltyNames)
        {
            dgvPenalties.UseShortPenaltyNames = useShortPenaltyNames;
        }
        #endregion

        #region Methods


        /// <summary>
        /// Clears all earlier error marks first, then marks only Error-severity penalty results
        /// that belong to this team; warnings and the other team's results leave no mark.
        /// </summary>
        private void HandleErrorCheck(object sender, ErrorCheckEventArgs e)
        {
            dgvPenalties.ResetCellColors();
            foreach (var result in e.CheckResults.OfType<PenaltiesCheckResult>().Where(r => r.Severity == ErrorSeverity.Error && r.Penalty.isHomeTeam == _managesHomeTeam))
                dgvPenalties.MarkErrorPenalty(result);
        }

        /// <summary>
        /// Filters the report by the homeTeam argument, not by _managesHomeTeam, and passes the
        /// list to the grid.
        /// </summary>
        public void ReloadPenaltiesList(bool homeTeam)
        {
            var penalties = _session.Data.Gamereport.penalties.Where(w => w.isHomeTeam == homeTeam).ToList();
            if (penalties != null)
            {
                dgvPenalties.AddPenaltyList(penalties);
            }
        }

        /// <summary>
        /// A grid edit is passed to the update manager. The team flag is overwritten so an edited
        /// row cannot move to the other team.
        /// </summary>
        private void HandleGridPenaltyChanged(object sender, PenaltyChangedEventArgs e)
        {
            var penaltyData = e.Data;
            penaltyData.isHomeTeam = _managesHomeTeam;
            _updateManager.Update(e.Penalty, penaltyData);
        }

        /// <summary>
        /// Recomputes this team's colours from _managesHomeTeam, so it gives the correct result
        /// only after InitGrid has set that flag.
        /// </summary>
        public void SetTeamColor(Color backColorHome, Color foreColorHome, Color backColorAway, Color foreColorAway)
        {
            _teamBackgroundColor = _managesHomeTeam ? backColorHome : backColorAway;
            _teamForegroundColor = _managesHomeTeam ? foreColorHome : foreColorAway;
            _teamBackgroundColorHome = backColorHome;
            _teamBackgroundColorAway = backColorAway;
            _teamForegroundColorHome = foreColorHome;
            _teamForegroundColorAway = foreColorAway;
            pBottom.BackColor = _teamBackgroundColor;
        }

        /// <summary>
        /// Events for the other team's penalties are ignored, because both teams' controls listen
        /// to the same manager.
        /// </summary>
        private void HandlePenaltyChanged(object sender, PenaltyUpdateEventArgs e)
        {
            if (e.Penalty.isHomeTeam != _managesHomeTeam)
                return;

            // Any event type other than these three leaves the grid unchanged.
            switch (e.EventType)
            {
                case PenaltyUpdateType.Added:
                    dgvPenalties.AddPenalty(e.Penalty);
                    break;
                case PenaltyUpdateType.Changed:
                    dgvPenalties.ReloadSinglePenalty(e.Penalty);
                    break;
                case PenaltyUpdateType.Deleted:
                    dgvPenalties.DeletePenalty(e.Penalty);
                    break;
            }
        }

        #endregion

        private void btnDeletePenalty_Click(object sender, EventArgs e)
        {
            HandleClickDeletePenaltyButton();
        }


        /// <summary>
        /// Deletes the penalty stored in the Tag of the current row, but only after a Yes in a
        /// confirmation dialog showing offender, time and type.
        /// </summary>
        private void HandleClickDeletePenaltyButton()
        {
            // With no current cell, or a row index below zero, nothing is selected and the method
            // returns silently.
            if (dgvPenalties.CurrentCell == null)
                return;
            int selectedIndex = dgvPenalties.CurrentCell.RowIndex;

            if (selectedIndex < 0)
                return;

            var currentPenalty = (clsPenalty)dgvPenalties.Rows[selectedIndex].Tag;

            var mf = new MessageForm();
            var l = Language.Current;

            // The penalty's game time in seconds is shown as mm:ss. The other parts are texts
            // looked up by key in the current language.
            mf.SetOperationMode($"{l["33a"]}: #{currentPenalty.offender} {Environment.NewLine}@ {GameTime.FromSeconds(currentPenalty.gametime).ToMMSS()} {Environment.NewLine}{l["35"]}: {currentPenalty.penaltyType}", l["407"],
                                MessageFormButtonOptions.YES_NO, l["506"], l["505"]);
            var dr = mf.ShowDialog();

            if (dr != DialogResult.Yes)
                return;

            // The Tag is read again from the same row index after the modal dialog closes.
            _updateManager.DeletePenalty((clsPenalty)dgvPenalties.Rows[selectedIndex].Tag);
        }

        private void btnAddPenalty_Click(object sender, EventArgs e)
        {
            HandleClickAddPenaltyButton();
        }

        /// <summary>
        /// Parses the text box. If the parse is complete, the penalty is added at once; otherwise
        /// the wizard opens, filled in with whatever was parsed.
        /// </summary>
        private void HandleClickAddPenaltyButton()
        {
            var patternMatchingResult = PatternMatching(txtParserText.Text);

            if (patternMatchingResult != PatternMatchingResult.NO_WIZARD)
            {
                var frm = new PenaltyInputWizardForm(_session);

                // The wizard opens on its time step only if the time wizard is enabled and the
                // parse failed on the time.
                var openTimeWizard = _useTimeWizard && patternMatchingResult == PatternMatchingResult.PENALTY_TIME;
                // Minor and major lengths are passed in seconds, so a 2-minute minor becomes 120.
                frm.SetRuleset(_gametimeRelative, _gametimeAbsolute, _session.Settings.SETT_MINOR_MINUTES * 60, _session.Settings.SETT_MAJOR_MINUTES * 60, _teamBackgroundColorHome,
                               _teamBackgroundColorAway, _teamForegroundColorHome, _teamForegroundColorAway, _session.Data.Gamereport.HomeTeam.teamName,
                               _session.Data.Gamereport.AwayTeam.teamName, openTimeWizard, _useTimeWizard);

                frm.SetPlayer(_managesHomeTeam, _offender, _servedBy);

                var dlResult = frm.ShowDialog();

                if (dlResult == DialogResult.OK)
                {
                    // Penalties from the true group are added before those from the false group.
                    // Each inner list goes through AddPenaltiesOfAPlayer, which chains their start
                    // times.
                    var gruppen = frm.GetGroupedPenalties(true);
                    foreach (var liste in gruppen)
                    {
                        AddPenaltiesOfAPlayer(liste);
                    }
                    var gruppen2 = frm.GetGroupedPenalties(false);

                    foreach (var liste in gruppen2)
                    {
                        AddPenaltiesOfAPlayer(liste);
                    }
                    // The input is cleared whether the wizard was confirmed or cancelled.
                    txtParserText.Text = "";
                }
                else
                {
                    txtParserText.Text = "";
                }
            }
            else
            {
                // This path runs only for NO_WIZARD, which needs a non-empty offender and penalty,
                // so _offender holds one or two digits and converts safely. The start time equals
                // the absolute game time, and the length is always one minor.
                var d = new PenaltyData
                {
                    gametimeSec = GameTime.MMSSToSec(_gametimeAbsolute),
                    offender = !string.IsNullOrEmpty(_offender) ? Convert.ToInt32(_offender) : -1,
                    servedBy = !string.IsNullOrEmpty(_servedBy) ? Convert.ToInt32(_servedBy) : -1,
                    isHomeTeam = _managesHomeTeam,
                    starttime = GameTime.MMSSToSec(_gametimeAbsolute),
                    offence = _penalty.ToUpper(),
                    offenceReason = "",
                    penaltyLengthSeconds = _session.Settings.SETT_MINOR_MINUTES * 60
                };

                _updateManager.AddPenalty(d);
                txtParserText.Text = "";
            }

            // The reset matters: empty input returns before the parser touches these fields, and a
            // parse with no time match leaves _gametimeRelative unchanged. Stale values would
            // otherwise reach the next wizard or penalty.
            _gametimeRelative = "";
            _gametimeAbsolute = "";
            _offender = "";
            _servedBy = "";
            _penalty = "";
        }

        /// <summary>
        /// Returns PENALTY_TIME when the time is missing, invalid or can't be placed; PENALTY when
        /// the time is usable but offender or penalty is missing or the input has '#' or '?';
        /// NO_WIZARD otherwise. Side effect: sets the parser fields.
        /// </summary>
        private PatternMatchingResult PatternMatching(string eingabe)
        {
            if (string.IsNullOrWhiteSpace(eingabe))
            {
                // Empty input skips parsing and asks for the wizard on its time step.
                return PatternMatchingResult.PENALTY_TIME;
            }
            else
            {
                // Names are joined into regex alternations below exactly as stored, so they act as
                // patterns.
                var pelromexNames = _session.PELROMEXNames.Penalties.Where(w => !string.IsNullOrEmpty(w.pelromex)).Select(s => s.pelromex ?? "").ToList(); //PELROMEX Shortnames
                var localName = _session.PELROMEXNames.Penalties.Where(w => !string.IsNullOrEmpty(w.local)).Select(s => s.local ?? "").ToList(); // Loaclnames

                Dictionary<string, string> shortNamesByLocalName = new Dictionary<string, string>();
                foreach (var local in localName)
                {
                    // The first entry per local name supplies the PELROMEX name; later names equal
                    // after upper-casing are dropped. Keys are upper-case so the case-insensitive
                    // match can be looked up.
                    string pelromex = _session.PELROMEXNames.Penalties.Where(w => w.local == local).First().pelromex;
                    if (!shortNamesByLocalName.ContainsKey(local.ToUpper())) shortNamesByLocalName.Add(local.ToUpper(), (pelromex ?? "").ToUpper());
                }


                // A PELROMEX name wins over a local name. Every occurrence of the matching
                // alternation is removed before numbers are searched, so digits inside names are
                // not read as numbers.
                string regexPelromexName = string.Join("|", pelromexNames);
                string regexLocalName = string.Join("|", localName);

                var matchTypeOfPenaltyPELROMEX = Regex.Match(eingabe, regexPelromexName, RegexOptions.IgnoreCase);
                var matchTypeOfPenaltyLocal = Regex.Match(eingabe, regexLocalName, RegexOptions.IgnoreCase);

                string expInput = eingabe;
                if (matchTypeOfPenaltyPELROMEX.Success)
                {
                    _penalty = matchTypeOfPenaltyPELROMEX.Value.ToUpper();
                    expInput = Regex.Replace(eingabe, regexPelromexName, String.Empty, RegexOptions.IgnoreCase);
                }
                else if (matchTypeOfPenaltyLocal.Success)
                {
                    // A local name is stored as its upper-case PELROMEX name, taken from the
                    // dictionary built above.
                    _penalty = shortNamesByLocalName[matchTypeOfPenaltyLocal.Value.ToUpper()];
                    expInput = Regex.Replace(eingabe, regexLocalName, String.Empty, RegexOptions.IgnoreCase);
                }

                // Takes the first run of 3 to 5 digits as the time and removes only that run.
                // Example: "1534 7 12" gives time "1534" and leaves " 7 12".
                var regexGameTime = @"[0-9]{3,5}";
                Match ma = Regex.Match(expInput, regexGameTime);
                var inputRest = "";

                if (ma.Success)
                {
                    _gametimeRelative = ma.Value;
                    _gametimeAbsolute = "";
                    inputRest = expInput.Remove(ma.Index, ma.Value.Length);
                }
                else
                {
                    inputRest = expInput;
                }

                // From the rest, the first one- or two-digit number is the offender and the second
                // is the served-by player: " 7 12" gives 7 and 12.
                var regexNumber = @"[0-9]{1,2}";
                MatchCollection ma2 = Regex.Matches(inputRest, regexNumber);

                _offender = ma2.Count > 0 ? ma2[0].Value : "";
                _servedBy = ma2.Count > 1 ? ma2[1].Value : "";

                var needsWizard = false;
                var timeIsEmpty = false;
                // A time that fails the mm:ss check, or that GameTimeCheck can't place, counts as
                // an empty time, so the wizard's time step is requested.
                if (string.IsNullOrEmpty(_gametimeRelative) || !CheckTimeStringForMMSS(_gametimeRelative))
                {
                    needsWizard = true;
                    timeIsEmpty = true;
                }
                else
                {
                    var parserTime = GameTimeCheck(_gametimeRelative);
                    if (parserTime.NeedsTimeWizard)
                    {
                        needsWizard = true;
                        timeIsEmpty = true;
                    }
                    // When GameTimeCheck asks for the wizard, both time strings are left unset.
                    _gametimeRelative = parserTime.RelativeMMSS;
                    _gametimeAbsolute = parserTime.AbsoluteMMSS;

                }
                if (string.IsNullOrWhiteSpace(_offender)) needsWizard = true;

                if (string.IsNullOrWhiteSpace(_penalty)) needsWizard = true;

                // '#' or '?' anywhere in the original input forces the wizard even if everything
                // else parsed.
                var regexCheckWizard = @"\#|\?";

                if (Regex.Match(eingabe, regexCheckWizard).Success)
                {
                    needsWizard = true;
                }

                if (needsWizard && timeIsEmpty) return PatternMatchingResult.PENALTY_TIME;
                if (needsWizard) return PatternMatchingResult.PENALTY;

                return PatternMatchingResult.NO_WIZARD;

            }
        }
        /// <summary>
        /// Result of PatternMatching: whether the wizard is needed and whether it should start on
        /// its time step.
        /// </summary>
        public enum PatternMatchingResult
        {
            NO_WIZARD,
            PENALTY,
            PENALTY_TIME
        }



        /// <summary>
        /// Checks that the string ends in two digits whose first is 0 to 5, with up to three digits
        /// before them. The pattern has no start anchor. "1534" passes (seconds 34); "1575" fails.
        /// </summary>
        private bool CheckTimeStringForMMSS(string gametime)
        {
            if (string.IsNullOrEmpty(gametime))
                return true;

            var r = new Regex(@"(?:([0-9]{0,2}?\d))?([0-5]\d)$");
            return r.Match(gametime).Success;
        }

        /// <summary>
        /// Adds one player's penalties in a fixed order, so each penalty starts where the previous
        /// one ends.
        /// </summary>
        private void AddPenaltiesOfAPlayer(List<NewPenaltyEntry> liste)
        {
            // j is the running start time. It begins at the time of the first entry as passed in,
            // before sorting.
            int j = liste.First().Gametime.Seconds;
            var sortListe = new List<int>();
            sortListe.Add(0);
            sortListe.Add(_session.Settings.SETT_MAJOR_MINUTES * 60);
            sortListe.Add(_session.Settings.SETT_MINOR_MINUTES * 60);
            sortListe.Add(600); //GM-Strafe
            sortListe.Add(1200); //MSP/Personal Penalty/Misconduct
            sortListe.Add(1500); //Matchstrafe
            int i = 0;
            // Sorts by position in sortListe: 0, major, minor, 600, 1200, 1500. Unknown lengths go
            // last, and ties keep their order because OrderBy is stable. If a length appears twice
            // in the list, its first position counts.
            liste = liste.OrderBy(x => (i = sortListe.IndexOf(x.PenaltyLengthInSeconds)) < 0 ? int.MaxValue : i).ToList();
            foreach (var item in liste)
            {
                int offender = -1;
                // A failed TryParse sets offender to 0. An unrecognised code therefore stays 0,
                // not -1.
                if (!int.TryParse(item.OffenderJerseyNumber, out offender))
                {
                    // Non-numeric team-official codes map to fixed negative numbers.
                    if (item.OffenderJerseyNumber == "TO")
                    {
                        offender = -2;
                    }
                    else if (item.OffenderJerseyNumber == "HC") 
                    {
                        offender = -3;
                    }
                    else if (item.OffenderJerseyNumber == "AC")
                    {
                        offender = -4;
                    }
                    else if (item.OffenderJerseyNumber == "TM")
                    {
                        offender = -5;
                    }
                    else if (item.OffenderJerseyNumber.StartsWith("T") && item.OffenderJerseyNumber.Length == 2) 
                    {
                        offender = -10 - Convert.ToInt32(item.OffenderJerseyNumber.Substring(1, 1));
                    }
                }

                // GAMI and GA-MI start at the first sorted entry's time; others start at the
                // running time j. Length 0 is stored as offence "PEN-S".
                var d = new PenaltyData
                {
                    offender = offender,
                    servedBy = !string.IsNullOrEmpty(item.ServedByJerseyNumber) ? Convert.ToInt32(item.ServedByJerseyNumber) : -1,
                    isHomeTeam = item.AgainstHomeTeam,
                    gametimeSec = item.Gametime.Seconds,
                    starttime = item.PenaltyType == "GAMI" || item.PenaltyType == "GA-MI" ? liste.First().Gametime.Seconds : j,
                    offence = item.PenaltyLengthInSeconds == 0 ? "PEN-S" : item.Offence,
                    offenceReason = item.OffenceReason,
                    penaltyLengthSeconds = item.PenaltyLengthInSeconds
                };

                _updateManager.AddPenalty(d);
                // Example with a 2-minute minor: minor at 600 s starts at 600, then a 600-second
                // penalty starts at 720. j grows for every entry, GAMI included.
                j += item.PenaltyLengthInSeconds;
            }
        }

        /// <summary>
        /// Result of GameTimeCheck. The two time strings stay null when NeedsTimeWizard is set.
        /// </summary>
        public class ParserTime
        {
            public string RelativeMMSS { get; set; }
            public string AbsoluteMMSS { get; set; }
            public bool NeedsTimeWizard { get; set; }

        }
        /// <summary>
        /// Turns typed mm:ss digits into a relative (within the period) time and an absolute game
        /// time, using the session's period settings, the current period and the clock direction.
        /// </summary>
        private ParserTime GameTimeCheck(string gametime)
        {
            // Period length includes the extra seconds. OVT_NUM above 1 counts as unlimited
            // overtime.
            var periodDefinition = new EvsaRen.GametimeDefinition()
            {
                PeriodLengthInSeconds = _session.Settings.PERIOD_LENGTH * 60 + _session.Settings.PERIOD_LENGTH_ADDSEC,
                PeriodNum = _session.Settings.PERIOD_NUM,
                OvertimeLengthInSeconds = _session.Settings.OVT_LENGTH * 60,
                HasOvertime = _session.Settings.OVT_NUM > 0,
                HasUnlimitedOvertime = _session.Settings.OVT_NUM > 1,
                HasGameWinningShots = _session.Settings.GWS_SHOTS > 0
            };
            var sec = GameTime.MMSSToSec(gametime);

            var currentPeriod = _session.LiveSituation.Period;

            var pt = new ParserTime();

            if (_session.Settings.SETT_TIME_UPCOUNT)
            {
                // With an up-counting clock, a time at or past the end of regulation counts as
                // absolute overtime time. Example: 3 periods of 1200 s give 3600; "6230" is 3750 s
                // and becomes relative 02:30.
                if (sec >= periodDefinition.PeriodNum * periodDefinition.PeriodLengthInSeconds)
                {
                    if (periodDefinition.HasUnlimitedOvertime)
                    {
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec).MMSS;
                        sec = sec - (periodDefinition.PeriodNum * periodDefinition.PeriodLengthInSeconds);
                        pt.RelativeMMSS = GameTime.FromSeconds(sec % periodDefinition.OvertimeLengthInSeconds).MMSS;
                    }
                    else
                    {
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec).MMSS;
                        pt.RelativeMMSS = GameTime.FromSeconds(sec - (periodDefinition.PeriodNum * periodDefinition.PeriodLengthInSeconds)).MMSS;
                    }
                }
                else
                {
                    // A time shorter than a period in a regular period (numbers below 11) counts
                    // as relative. In period 2 with 1200 s periods, "0530" (330 s) becomes
                    // absolute 25:30.
                    if (sec < periodDefinition.PeriodLengthInSeconds && currentPeriod < 11)
                    {
                        pt.RelativeMMSS = GameTime.FromSeconds(sec).MMSS;
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec + ((currentPeriod - 1) * periodDefinition.PeriodLengthInSeconds)).MMSS;
                    }
                    else if (sec < periodDefinition.OvertimeLengthInSeconds && currentPeriod >= 11 && currentPeriod < 99)
                    {
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec + ((periodDefinition.PeriodNum * periodDefinition.PeriodLengthInSeconds) + ((currentPeriod - 11) * periodDefinition.OvertimeLengthInSeconds))).MMSS;
                        pt.RelativeMMSS = GameTime.FromSeconds(sec).MMSS;
                    }
                    else if (sec > periodDefinition.PeriodLengthInSeconds && currentPeriod < 11)
                    {
                        pt.RelativeMMSS = GameTime.FromSeconds(sec - ((currentPeriod - 1) * periodDefinition.PeriodLengthInSeconds)).MMSS;
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec).MMSS;
                    }
                    else if (sec > periodDefinition.OvertimeLengthInSeconds && currentPeriod >= 11 && currentPeriod < 99)
                    {
                        pt.RelativeMMSS = GameTime.FromSeconds(sec - ((currentPeriod - 11) * periodDefinition.OvertimeLengthInSeconds) - (periodDefinition.PeriodNum * periodDefinition.PeriodLengthInSeconds)).MMSS;
                        pt.AbsoluteMMSS = GameTime.FromSeconds(sec).MMSS;
                    }
                    else
                    {
                        // A time exactly equal to the period length, or a period of 99 or more,
                        // can't be placed here and needs the wizard.
                        pt.NeedsTimeWizard = true;
                    }
                }
                //count-down relative time
            }
            else
            {
                // With a down-counting clock the wizard is never requested by this method.
                pt.NeedsTimeWizard = false;
                if (sec > periodDefinition.PeriodLengthInSeconds)
                {
                    // A time longer than a period counts as absolute; the relative time is its
                    // remainder within a period.
                    pt.AbsoluteMMSS = (string)GameTime.FromSeconds(sec);
                    pt.RelativeMMSS = (string)GameTime.FromSeconds(sec % periodDefinition.PeriodLengthInSeconds);
                }
                else
                {
                    // Otherwise the input is the time remaining in the current period, and the
                    // helper converts it to an up-counting absolute time.
                    var downtimeMinutes = Convert.ToInt32(Math.Floor((double)sec / 60));
                    var downtimeSeconds = Convert.ToInt32(sec % 60);
                    pt.AbsoluteMMSS = EvsaRen.CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(downtimeMinutes, downtimeSeconds, currentPeriod, periodDefinition);

                    pt.RelativeMMSS = (string)GameTime.FromSeconds(sec);
                }
            }
            return pt;
        }

        private void btnAddEmpty_Click(object sender, EventArgs e)
        {
            // Adds a blank penalty that has only the team set.
            var d = new PenaltyData();
            d.isHomeTeam = _managesHomeTeam;
            _updateManager.AddPenalty(d);
        }

        /// <summary>
        /// Clicking a time column (0, 4 or 5) opens a time dialog. The cell's absolute mm:ss is
        /// shown as relative up-count or down-count time, following the clock setting.
        /// </summary>
        private void dgvPenalties_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            var penaltyCellIndexes = new List<int>() { 0, 4, 5 };

            if (penaltyCellIndexes.Contains(dgvPenalties.CurrentCell.ColumnIndex))
            {
                var ruleset = new GametimeRuleset(Session.Current.Settings.PERIOD_NUM, Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60);
                var tc = new GametimeConverter(ruleset);


                var f = new TimeInputForm();
                f.SetupMultiLanguage();
                var upCountTime = GameTime.SecToMMSS(tc.RelativeTimeOf(GameTime.FromMMSS(dgvPenalties.CurrentCell.Value.ToString())));
                var downCountTime = GameTime.SecToMMSS(tc.DownCountingTimeOf(GameTime.FromMMSS(dgvPenalties.CurrentCell.Value.ToString())));

                string currentGameTime = Session.Current.Settings.SETT_TIME_UPCOUNT ? upCountTime : downCountTime;
                f.SetFormValues(currentGameTime);
                f.ShowDialog();

                if (f.ReturnValue == TimeInputFormReturnValue.CANCEL) return;

                // The value written is read from TimeWizard.AbsoluteGametime, not from the form,
                // and is committed with EndEdit.
                dgvPenalties.CurrentCell.Value = TimeWizard.AbsoluteGametime.MMSS;
                dgvPenalties.EndEdit();
                // Moves to the cell right of the edited one, then sets the live game time to the
                // same value.
                dgvPenalties.CurrentCell = dgvPenalties.Rows[dgvPenalties.CurrentCell.RowIndex].Cells[dgvPenalties.CurrentCell.ColumnIndex + 1];
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, false);
            }
        }


        /// <summary>
        /// Adding runs on key release; KeyDown below has already swallowed the Return press.
        /// </summary>
        private void txtParserText_KeyUp(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                HandleClickAddPenaltyButton();
            }
        }

        private void txtParserText_Enter(object sender, EventArgs e)
        {
            // Deferred with BeginInvoke so select-all runs after focus handling finishes;
            // otherwise a mouse click that focused the box could reset the selection.
            BeginInvoke((Action)(() =>
            {
                txtParserText.SelectionStart = 0;
                txtParserText.SelectionLength = txtParserText.Text.Length;
            }));
        }

        private void txtParserText_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                // Suppressing the key press keeps Return from reaching the text box as typed
                // input.
                e.Handled = true;
                e.SuppressKeyPress = true;
            }
        }
    }
}
