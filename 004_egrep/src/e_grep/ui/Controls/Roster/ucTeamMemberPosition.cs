/*
 * A small roster tile that shows one team member's jersey number and uppercased last name. While
 * the pointer is over either label, the control's background, which is visible through its 2-pixel
 * padding, changes from light gray to the team back color. A mouse click on the jersey label
 * raises ButtonWasClicked or RightButtonWasClicked with the stored player, while the last-name
 * label reacts only to hover.
 */
using e_grep.Gamereport;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Roster
{
    public partial class ucTeamMemberPosition : UserControl
    {

        Color _foreColor { get; set; }
        Color _backColor { get; set; }

        clsSinglePlayer _player { get; set; }



        public ucTeamMemberPosition(clsSinglePlayer player, Color backColor, Color foreColor)
        {

            // Compared exactly and case-sensitively against positionAsString.
            List<String> goalieNames = new List<string> { "G", "GK" };
            InitializeComponent();

            this._player = player;
            _foreColor = foreColor;
            _backColor = backColor;
            this.BackColor = Color.LightGray;
            lblJerseyNr.ForeColor = Color.Black;
            lblLastname.ForeColor = foreColor;
            lblLastname.BackColor = backColor;

            // With a null player, the designer placeholder texts "25" and "LASTNAME" stay visible.
            if (_player != null)
            {

                lblJerseyNr.Text = _player.playerJerseyNr;
                lblLastname.Text = _player.lastName.ToUpper();

                // The goalie check runs first, so a goalie always gets a blue number. A team
                // official gets gray, and everyone else stays black.
                if (goalieNames.Contains(player.positionAsString))
                {
                    lblJerseyNr.ForeColor = Color.Blue;
                }
                else if (IcehockeyHelper.IsTeamOfficialFromInt(player.JerseyNumberInt))
                {
                    lblJerseyNr.ForeColor = Color.Gray;
                    lblJerseyNr.Text = _player.playerJerseyNr;
                    lblLastname.Text = _player.lastName.ToUpper();
                }

            }



        }

        public event EventHandler<TeamMemberEventArgs> ButtonWasClicked;
        public event EventHandler<TeamMemberEventArgs> RightButtonWasClicked;

        public clsSinglePlayer GetPlayer()
        {
            return _player;
        }


        private void HandleMouseLeave(object sender, EventArgs e)
        {
            this.BackColor = Color.LightGray;
        }

        private void HandleMouseEnter(object sender, EventArgs e)
        {
            this.BackColor = _backColor;
        }

        private void HandleMouseCLick(object sender, MouseEventArgs e)
        {
            Label lbl = (Label)sender;
            // Only the right button is singled out, so left, middle and any other button all raise
            // ButtonWasClicked.
            if (e.Button == MouseButtons.Right)
            {
                RightButtonWasClicked?.Invoke(this, new TeamMemberEventArgs { Player = _player });
            }
            else
            {
                ButtonWasClicked?.Invoke(this, new TeamMemberEventArgs { Player = _player });
            }
        }

        public class TeamMemberEventArgs : EventArgs
        {
            public clsSinglePlayer Player { get; set; }
        }

    }
}
