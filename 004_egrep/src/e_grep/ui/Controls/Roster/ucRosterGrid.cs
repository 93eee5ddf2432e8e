/*
 * Shows one team's roster in a TeamRosterDatagridView and keeps it in step with that team's roster
 * update manager, chosen once in InitGrid by managesHomeTeam. Edits made in the grid go out
 * through HandleGridRosterChanged to the manager. The manager's change events come back through
 * HandleRosterChanged and add or reload rows. After each session error check, error-severity
 * roster results for this team are marked in the grid. InitGrid must run before LoadRoster or any
 * handler, because they read _session and the manager fields it sets.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.UpdateManager;
using FontAwesome.Sharp;

namespace e_grep.ui.Controls.Roster
{
    public partial class ucRosterGrid : UserControl
    {
        private Session _session;
        /// <summary>
        /// Only one of these two managers is assigned, depending on managesHomeTeam; the other
        /// stays null.
        /// </summary>
        private RosterHomeUpdateManager _homeUpdateManager;
        private RosterAwayUpdateManager _awayUpdateManager;
        private Color _teamBackgroundColorHome;
        private Color _teamForegroundColorHome;
        private Color _teamBackgroundColorAway;
        private Color _teamForegroundColorAway;
        /// <summary>
        /// Colors of the team this grid manages, picked from the home or away pair; only the
        /// background is applied, to the bottom panel.
        /// </summary>
        private Color _teamBackgroundColor;
        private Color _teamForegroundColor;
        private bool _managesHomeTeam = true;

        public ucRosterGrid()
        {
            InitializeComponent();
        }

        /// <summary>
        /// SetColumnWidth at the end reads Parent.Width, so the control must already be placed in a
        /// parent when this is called.
        /// </summary>
        public void InitGrid(Session session, bool managesHomeTeam, Color backColorHome, Color foreColorHome, Color backColorAway, Color foreColorAway, int rosterGridWidth)
        {
            _session = session;
            if (managesHomeTeam)
            {
                _homeUpdateManager = _session.RosterHomeUpdateManager;
                _homeUpdateManager.RosterHomeChanged += HandleRosterChanged;
            }
            else
            {
                _awayUpdateManager = session.RosterAwayUpdateManager;
                _awayUpdateManager.RosterAwayChanged += HandleRosterChanged;
            }

            // True only when the configured customer name equals one fixed value; the grid
            // receives this flag as its license-editing switch.
            bool allowEditLicenseForCustomer = ( _session.Settings.CustomerName is "GarreLor");
             
            Width = rosterGridWidth;
            dgvRoster.InitGrid(session, false, allowEditLicenseForCustomer);
            dgvRoster.RosterChanged += HandleGridRosterChanged;
            dgvRoster.ColumnHeaderMouseClick += HandleRosterHeaderSortClick;
            dgvRoster.CellMouseClick += HandleCellMouseClick;
            // Starts with all players shown, so UpdateButtonIcon below picks the Eye icon.
            dgvRoster.HideNonParticipatingPlayers = false;

            UpdateButtonIcon();
            ToolTipper.SetToolTip(this.btnShowHidePlayers, Language.Current["353"]);

            _session.CheckManager.OnErrorsChecked += HandleErrorCheck;
      
            // SetTeamColor reads this field to choose between the home and away pair.
            _managesHomeTeam = managesHomeTeam;
            _teamBackgroundColor = managesHomeTeam ? backColorHome : backColorAway;
            _teamForegroundColor = managesHomeTeam ? foreColorHome : foreColorAway;
            _teamBackgroundColorHome = backColorHome;
            _teamBackgroundColorAway = backColorAway;
            _teamForegroundColorHome = foreColorHome;
            _teamForegroundColorAway = foreColorAway;
            SetTeamColor(_teamBackgroundColorHome, _teamForegroundColorHome, _teamBackgroundColorAway, _teamForegroundColorAway);

            SetColumnWidth();
        }

        private void HandleCellMouseClick( object sender, DataGridViewCellMouseEventArgs e)
        {
            // Only right clicks do anything, and only while the IS_DEB setting is on.
            if (e.Button != MouseButtons.Right || !_session.Settings.IS_DEB)
            {
                return;
            }
            DataGridView grid = sender as DataGridView;
            if (grid == null)
                return;

            // RowIndex -1 is the column header, which has no player row.
            if (grid.Columns[e.ColumnIndex].Name == "LICENSE" && e.RowIndex != -1)
            {
                DataGridViewRow row = grid.Rows[e.RowIndex];
                if (row == null)
                    return;

                clsSinglePlayer player = row.Tag as clsSinglePlayer;
                // Keeps the part before the first semicolon, e.g. "12;34" gives "12"; an ID
                // without a semicolon is kept whole.
                string huidigeLicId = player.gameLicenseID.Split(';').First();

                // Toggles the license cell between "X" and the player's current license ID.
                if (row.Cells["LICENSE"].Value.ToString() == "X")
                {
                    row.Cells["LICENSE"].Value = huidigeLicId; 
                }
                else
                {
                    row.Cells["LICENSE"].Value = "X";
                }
            }
        }
   
        public void HideNonParticipatingPlayers(bool hidePlayers)
        {
            dgvRoster.HideNonParticipatingPlayers = hidePlayers; 
        }


        private void HandleErrorCheck(object sender, ErrorCheckEventArgs e)
        {
            // All marks are cleared first, so players whose errors were fixed since the last check
            // lose their mark.
            dgvRoster.ResetCellStyle();
            // Only results of Error severity are marked, and only for players whose isHomeTeam
            // matches the side this grid manages.
            foreach ( RosterCheckResult rosterError in e.CheckResults.OfType<RosterCheckResult>().Where(r => r.Severity == ErrorSeverity.Error && r.Player.isHomeTeam == this._managesHomeTeam))
               dgvRoster.MarkErrorPlayer( rosterError );
        }
         
        private void HandleGridRosterChanged(object sender, RosterChangedEventArgs e)
        {
            RosterData rosterData = e.Data;
            // Stamps this grid's side onto the data before the manager receives it.
            rosterData.isHomeTeam = _managesHomeTeam;
            if (_managesHomeTeam) _homeUpdateManager.Update(e.Player, rosterData);
            else _awayUpdateManager.Update(e.Player, e.Data);
        }

        private void HandleRosterChanged(object sender, RosterUpdateEventArgs e)
        {
            switch (e.EventType)
            {
                case RosterUpdateType.Added:
                    dgvRoster.AddPlayer(e.Player); break;
                // A Deleted event leaves the grid rows unchanged here.
                case RosterUpdateType.Deleted:
                    break;
                case RosterUpdateType.Changed:
                    dgvRoster.ReloadSinglePlayer(e.Player); break;
            }
        }

        private void HandleRosterHeaderSortClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            if (dgvRoster.Columns[e.ColumnIndex].Name == "JNR")
            {
                dgvRoster.SortJNR();
            }
            else if (dgvRoster.Columns[e.ColumnIndex].Name == "NAME")
            {
                dgvRoster.SortNAME();
            }
            else
            {
                // Any column other than JNR or NAME flips the grid's sort direction; both
                // name-based glyphs are then cleared so no stale arrow remains.
                dgvRoster.SetNewSortDirection();
                dgvRoster.Columns["JNR"].HeaderCell.SortGlyphDirection = SortOrder.None;
                dgvRoster.Columns["NAME"].HeaderCell.SortGlyphDirection = SortOrder.None;
            }
        }

        public void ClearSogAndFaceoffColumns()
        {
            dgvRoster.ClearSogAndFaceoffColumns();
            // Widths are recomputed because the cleared columns may now need less room.
            SetColumnWidth();
        }

        public void ResetCellStyle()
        {
            dgvRoster.ResetCellStyle();
        }

        public void LoadRoster()
        {
            TeamRoster roster = (_managesHomeTeam ? _session.Data.Gamereport.playersHome: _session.Data.Gamereport.playersAway);       
            if (roster != null)
            {
                dgvRoster.AddTeam(roster);
                // All returns true for an empty roster too, so an empty team also hides MNAME.
                if (roster.All(x => string.IsNullOrEmpty(x.middleName)))
                {
                    // Het prefix is bij alle spelers niet gevuld -> de kolom verbergen.
                    dgvRoster.Columns["MNAME"].Visible = false; 
                }
                SetColumnWidth();
            }
        }

        /// <summary>
        /// All four colors are stored so a later call can re-pick this team's pair; only pBottom
        /// shows the color.
        /// </summary>
        public void SetTeamColor(Color backColorHome, Color foreColorHome, Color backColorAway, Color foreColorAway)
        {
            _teamBackgroundColor = (_managesHomeTeam ? backColorHome : backColorAway);
            _teamForegroundColor = (_managesHomeTeam ? foreColorHome : foreColorAway);
            _teamBackgroundColorHome = backColorHome;
            _teamBackgroundColorAway = backColorAway;
            _teamForegroundColorHome = foreColorHome;
            _teamForegroundColorAway = foreColorAway;
            this.pBottom.BackColor = this._teamBackgroundColor;
        }

        private void SetColumnWidth()
        {
            // Breedte van het roster grid = som van de kolombreedtes 
            int wGrid = 0;
            foreach (DataGridViewColumn col in dgvRoster.Columns)
            {
                // Auto-sizing to the displayed cells is switched on just long enough to read each
                // column's natural width, then fixed at that width plus 5.
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells;
                int wCol = col.Width + 5; // + 5 zodat er geen tekst afgekapt wordt
                col.AutoSizeMode = DataGridViewAutoSizeColumnMode.None;
                col.Width = wCol;
                // Example: natural widths 40, 60 and 100 become 45, 65 and 105, giving wGrid 215;
                // with a 730-wide parent the grid is set to 730, with a 200-wide parent to 215.
                wGrid += wCol;
            }

            // Breedte parent control
            int wParent = this.Parent.Width;

            // Als het roster smaller is dan het parent control, dan de breedte vullen met het roster.
            // Zo kan er muis-geklikt worden in gebieden die niet bij het roster horen (te smal)
            dgvRoster.Width = (wGrid > wParent ? wGrid : wParent);
        }



        private void btnShowHidePlayers_Click(object sender, EventArgs e)
        {
            // Flips the grid's filter; the icon is refreshed right after so it matches the new
            // state.
            dgvRoster.HideNonParticipatingPlayers = !dgvRoster.HideNonParticipatingPlayers;
            UpdateButtonIcon();
        }

        private void UpdateButtonIcon()
        {
            // Eye means all players are shown, EyeSlash means non-participating players are
            // hidden.
            btnShowHidePlayers.IconChar = !dgvRoster.HideNonParticipatingPlayers ? IconChar.Eye : IconChar.EyeSlash;
        }
    }
}
