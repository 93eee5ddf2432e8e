/*
 * Lets the user build lineups of four lines with six positions per team and writes the result back
 * to the roster. The constructor builds one tab per team through NewTeamPage. InitGrid then
 * creates the 24 slot controls per team and stores the colors. SetValues draws the roster buttons
 * and places players who already carry a line. InitGrid has to run before SetValues because
 * FillTeam reads the slots and colors it sets. Slot clicks and roster-button clicks share one
 * activeSlot across both tabs, and OK sends only changed players to the update managers.
 */
using e_grep.Gamereport;
using e_grep.UpdateManager;
using e_grep.ui.Controls.Roster;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Forms
{
    /// <summary>
    /// Quick lineup: per team a grid of four lines (G, LD, RD, LW, C, RW) filled from the roster
    /// buttons. Click a slot to make it active, click a player to put him there; Shift+click marks a
    /// starting player, a double click empties the slot. OK writes LineupLine and isStartingPlayer
    /// through the roster update managers.
    /// </summary>
    public class LineupForm : Form
    {
        private static readonly string[] Positions = { "G", "LD", "RD", "LW", "C", "RW" };
        private const int Lines = 4;

        /// <summary>
        /// Per-team state. Each slot's Tag points back to its TeamLineup, which is how the handlers
        /// find the team and its colors from a clicked slot.
        /// </summary>
        private class TeamLineup
        {
            public bool IsHome;
            public Color BackColor;
            public Color ForeColor;
            public TeamRosterButtonList RosterButtons;
            public TableLayoutPanel Grid;
            public List<ucLineupPosition> Slots = new List<ucLineupPosition>();
            /// <summary>
            /// Players placed by FillTeam, kept so WriteBack can clear the line of any of them the
            /// user removed from every slot.
            /// </summary>
            public List<clsSinglePlayer> InitiallyPlaced = new List<clsSinglePlayer>();
        }

        private readonly TeamLineup home = new TeamLineup() { IsHome = true };
        private readonly TeamLineup away = new TeamLineup() { IsHome = false };
        /// <summary>
        /// Only one slot is active across both teams. A roster click fills it only when it belongs
        /// to the clicked button's team.
        /// </summary>
        private ucLineupPosition activeSlot;
        private Session session;

        private TabControl tabTeams;
        private Panel pButtons;
        private Button btnOk;
        private Button btnCancel;

        public LineupForm()
        {
            InitializeComponent();
        }

        public void InitGrid(Color homeBackColor, Color homeForeColor, Color awayBackColor, Color awayForeColor)
        {
            home.BackColor = homeBackColor;
            home.ForeColor = homeForeColor;
            away.BackColor = awayBackColor;
            away.ForeColor = awayForeColor;
            foreach (var team in new[] { home, away })
            {
                team.Grid.Controls.Clear();
                team.Slots.Clear();
                for (int line = 1; line <= Lines; line++)
                    for (int pos = 0; pos < Positions.Length; pos++)
                    {
                        var slot = new ucLineupPosition(new LineupPositionData(team.Slots.Count, Positions[pos], line)) { Tag = team };
                        slot.ClearPlayer();
                        slot.LineupClicked += HandleSlotClicked;
                        // A double click empties only that slot; nothing is written back until OK.
                        slot.LineupDoubleClicked += (s, e) => ((ucLineupPosition)s).ClearPlayer();
                        team.Slots.Add(slot);
                        team.Grid.Controls.Add(slot, line - 1, pos);
                    }
            }
        }

        public void SetValues(Session session)
        {
            this.session = session;
            var report = session.Data.Gamereport;
            tabTeams.TabPages[0].Text = report.HomeTeam.teamName;
            tabTeams.TabPages[1].Text = report.AwayTeam.teamName;
            FillTeam(home, report.playersHome);
            FillTeam(away, report.playersAway);
            SetActiveSlot(home.Slots.FirstOrDefault());
        }

        private void FillTeam(TeamLineup team, List<clsSinglePlayer> players)
        {
            team.RosterButtons.DrawButtons(players, team.BackColor, team.ForeColor, team.IsHome, false, false);
            // Each handler closes over its own team, so PlacePlayer can refuse a player for a slot
            // of the other team.
            foreach (var button in team.RosterButtons.PlayerButtons)
                button.ButtonWasClicked += (s, e) => PlacePlayer(team, e.Player);

            // Players already on a line go to the first free slot of their kind in that line.
            foreach (var player in players.Where(p => p.LineupLine >= 1 && p.LineupLine <= Lines && p.JerseyNumberInt >= 0).OrderBy(p => p.JerseyNumberInt))
            {
                string[] kinds = IsGoalkeeper(player) ? new[] { "G" } : IsDefender(player) ? new[] { "LD", "RD" } : new[] { "LW", "C", "RW" };
                var slot = team.Slots.FirstOrDefault(s => s.GetData().LineupLine == player.LineupLine && kinds.Contains(s.GetData().Position) && s.GetData().Player == null);
                if (slot == null) continue;
                slot.SetPlayer(player.playerJerseyNr, player, team.BackColor, team.ForeColor, player.isStartingPlayer);
                team.InitiallyPlaced.Add(player);
            }
        }

        private static bool IsGoalkeeper(clsSinglePlayer p) => p.positionAsString == "G" || p.positionAsString == "GK";

        private static bool IsDefender(clsSinglePlayer p) => (p.positionAsString ?? "").ToUpper().Contains("D");

        /// <summary>
        /// Gives the old slot a plain border again, with team colors if it holds a player and a
        /// light blue fill if empty, then gives the new slot a gold border. Passing null only
        /// deactivates.
        /// </summary>
        private void SetActiveSlot(ucLineupPosition slot)
        {
            if (activeSlot != null)
            {
                var old = (TeamLineup)activeSlot.Tag;
                activeSlot.IsActiveField = false;
                activeSlot.SetBorderColor(SystemColors.Control, activeSlot.GetData().Player != null ? old.BackColor : Color.AliceBlue, activeSlot.GetData().Player != null ? old.ForeColor : Color.Black);
            }
            activeSlot = slot;
            if (slot != null)
            {
                var team = (TeamLineup)slot.Tag;
                slot.IsActiveField = true;
                slot.SetBorderColor(Color.Gold, slot.GetData().Player != null ? team.BackColor : Color.AliceBlue, slot.GetData().Player != null ? team.ForeColor : Color.Black);
            }
        }

        private void HandleSlotClicked(object sender, LineupClickedEventArgs e)
        {
            var slot = (ucLineupPosition)sender;
            var team = (TeamLineup)slot.Tag;
            // Shift toggles the starting flag by setting the same player again with the inverted
            // flag; on an empty slot Shift has no extra effect. Either way the clicked slot
            // becomes active.
            if (e.ShiftIsPressed && e.LupData.Player != null)
                slot.SetPlayer(e.LupData.JerseyNumber, e.LupData.Player, team.BackColor, team.ForeColor, !e.LupData.IsStartingPlayer);
            SetActiveSlot(slot);
        }

        private void PlacePlayer(TeamLineup team, clsSinglePlayer player)
        {
            // Ignored when no slot is active or the active slot belongs to the other team.
            if (activeSlot == null || activeSlot.Tag != team) return;
            // A player stands in one slot only.
            foreach (var slot in team.Slots.Where(s => s.CheckPlayer(player)))
                slot.ClearPlayer();
            activeSlot.SetPlayer(player.playerJerseyNr, player, team.BackColor, team.ForeColor);
            int next = team.Slots.IndexOf(activeSlot) + 1;
            SetActiveSlot(next < team.Slots.Count ? team.Slots[next] : activeSlot);
        }

        private void HandleOkClick(object sender, EventArgs e)
        {
            // Without SetValues there is no session, and OK only closes the dialog.
            if (session != null)
            {
                WriteBack(home, (p, d) => session.RosterHomeUpdateManager.Update(p, d));
                WriteBack(away, (p, d) => session.RosterAwayUpdateManager.Update(p, d));
            }
            this.DialogResult = DialogResult.OK;
        }

        private void WriteBack(TeamLineup team, Action<clsSinglePlayer, RosterData> update)
        {
            var placed = team.Slots.Select(s => s.GetData()).Where(d => d.Player != null).ToList();
            // An initially placed player who is no longer in any slot gets no slot data, so his
            // line becomes null and his starting flag false. Distinct keeps a player who is both
            // placed and initially placed to one update.
            foreach (var player in placed.Select(d => d.Player).Concat(team.InitiallyPlaced).Distinct())
            {
                var data = placed.FirstOrDefault(d => d.Player == player);
                int? line = data?.LineupLine;
                bool isStarting = data?.IsStartingPlayer ?? false;
                // Unchanged players are skipped. Every field except LineupLine and
                // isStartingPlayer is copied from the player as it is.
                if (player.LineupLine == line && player.isStartingPlayer == isStarting) continue;
                update(player, new RosterData()
                {
                    gameLicenseID = player.gameLicenseID,
                    positionAsString = player.positionAsString,
                    playerAlternativeJerseyNr = player.playerAlternativeJerseyNr,
                    playerJerseyNr = player.playerJerseyNr,
                    captain = player.captain,
                    LineupLine = line,
                    shotsOnGoal = player.shotsOnGoal,
                    faceoffOpp = player.faceoffOpp,
                    faceoffSuccess = player.faceoffSuccess,
                    isStartingPlayer = isStarting,
                });
            }
        }

        private TabPage NewTeamPage(TeamLineup team, string name)
        {
            team.RosterButtons = new TeamRosterButtonList() { Dock = DockStyle.Left, Name = name + "Roster" };
            team.Grid = new TableLayoutPanel() { AutoScroll = true, ColumnCount = Lines, Dock = DockStyle.Fill, Name = name + "Grid", RowCount = Positions.Length };
            var page = new TabPage() { Name = name, Padding = new Padding(3) };
            // The roster is added after the grid, so it docks to the left first and the grid fills
            // the remaining space.
            page.Controls.Add(team.Grid);
            page.Controls.Add(team.RosterButtons);
            return page;
        }

        /// <summary>
        /// Builds both team tabs through NewTeamPage, so each team's Grid and RosterButtons exist
        /// before InitGrid. Switching tabs makes the first slot of the shown team active.
        /// </summary>
        private void InitializeComponent()
        {
            this.tabTeams = new TabControl();
            this.pButtons = new Panel();
            this.btnOk = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            // 
            // tabTeams
            // 
            this.tabTeams.Dock = DockStyle.Fill;
            this.tabTeams.Name = "tabTeams";
            this.tabTeams.TabPages.Add(NewTeamPage(home, "tabHome"));
            this.tabTeams.TabPages.Add(NewTeamPage(away, "tabAway"));
            this.tabTeams.SelectedIndexChanged += (s, e) => SetActiveSlot((tabTeams.SelectedIndex == 0 ? home : away).Slots.FirstOrDefault());
            // 
            // btnOk
            // 
            this.btnOk.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnOk.Location = new Point(1088, 8);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new Size(100, 30);
            this.btnOk.Text = "OK";
            this.btnOk.Click += HandleOkClick;
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(1194, 8);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(100, 30);
            this.btnCancel.Text = "Cancel";
            // 
            // pButtons
            // 
            this.pButtons.Size = new Size(1300, 46);
            this.pButtons.Controls.Add(this.btnOk);
            this.pButtons.Controls.Add(this.btnCancel);
            this.pButtons.Dock = DockStyle.Bottom;
            this.pButtons.Name = "pButtons";
            // 
            // LineupForm
            // 
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(1300, 680);
            this.Controls.Add(this.tabTeams);
            this.Controls.Add(this.pButtons);
            this.Font = new Font("Tahoma", 9.75F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.Name = "LineupForm";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Lineup";
            this.ResumeLayout(false);
        }
    }
}
