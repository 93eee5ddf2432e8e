/*
 * Lets the user add players and team officials to both teams of the current game report just
 * before the game. SetValues fills labels and colors from the session, binds two empty roster
 * lists to the side grids, then awaits GetPlayers, which loads each team's eligible people from
 * the web API, drops those already in the report and turns the rest into rows for the center grid.
 * DisplayTeam switches the active team, and the add and remove handlers move rows by Guid between
 * that team's downloaded list and its added list. Confirming hands each added line's SinglePlayer
 * to the team's update manager and sets IsOK.
 */
using e_grep;
using e_grep.ui.Forms;

using System;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Threading.Tasks;
using System.Windows.Forms;
using e_grep.UpdateManager;

namespace SyveRa
{
    public partial class LastMinuteRosterUpdateForm : Form
    {

        internal Label lblHeader;

        /// <summary>
        /// Localized texts, read from Language.Current in SetValues; GetPlayers needs it for the
        /// error title, so it must be set before the download starts.
        /// </summary>
        Language langData;

        public LastMinuteRosterUpdateForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Result read through IsOK; stays false unless the take-players button closed the form.
        /// </summary>
        bool _isOK;
        Session _currentSession = null;

        /// <summary>
        /// Must be called once after construction and before the user works with the form, since
        /// every list and update manager is created or taken here. It is async void, so the caller
        /// returns at the first await while the download keeps running on the UI thread.
        /// </summary>
        public async void SetValues(string check, string cancel, string ok, string headerText, e_grep.Session currentSession)
        {
            btnCancel.Text = cancel;
            btnTakePlayers.Text = ok;
            lblHeader.Text = headerText;
            // Both buttons stay disabled until GetPlayers finishes, on success or on error, so the
            // form can't be confirmed with half-loaded lists.
            btnCancel.Enabled = false;
            btnTakePlayers.Enabled = false;

            _currentSession = currentSession;

            // Team colors are stored as separate red, green and blue components; the four colors
            // are kept in fields and reused for the labels and the side buttons.
            _homeForeColor = Color.FromArgb(_currentSession.Data.Gamereport.HomeTeam.colorFGred, _currentSession.Data.Gamereport.HomeTeam.colorFGgreen, _currentSession.Data.Gamereport.HomeTeam.colorFGblue);
            _homeBackColor = Color.FromArgb(_currentSession.Data.Gamereport.HomeTeam.colorBGred, _currentSession.Data.Gamereport.HomeTeam.colorBGgreen, _currentSession.Data.Gamereport.HomeTeam.colorBGblue);
            _awayForeColor = Color.FromArgb(_currentSession.Data.Gamereport.AwayTeam.colorFGred, _currentSession.Data.Gamereport.AwayTeam.colorFGgreen, _currentSession.Data.Gamereport.AwayTeam.colorFGblue);
            _awayBackColor = Color.FromArgb(_currentSession.Data.Gamereport.AwayTeam.colorBGred, _currentSession.Data.Gamereport.AwayTeam.colorBGgreen, _currentSession.Data.Gamereport.AwayTeam.colorBGblue);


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

            // Puts each character of the team name, upper-cased, on its own line so the name reads
            // vertically on the 30-pixel side button; for example "Abc" becomes "A", "B" and "C"
            // on three lines.
            btnShowHome.Text = string.Join(Environment.NewLine, _currentSession.Data.Gamereport.HomeTeam.teamName.Select(x => x.ToString().ToUpper()).ToList());
            btnShowAway.Text = string.Join(Environment.NewLine, _currentSession.Data.Gamereport.AwayTeam.teamName.Select(x => x.ToString().ToUpper()).ToList());

            // Empty lists are created here so the grids and handlers have valid lists even if the
            // download fails and the form closes.
            downloadedHomePlayers = new List<LastMinuteZeile>();
            downloadedAwayPlayers = new List<LastMinuteZeile>();

            addedHomePlayers = new BindingList<LastMinuteZeile>();
            addedAwayPlayers = new BindingList<LastMinuteZeile>();

            langData = Language.Current;

            // The added lists are BindingLists, so adding or removing a line updates the side
            // grids without rebinding.
            dgvTeamRosterHome.DataSource = addedHomePlayers;
            dgvTeamRosterAway.DataSource = addedAwayPlayers;

            // Runs now only to hide the Guid and SinglePlayer columns of the still empty roster
            // grids.
            SetDataHome();
            SetDataAway();

            // The home team starts as the active team; only its add and delete buttons are shown.
            _managingHomeTeamRoster = true;
            btnAwayAdd.Visible = false;
            btnAwayDelete.Visible = false;

            btnHomeAdd.Visible = true;
            btnHomeDelete.Visible = true;

            // Both managers come from the session and only receive players when the user confirms.
            _homeUpdateManager = _currentSession.RosterHomeUpdateManager;
            _awayUpdateManager = _currentSession.RosterAwayUpdateManager;
            // The center grid is filled only after the download is done, by DisplayTeam.
            await GetPlayers();
            DisplayTeam(_managingHomeTeamRoster);
        }

        /// <summary>
        /// Makes ten sequential API calls, five per team, for regular, extended, special-permission
        /// players and regular and extended team officials. Any failure in any call goes to the
        /// catch block, which shows the message and closes the form.
        /// </summary>
        public async Task GetPlayers()
        {
            MessageForm messagebox = new MessageForm();
            try
            {
                // Every request uses the game id and the team id from the session's game report;
                // teamid is nullable and Value throws if it has none.
                var api = new LOS6WebApi(_currentSession);
                e_grep.Gamereport.CompleteGameReport gameReport = _currentSession.Data.Gamereport;

                List<RosterPlayer> theEligiblePlayersHome = await api.GetEligiblePlayers(gameReport.gamedata.gameid, gameReport.HomeTeam.teamid.Value);
                List<RosterPlayer> theExtendedEligiblePlayersHome = await api.GetExtendedEligiblePlayers(gameReport.gamedata.gameid, gameReport.HomeTeam.teamid.Value);
                List<TeamOfficial> theEligibleTeamOfficialsHome = await api.GetEligibleTeamOfficials(gameReport.gamedata.gameid, gameReport.HomeTeam.teamid.Value);
                List<TeamOfficial> theExtendedEligibleTeamOfficialsHome = await api.GetExtendedEligibleTeamOfficials(gameReport.gamedata.gameid, gameReport.HomeTeam.teamid.Value);
                List<RosterPlayer> theSpecialPlayingPermissionPlayersHome = await api.GetSpecialPlayingPermissionPlayers(gameReport.gamedata.gameid, gameReport.HomeTeam.teamid.Value);

                List<RosterPlayer> theEligiblePlayersAway = await api.GetEligiblePlayers(gameReport.gamedata.gameid, gameReport.AwayTeam.teamid.Value);
                List<RosterPlayer> theExtendedEligiblePlayersAway = await api.GetExtendedEligiblePlayers(gameReport.gamedata.gameid, gameReport.AwayTeam.teamid.Value);
                List<TeamOfficial> theEligibleTeamOfficialsAway = await api.GetEligibleTeamOfficials(gameReport.gamedata.gameid, gameReport.AwayTeam.teamid.Value);
                List<TeamOfficial> theExtendedEligibleTeamOfficialsAway = await api.GetExtendedEligibleTeamOfficials(gameReport.gamedata.gameid, gameReport.AwayTeam.teamid.Value);
                List<RosterPlayer> theSpecialPlayingPermissionPlayersAway = await api.GetSpecialPlayingPermissionPlayers(gameReport.gamedata.gameid, gameReport.AwayTeam.teamid.Value);


                // Entries already in the report are split by position: "TO" ids are matched
                // against officials, all other ids against players, so an official and a player
                // are filtered separately.
                List<int?> existingHomePlayerIds = gameReport.playersHome.Where(w => w.positionAsString != "TO").Select(p => p.playerid).ToList();
                List<int?> existingHomeTOIds = gameReport.playersHome.Where(w => w.positionAsString == "TO").Select(p => p.playerid).ToList();

                List<int?> existingAwayPlayerIds = gameReport.playersAway.Where(w => w.positionAsString != "TO").Select(p => p.playerid).ToList();
                List<int?> existingAwayTOIds = gameReport.playersAway.Where(w => w.positionAsString == "TO").Select(p => p.playerid).ToList();



                // Each downloaded list keeps only people whose id is not already in the report for
                // that team.
                List<RosterPlayer> possibleEligiblePlayersHome = theEligiblePlayersHome.Where(p => !existingHomePlayerIds.Contains(p.id)).ToList();
                var home1Ids = possibleEligiblePlayersHome.Select(s => s.id).ToList();

                // The id list of the filtered regular players is also accepted here, so an
                // extended entry passes when its id is not in the report or is one of those
                // regular ids.
                List<RosterPlayer> possibleExtendedEligiblePlayersHome = theExtendedEligiblePlayersHome.Where(p => !existingHomePlayerIds.Contains(p.id) || home1Ids.Contains(p.id)).ToList();
                List<RosterPlayer> possibleSpecialPlayingPermissionPlayersHome = theSpecialPlayingPermissionPlayersHome.Where(p => !existingHomePlayerIds.Contains(p.id)).ToList();
                List<TeamOfficial> possibleEligibleTeamOfficialsHome = theEligibleTeamOfficialsHome.Where(p => !existingHomeTOIds.Contains(p.id)).ToList();
                List<TeamOfficial> possibleExtendedEligibleTeamOfficialsHome = theExtendedEligibleTeamOfficialsHome.Where(p => !existingHomeTOIds.Contains(p.id)).ToList();


                List<RosterPlayer> possibleEligiblePlayersAway = theEligiblePlayersAway.Where(p => !existingAwayPlayerIds.Contains(p.id)).ToList();
                var away1Ids = possibleEligiblePlayersAway.Select(s => s.id).ToList();

                List<RosterPlayer> possibleExtendedEligiblePlayersAway = theExtendedEligiblePlayersAway.Where(p => !existingAwayPlayerIds.Contains(p.id) || away1Ids.Contains(p.id)).ToList();
                List<RosterPlayer> possibleSpecialPlayingPermissionPlayersAway = theSpecialPlayingPermissionPlayersAway.Where(p => !existingAwayPlayerIds.Contains(p.id)).ToList();
                List<TeamOfficial> possibleEligibleTeamOfficialsAway = theEligibleTeamOfficialsAway.Where(p => !existingAwayTOIds.Contains(p.id)).ToList();
                List<TeamOfficial> possibleExtendedEligibleTeamOfficialsAway = theExtendedEligibleTeamOfficialsAway.Where(p => !existingAwayTOIds.Contains(p.id)).ToList();





                // Reassigned only after all downloads succeeded; on an exception the empty lists
                // from SetValues stay in place.
                downloadedHomePlayers = new List<LastMinuteZeile>();

                // Order matters for duplicates: regular players go in first, then extended, then
                // special-permission ones, and each later entry is skipped if its playerid is
                // already present. A player returned as both regular and extended shows up once,
                // with reason "R".
                foreach (var entry in possibleEligiblePlayersHome)
                {
                    var newPlayer = CreateLastMinuteLine(entry, "R");
                    if (!downloadedHomePlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedHomePlayers.Add(newPlayer);
                    }
                }


                foreach (var entry in possibleExtendedEligiblePlayersHome)
                {

                    var newPlayer = CreateLastMinuteLine(entry, "XR");
                    if (!downloadedHomePlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedHomePlayers.Add(newPlayer);
                    }

                }

                // Special-permission players are tagged in their first name by classification:
                // "farmteam" gives "(FT)", "gkcoop" gives "(SG)", "gkpool" gives "(GP)", and any
                // other value gives nothing.
                foreach (var entry in possibleSpecialPlayingPermissionPlayersHome)
                {

                    string nameAddition = ""; if (entry.classification == "farmteam") nameAddition = "(FT)"; else if (entry.classification == "gkcoop") nameAddition = "(SG)"; else if (entry.classification == "gkpool") nameAddition = "(GP)";

                    // This changes the object from the API list itself; with no tag the first name
                    // ends in a single trailing space.
                    entry.firstname = $"{entry.firstname} {nameAddition}";

                    var newPlayer = CreateLastMinuteLine(entry, "SPP");
                    if (!downloadedHomePlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedHomePlayers.Add(newPlayer);
                    }

                }



                // Officials are checked for duplicates only against lines with the same reason, so
                // one person can appear both as "TO" and as "XTO", and an official whose id
                // matches a player line is still added.
                foreach (var entry in possibleEligibleTeamOfficialsHome)
                {
                    var newTO = CreateLastMinuteLine(entry, "TO");
                    if (!downloadedHomePlayers.Any(a => a.SinglePlayer.playerid == newTO.SinglePlayer.playerid && a.Reason == "TO"))
                    {
                        downloadedHomePlayers.Add(newTO);
                    }
                }


                foreach (var entry in possibleExtendedEligibleTeamOfficialsHome)
                {
                    var newTO = CreateLastMinuteLine(entry, "XTO");
                    if (!downloadedHomePlayers.Any(a => a.SinglePlayer.playerid == newTO.SinglePlayer.playerid && a.Reason == "XTO"))
                    {
                        downloadedHomePlayers.Add(newTO);
                    }
                }




                // The away list is built the same way and in the same order as the home list.
                downloadedAwayPlayers = new List<LastMinuteZeile>();

                foreach (var entry in possibleEligiblePlayersAway)
                {
                    var newPlayer = CreateLastMinuteLine(entry, "R");
                    if (!downloadedAwayPlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedAwayPlayers.Add(newPlayer);
                    }
                }


                foreach (var entry in possibleExtendedEligiblePlayersAway)
                {

                    var newPlayer = CreateLastMinuteLine(entry, "XR");
                    if (!downloadedAwayPlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedAwayPlayers.Add(newPlayer);
                    }

                }

                foreach (var entry in possibleSpecialPlayingPermissionPlayersAway)
                {

                    string nameAddition = ""; if (entry.classification == "farmteam") nameAddition = "(FT)"; else if (entry.classification == "gkcoop") nameAddition = "(SG)"; else if (entry.classification == "gkpool") nameAddition = "(GP)";
                    entry.firstname = $"{entry.firstname} {nameAddition}";

                    var newPlayer = CreateLastMinuteLine(entry, "SPP");
                    if (!downloadedAwayPlayers.Any(a => a.SinglePlayer.playerid == newPlayer.SinglePlayer.playerid))
                    {
                        downloadedAwayPlayers.Add(newPlayer);
                    }

                }



                foreach (var entry in possibleEligibleTeamOfficialsAway)
                {
                    var newTO = CreateLastMinuteLine(entry, "TO");
                    if (!downloadedAwayPlayers.Any(a => a.SinglePlayer.playerid == newTO.SinglePlayer.playerid && a.Reason == "TO"))
                    {
                        downloadedAwayPlayers.Add(newTO);
                    }
                }


                foreach (var entry in possibleExtendedEligibleTeamOfficialsAway)
                {
                    var newTO = CreateLastMinuteLine(entry, "XTO");
                    if (!downloadedAwayPlayers.Any(a => a.SinglePlayer.playerid == newTO.SinglePlayer.playerid && a.Reason == "XTO"))
                    {
                        downloadedAwayPlayers.Add(newTO);
                    }
                }





                // Logs how many lines each team can choose from, counting players and officials
                // together.
                AddLog($"{downloadedHomePlayers.Count} HOME players found");
                AddLog($"{downloadedAwayPlayers.Count} AWAY players found");


                // Only reached when every call succeeded; the catch block enables the buttons on
                // its own.
                btnCancel.Enabled = true;
                btnTakePlayers.Enabled = true;
            }
            catch (Exception ex)
            {
                // Shows the exception message with a localized title and then closes this form, so
                // IsOK stays false for the caller.
                messagebox.SetOperationMode(ex.Message ?? "", langData["122"], MessageFormButtonOptions.OK_ONLY, "", "");
                messagebox.Show();
                btnCancel.Enabled = true;
                btnTakePlayers.Enabled = true;

                this.Close();
            }
        }

        /// <summary>
        /// Wraps a roster player as a grid line. The new Guid is the key every add and remove
        /// handler uses to find the line again after selecting a grid row.
        /// </summary>
        private LastMinuteZeile CreateLastMinuteLine(RosterPlayer player, string reason)
        {
            var result = new LastMinuteZeile
            {
                Guid = Guid.NewGuid(),
                Lastname = player.lastname,
                Firstname = player.firstname,
                Middlename = player.middlename,
                Position = player.position,
                JerseyNr = player.jerseyNr,
                LicenseNr = player.licenseNr,
                Reason = reason
            };

            // SinglePlayer is the object handed to the update manager on confirm; it is built from
            // the same player as the visible fields.
            result.SinglePlayer = result.CreateclsSinglePlayer(player);

            return result;
        }

        /// <summary>
        /// Official variant: the visible Position, JerseyNr and LicenseNr are not taken from the
        /// official but read back from the SinglePlayer built for it.
        /// </summary>
        private LastMinuteZeile CreateLastMinuteLine(TeamOfficial toff, string reason)
        {
            var result = new LastMinuteZeile
            {
                Guid = Guid.NewGuid(),
                Lastname = toff.lastname,
                Firstname = toff.firstname,
                Middlename = toff.middlename,
                Reason = reason
            };

            result.SinglePlayer = result.CreateclsSinglePlayer(toff);

            // These three lines depend on SinglePlayer being set just above.
            result.Position = result.SinglePlayer.positionAsString;
            result.JerseyNr = result.SinglePlayer.playerJerseyNr;
            result.LicenseNr = result.SinglePlayer.gameLicenseID;


            return result;
        }

        RosterHomeUpdateManager _homeUpdateManager;
        RosterAwayUpdateManager _awayUpdateManager;

        public Dictionary<int, bool> _specialPermissionTeamAlignment = new Dictionary<int, bool>();

        /// <summary>
        /// Lines chosen for each team, bound to the side grids; their SinglePlayer objects are what
        /// the take-players button sends.
        /// </summary>
        BindingList<LastMinuteZeile> addedHomePlayers;
        BindingList<LastMinuteZeile> addedAwayPlayers;

        /// <summary>
        /// Lines still available per team, shown in the center grid. A List raises no change
        /// events, so every change to it is followed by setting the center grid's DataSource to
        /// null and back.
        /// </summary>
        List<LastMinuteZeile> downloadedHomePlayers;
        List<LastMinuteZeile> downloadedAwayPlayers;

        /// <summary>
        /// System colors are used until SetValues reads the team colors.
        /// </summary>
        Color _homeForeColor = SystemColors.ControlText;
        Color _homeBackColor = SystemColors.Control;
        Color _awayForeColor = SystemColors.ControlText;
        Color _awayBackColor = SystemColors.Control;


        /// <summary>
        /// Sends every chosen line of both teams, in list order, to the matching update manager,
        /// then closes. Lines in the center grid are dropped.
        /// </summary>
        private void btnTakePlayer_Click(object sender, EventArgs e)
        {
            _isOK = true;
            foreach (var hr in addedHomePlayers)
            {
                _homeUpdateManager.Add(hr.SinglePlayer);
            }
            foreach (var ar in addedAwayPlayers)
            {
                _awayUpdateManager.Add(ar.SinglePlayer);
            }
            this.Close();
        }

        /// <summary>
        /// Closes without passing anything to the update managers; the chosen lines are discarded
        /// with the form.
        /// </summary>
        private void btnCancel_Click(object sender, EventArgs e)
        {
            _isOK = false;
            this.Close();
        }

        /// <summary>
        /// Meant to be read by the caller after the form closes; true only after the take-players
        /// button.
        /// </summary>
        public bool IsOK
        {
            get { return _isOK; }
        }


        /// <summary>
        /// Decides which team the center grid, the add buttons and addPlayer work on; set by
        /// SetValues and the two side show buttons.
        /// </summary>
        bool _managingHomeTeamRoster;

        /// <summary>
        /// Side panel widths in pixels. At the designed size the container is 1014 wide (1024 minus
        /// 5 + 5 padding), so 450 for the active side plus 30 for the other leaves 534 for the
        /// center panel, which fills the rest.
        /// </summary>
        const int WIDTH_COLLAPSED = 30;
        const int WIDTH_EXPANDED = 450;


        /// <summary>
        /// Widens the active team's panel, narrows the other to its show button, shows only the
        /// active team's add and delete buttons, and rebinds the center grid to that team's
        /// available lines.
        /// </summary>
        private void DisplayTeam(bool isHome)
        {
            if (isHome)
            {
                this.pAway.Width = WIDTH_COLLAPSED;
                this.pHome.Width = WIDTH_EXPANDED;
                // The active side's own show button is hidden by a zero width so its grid fills
                // the panel; the collapsed side keeps its 30-pixel button, which is how the user
                // switches back.
                btnShowHome.Width = 0;
                btnShowAway.Width = WIDTH_COLLAPSED;
                btnAwayAdd.Visible = false;
                btnAwayDelete.Visible = false;

                btnHomeAdd.Visible = true;
                btnHomeDelete.Visible = true;
                SetDataHome();
            }
            else
            {
                this.pAway.Width = WIDTH_EXPANDED;
                this.pHome.Width = WIDTH_COLLAPSED;
                btnShowHome.Width = WIDTH_COLLAPSED;
                btnShowAway.Width = 0;
                btnHomeAdd.Visible = false;
                btnHomeDelete.Visible = false;

                btnAwayAdd.Visible = true;
                btnAwayDelete.Visible = true;
                SetDataAway();

            }

            try
            {
                // Clearing DataSource first makes the grid rebuild its columns and rows from the
                // current list.
                dgvLastMinutePlayers.DataSource = null;
                dgvLastMinutePlayers.DataSource = isHome ? downloadedHomePlayers : downloadedAwayPlayers;

                // Guid and SinglePlayer are internal values and are hidden; any exception in this
                // block, such as a missing column, is ignored.
                dgvLastMinutePlayers.Columns["Guid"].Visible = false;
                dgvLastMinutePlayers.Columns["SinglePlayer"].Visible = false;

                dgvLastMinutePlayers.AutoResizeColumns();
            }
            catch
            {

            }
        }



        /// <summary>
        /// Forces the home roster grid to redraw from addedHomePlayers and hides the Guid and
        /// SinglePlayer columns; exceptions here are ignored.
        /// </summary>
        private void SetDataHome()
        {

            try
            {
                // A full reset makes the grid reread every line, not just the changed ones.
                addedHomePlayers.ResetBindings();

                dgvTeamRosterHome.Columns["Guid"].Visible = false;
                dgvTeamRosterHome.Columns["SinglePlayer"].Visible = false;
                dgvTeamRosterHome.AutoResizeColumns();
            }
            catch
            {

            }
        }

        /// <summary>
        /// Same as SetDataHome, for the away roster grid.
        /// </summary>
        private void SetDataAway()
        {

            try
            {
                addedAwayPlayers.ResetBindings();

                dgvTeamRosterAway.Columns["Guid"].Visible = false;
                dgvTeamRosterAway.Columns["SinglePlayer"].Visible = false;
                dgvTeamRosterAway.AutoResizeColumns();
            }
            catch
            {

            }
        }

        /// <summary>
        /// Each side button only sets the active team and redraws; the lists of both teams are kept
        /// as they are.
        /// </summary>
        private void btnShowHome_Click(object sender, EventArgs e)
        {
            _managingHomeTeamRoster = true;
            DisplayTeam(_managingHomeTeamRoster);
        }

        private void btnShowAway_Click(object sender, EventArgs e)
        {
            _managingHomeTeamRoster = false;
            DisplayTeam(_managingHomeTeamRoster);
        }

        /// <summary>
        /// Prefixes each message with the local time and selects the newest entry so the list box
        /// scrolls to it.
        /// </summary>
        private void AddLog(string msg)
        {
            lisLog.Items.Add(DateTime.Now.ToLongTimeString() + ": " + msg);
            if (lisLog.Items.Count > 0)
            {
                this.lisLog.SelectedIndex = lisLog.Items.Count - 1;
            }
        }

        /// <summary>
        /// Both add buttons call the same addPlayer, which uses _managingHomeTeamRoster rather than
        /// the button to choose the team.
        /// </summary>
        private void btnAwayAdd_Click(object sender, EventArgs e)
        {
            if (dgvLastMinutePlayers.SelectedRows.Count < 1) return;
            addPlayer();
        }

        private void btnHomeAdd_Click(object sender, EventArgs e)
        {
            if (dgvLastMinutePlayers.SelectedRows.Count < 1) return;
            addPlayer();
        }

        /// <summary>
        /// Needs at least one selected row in the home roster grid; removePlayerHome moves all
        /// selected rows.
        /// </summary>
        private void btnHomeDelete_Click(object sender, EventArgs e)
        {
            if (dgvTeamRosterHome.SelectedRows.Count < 1) return;
            removePlayerHome();
        }

        private void btnAwayDelete_Click(object sender, EventArgs e)
        {
            if (dgvTeamRosterAway.SelectedRows.Count < 1) return;
            removePlayerAway();
        }

        /// <summary>
        /// Moves every selected center-grid line into the active team's added list, then rebuilds
        /// both grids. Lines are found by the Guid in the hidden column.
        /// </summary>
        private void addPlayer()
        {

            // Removing from the downloaded list is deferred until after the loop, so the rows
            // being walked are not changed under the loop.
            var itemsToRemove = new List<LastMinuteZeile>();

            foreach (DataGridViewRow ro in dgvLastMinutePlayers.SelectedRows)
            {
                try
                {
                    // Any failure for one row, such as no matching line, is caught below and only
                    // skips that row.
                    Guid theGuid = (Guid)ro.Cells["Guid"].Value;

                    if (_managingHomeTeamRoster)
                    {
                        // Skips lines already moved in this pass, so one line is never added
                        // twice; First throws when nothing matches, which the catch turns into a
                        // skip.
                        var item = downloadedHomePlayers.Where(w => w.Guid == theGuid && !itemsToRemove.Contains(w)).First();
                        addedHomePlayers.Add(item);
                        itemsToRemove.Add(item);
                        AddLog("Added player " + item.SinglePlayer.lastName + " to HomeTeam ");
                    }
                    else
                    {
                        var item = downloadedAwayPlayers.Where(w => w.Guid == theGuid && !itemsToRemove.Contains(w)).First();
                        addedAwayPlayers.Add(item);
                        itemsToRemove.Add(item);
                        AddLog("Added player " + item.SinglePlayer.lastName + " to AwayTeam ");
                    }
                }
                catch
                {

                }
            }
            // The lines are now in the added list, so taking them out here completes the move.
            foreach (LastMinuteZeile item in itemsToRemove)
            {
                if (_managingHomeTeamRoster)
                {
                    downloadedHomePlayers.Remove(item);
                }
                else
                {
                    downloadedAwayPlayers.Remove(item);
                }
            }

            if (_managingHomeTeamRoster)
            {
                SetDataHome();
            }
            else
            {
                SetDataAway();
            }

            // Rebinds the center grid because the plain List gave it no notice of the removals.
            dgvLastMinutePlayers.DataSource = null;
            dgvLastMinutePlayers.DataSource = _managingHomeTeamRoster ? downloadedHomePlayers : downloadedAwayPlayers;

            dgvLastMinutePlayers.Columns["Guid"].Visible = false;
            dgvLastMinutePlayers.Columns["SinglePlayer"].Visible = false;
            dgvLastMinutePlayers.AutoResizeColumns();

        }

        /// <summary>
        /// Moves every selected home roster line back to the available home lines; a moved line is
        /// appended to the end of that list, not put back at its old place. Unlike addPlayer,
        /// exceptions in the loop are not caught.
        /// </summary>
        private void removePlayerHome()
        {

            foreach (DataGridViewRow ro in dgvTeamRosterHome.SelectedRows)
            {
                Guid theGuid = (Guid)ro.Cells["Guid"].Value;
                // Matches by the hidden Guid; First throws if no line has it.
                var item = addedHomePlayers.Where(w => w.Guid == theGuid).First();
                addedHomePlayers.Remove(item);
                // The same object goes back, so its Guid, reason and any first-name tag stay as
                // they were.
                downloadedHomePlayers.Add(item);
                AddLog("Removed player " + item.SinglePlayer.lastName + " from HomeTeam ");
            }

            SetDataHome();

            // Always rebinds the center grid to the home list, since the home delete button is
            // only visible while home is active.
            dgvLastMinutePlayers.DataSource = null;
            dgvLastMinutePlayers.DataSource = downloadedHomePlayers;
            dgvLastMinutePlayers.Columns["Guid"].Visible = false;
            dgvLastMinutePlayers.Columns["SinglePlayer"].Visible = false;
            dgvLastMinutePlayers.AutoResizeColumns();
        }

        /// <summary>
        /// Away counterpart of removePlayerHome, with the same behavior on the away lists and grid.
        /// </summary>
        private void removePlayerAway()
        {

            foreach (DataGridViewRow ro in dgvTeamRosterAway.SelectedRows)
            {
                Guid theGuid = (Guid)ro.Cells["Guid"].Value;
                var item = addedAwayPlayers.Where(w => w.Guid == theGuid).First();
                addedAwayPlayers.Remove(item);
                downloadedAwayPlayers.Add(item);
                AddLog("Removed player " + item.SinglePlayer.lastName + " from AwayTeam ");
            }

            SetDataAway();

            dgvLastMinutePlayers.DataSource = null;
            dgvLastMinutePlayers.DataSource = downloadedAwayPlayers;
            dgvLastMinutePlayers.Columns["Guid"].Visible = false;
            dgvLastMinutePlayers.Columns["SinglePlayer"].Visible = false;
            dgvLastMinutePlayers.AutoResizeColumns();
        }


        /// <summary>
        /// Double-clicking a roster cell removes all selected rows of that grid, not only the
        /// clicked one; with full-row selection the clicked row is normally among them.
        /// </summary>
        private void dgvTeamRosterHome_CellMouseDoubleClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            removePlayerHome();
        }

        private void dgvTeamRosterAway_CellMouseDoubleClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            removePlayerAway();
        }

        /// <summary>
        /// Double-click adds all selected center-grid lines to the active team; there is no
        /// selection check, and with nothing selected the grid is just rebuilt.
        /// </summary>
        private void dgvLastMinutePlayers_CellMouseDoubleClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            addPlayer();
        }

    }
}
