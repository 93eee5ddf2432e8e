/*
 * Shows one team's roster as rows tagged with their clsSinglePlayer, with columns built from the
 * team column settings. InitGrid locks the name columns, locks every column for a read-only
 * roster, and leaves the licence column editable only where allowed. Sorting rebuilds the rows in
 * a new order and then reapplies the hide-non-participating flag to them. RaiseRowChanged merges
 * the cells with the player's own values into a RosterData and raises RosterChanged.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using e_grep.UpdateManager;

namespace e_grep.ui.Controls.Roster
{
    public class RosterChangedEventArgs : EventArgs
    {
        public clsSinglePlayer Player { get; set; }
        public RosterData Data { get; set; }
    }

    /// <summary>
    /// Roster of one team: the columns of the team column settings (JNR number, AJNR alternative
    /// number, POS, NAME, FNAME, MNAME, CAPT, LINE, LICENSE, SOG shots, FO faceoffs, FOW won).
    /// Names are read-only; edits of the other columns are reported as RosterChanged.
    /// </summary>
    public class TeamRosterDatagridView : TaggedRowDatagridView
    {
        /// <summary>
        /// Positional pairs: each header belongs to the column name at the same index.
        /// </summary>
        private static readonly string[] DEFAULT_COLUMN_NAMES = { "JNR", "AJNR", "POS", "NAME", "FNAME", "MNAME", "CAPT", "LINE", "LICENSE", "SOG", "FO", "FOW" };
        private static readonly string[] DEFAULT_HEADERS = { "#", "Alt #", "Pos", "Name", "First name", "Middle name", "C/A", "Line", "License", "SOG", "FO", "FO won" };
        /// <summary>
        /// The statistics columns that ClearSogAndFaceoffColumns empties.
        /// </summary>
        private static readonly string[] SOG_FACEOFF_COLUMN_NAMES = { "SOG", "FO", "FOW" };
        private bool _hideNonParticipatingPlayers;
        private bool _sortAscending = true;

        public event EventHandler<RosterChangedEventArgs> RosterChanged;

        /// <summary>
        /// A read-only roster takes no edits; the licence column takes edits only where allowed.
        /// </summary>
        public void InitGrid(Session session, bool readOnlyRoster, bool allowEditLicense)
        {
            BuildColumns(session.Settings.TeamTableSettings, DEFAULT_COLUMN_NAMES, DEFAULT_HEADERS, name => null);
            foreach (DataGridViewColumn col in Columns)
            {
                if (readOnlyRoster || col.Name == "NAME" || col.Name == "FNAME" || col.Name == "MNAME") col.ReadOnly = true;
                // Set outright rather than only to true, so this line alone decides the licence
                // column: editable only when the roster is editable and licence edits are allowed.
                if (col.Name == "LICENSE") col.ReadOnly = readOnlyRoster || !allowEditLicense;
                // Programmatic mode keeps the grid from sorting itself on a header click; SortJNR
                // and SortNAME order the rows instead.
                if (col.Name == "JNR" || col.Name == "NAME") col.SortMode = DataGridViewColumnSortMode.Programmatic;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
        public bool HideNonParticipatingPlayers
        {
            get { return _hideNonParticipatingPlayers; }
            set
            {
                _hideNonParticipatingPlayers = value;
                // Cleared first, because WinForms refuses to hide the row that holds the current
                // cell.
                CurrentCell = null;
                foreach (DataGridViewRow row in Rows)
                    row.Visible = !value || ((clsSinglePlayer)row.Tag).IsParticipating;
            }
        }

        public void AddTeam(TeamRoster roster)
        {
            ReplaceRows(roster);
            // Reapplied so the freshly loaded rows follow the current hide setting.
            HideNonParticipatingPlayers = _hideNonParticipatingPlayers;
        }

        public void AddPlayer(clsSinglePlayer player)
        {
            // The roster managers report an add even for a player who is there already.
            if (FindRow(player) == null) AddTaggedRow(player);
        }

        public void ReloadSinglePlayer(clsSinglePlayer player)
        {
            ReloadRow(player);
        }

        public void MarkErrorPlayer(RosterCheckResult result)
        {
            MarkError(result.Player, result.FieldName);
        }

        public void ResetCellStyle()
        {
            ResetCellColors();
        }

        public void ClearSogAndFaceoffColumns()
        {
            // Loading stays set while the cells are cleared and is reset in finally even if a
            // write throws.
            Loading = true;
            try
            {
                foreach (DataGridViewRow row in Rows)
                    foreach (string name in SOG_FACEOFF_COLUMN_NAMES)
                        SetCell(row, name, "");
            }
            finally
            {
                Loading = false;
            }
        }

        /// <summary>
        /// Numbers sort as numbers; each call turns the direction round.
        /// </summary>
        public void SortJNR()
        {
            // Four-digit padding makes text order follow number order: 7 becomes 0007 and sorts
            // before 0012.
            SortBy("JNR", p => p.JerseyNumberInt.ToString("D4"));
        }

        public void SortNAME()
        {
            // Orders by last name, then first name, with missing parts taken as empty text.
            SortBy("NAME", p => (p.lastName ?? "") + " " + (p.firstName ?? ""));
        }

        public void SetNewSortDirection()
        {
            // Flips the direction for the next sort without sorting now.
            _sortAscending = !_sortAscending;
        }

        private void SortBy(string columnName, Func<clsSinglePlayer, string> key)
        {
            // Takes the players in the current row order, hidden rows included.
            var players = Rows.Cast<DataGridViewRow>().Select(r => (clsSinglePlayer)r.Tag);
            var sorted = (_sortAscending ? players.OrderBy(key) : players.OrderByDescending(key)).ToList();
            ReplaceRows(sorted);
            HideNonParticipatingPlayers = _hideNonParticipatingPlayers;
            if (Columns.Contains(columnName))
                Columns[columnName].HeaderCell.SortGlyphDirection = _sortAscending ? SortOrder.Ascending : SortOrder.Descending;
            // Flipped after sorting, so the first call sorts ascending and the next one
            // descending.
            _sortAscending = !_sortAscending;
        }

        protected override void FillRow(DataGridViewRow row)
        {
            clsSinglePlayer p = (clsSinglePlayer)row.Tag;
            SetCell(row, "JNR", p.playerJerseyNr ?? "");
            SetCell(row, "AJNR", p.playerAlternativeJerseyNr ?? "");
            SetCell(row, "POS", p.positionAsString ?? "");
            SetCell(row, "NAME", p.lastName ?? "");
            SetCell(row, "FNAME", p.firstName ?? "");
            SetCell(row, "MNAME", p.middleName ?? "");
            SetCell(row, "CAPT", p.captain ?? "");
            // Missing nullable values show as empty cells.
            SetCell(row, "LINE", p.LineupLine?.ToString() ?? "");
            SetCell(row, "LICENSE", p.gameLicenseID ?? "");
            SetCell(row, "SOG", p.shotsOnGoal?.ToString() ?? "");
            SetCell(row, "FO", p.faceoffOpp?.ToString() ?? "");
            SetCell(row, "FOW", p.faceoffSuccess?.ToString() ?? "");
        }

        private static int? NullableNr(string text, int? fallback)
        {
            // A null read keeps the fallback; blank or non-numeric text clears the value to null,
            // and " 12 " reads as 12.
            return text == null ? fallback : int.TryParse(text.Trim(), out int nr) ? nr : (int?)null;
        }

        protected override void RaiseRowChanged(DataGridViewRow row)
        {
            clsSinglePlayer p = (clsSinglePlayer)row.Tag;
            // Id, names, birth date, starting flag and side come from the player, so the read-only
            // name columns never change through this data.
            RosterData data = new RosterData
            {
                playerid = p.playerid,
                lastName = p.lastName,
                firstName = p.firstName,
                middleName = p.middleName,
                playerJerseyNr = GetCell(row, "JNR") ?? p.playerJerseyNr,
                playerAlternativeJerseyNr = GetCell(row, "AJNR") ?? p.playerAlternativeJerseyNr,
                positionAsString = GetCell(row, "POS") ?? p.positionAsString,
                captain = GetCell(row, "CAPT") ?? p.captain,
                LineupLine = NullableNr(GetCell(row, "LINE"), p.LineupLine),
                gameLicenseID = GetCell(row, "LICENSE") ?? p.gameLicenseID,
                shotsOnGoal = NullableNr(GetCell(row, "SOG"), p.shotsOnGoal),
                faceoffOpp = NullableNr(GetCell(row, "FO"), p.faceoffOpp),
                faceoffSuccess = NullableNr(GetCell(row, "FOW"), p.faceoffSuccess),
                dateOfBirth = p.dateOfBirth,
                isStartingPlayer = p.isStartingPlayer,
                isHomeTeam = p.isHomeTeam
            };
            RosterChanged?.Invoke(this, new RosterChangedEventArgs { Player = p, Data = data });
        }
    }
}
