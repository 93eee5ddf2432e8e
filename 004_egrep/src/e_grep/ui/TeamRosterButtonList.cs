/*
 * Fills a scrolling flow panel with one ucTeamMemberPosition button per roster entry and keeps the
 * same buttons in PlayerButtons for callers. Each DrawButtons call clears the panel and builds a
 * new list, so earlier buttons are dropped from both. The panel is created in InitializeComponent,
 * which the constructor runs first.
 */
using e_grep.Gamereport;
using e_grep.ui.Controls.Roster;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui
{
    public class TeamRosterButtonList : UserControl
    {
        bool isHomeTeam = false;
        public List<ucTeamMemberPosition> PlayerButtons;

        public TeamRosterButtonList()
        {
            this.InitializeComponent();
        }

        private FlowLayoutPanel flpPlayerButtons;
        private System.ComponentModel.IContainer components = null;

        public void DrawButtons(List<clsSinglePlayer> players, Color backColor, Color foreColor, bool isHome, bool addTeamOfficial, bool showRosterTeamOfficial = true)
        {
            var spTeamOfficial = new List<string>() { "HC","AC","TM","T1","T2","T3","T4","T5","T6","T7","T8","T9" };

            // A new list is assigned rather than cleared, so a list a caller took from an earlier
            // call keeps its old buttons.
            PlayerButtons = new List<ucTeamMemberPosition>();

            this.isHomeTeam = isHome;
            flpPlayerButtons.Controls.Clear();
            // Only participating entries with JerseyNumberInt of zero or more are shown, ordered
            // numerically, so jersey 2 comes before 10.
            foreach (clsSinglePlayer player in players.Where(p => p.IsParticipating && p.JerseyNumberInt >= 0).OrderBy(p => p.JerseyNumberInt))
            {
                ucTeamMemberPosition btnNew = new ucTeamMemberPosition(player, backColor, foreColor);
                PlayerButtons.Add(btnNew);
                this.flpPlayerButtons.Controls.Add(btnNew);
            }
            if (showRosterTeamOfficial)
            {
                // Entries whose jersey text matches a code in spTeamOfficial follow the players,
                // in that list's order; IsParticipating is not checked here.
                foreach (clsSinglePlayer teamofficial in players.Where(p => spTeamOfficial.Contains(p.playerJerseyNr)).OrderBy(p => spTeamOfficial.IndexOf(p.playerJerseyNr)))
                {
                    ucTeamMemberPosition btnNew = new ucTeamMemberPosition(teamofficial, backColor, foreColor);

                    PlayerButtons.Add(btnNew);
                    flpPlayerButtons.Controls.Add(btnNew);
                }
            }

            // A synthetic entry with jersey TO, built here rather than taken from players, always
            // goes last.
            if(addTeamOfficial == true)
            {
                clsSinglePlayer to = new clsSinglePlayer();
                to.playerJerseyNr = "TO";
                to.lastName = "Team Official";
                to.positionAsString = "TO";
                to.isHomeTeam = isHome;
                ucTeamMemberPosition btn = new ucTeamMemberPosition(to, backColor, foreColor);
                PlayerButtons.Add(btn);
                flpPlayerButtons.Controls.Add(btn);
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.flpPlayerButtons = new System.Windows.Forms.FlowLayoutPanel();
            this.SuspendLayout();
            // 
            // flpPlayerButtons
            // 
            this.flpPlayerButtons.AutoScroll = true;
            this.flpPlayerButtons.BackColor = System.Drawing.Color.White;
            this.flpPlayerButtons.Dock = System.Windows.Forms.DockStyle.Fill;
            this.flpPlayerButtons.Location = new System.Drawing.Point(0, 0);
            this.flpPlayerButtons.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.flpPlayerButtons.Name = "flpPlayerButtons";
            this.flpPlayerButtons.Size = new System.Drawing.Size(280, 580);
            this.flpPlayerButtons.TabIndex = 0;
            // 
            // TeamRosterButtonList
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.flpPlayerButtons);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "TeamRosterButtonList";
            this.Size = new System.Drawing.Size(280, 580);
            this.ResumeLayout(false);

        }
    }
}
