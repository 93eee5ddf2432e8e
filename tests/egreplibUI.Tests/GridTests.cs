/*
 * Each test starts a fresh test session and sets up one grid for a team. The line tests put text
 * into the private parser box and call the private add handler. They then check the record written
 * to the game report and the grid row bound to it. The roster test edits a cell instead and checks
 * that the change reaches the player object in the report.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep;
using e_grep.Gamereport;
using e_grep.ui.Controls.Goal;
using e_grep.ui.Controls.Penalty;
using e_grep.ui.Controls.Roster;
using e_grep.UpdateManager;
using Xunit;

namespace egreplibUI.Tests
{
    /// <summary>
    /// The goal, penalty and roster grids of the main window: quick-entry lines as Enter runs
    /// them, and an edit in the roster table.
    /// </summary>
    public class GridTests
    {
        [Fact]
        public void GoalLineAddsPowerplayGoalInCurrentPeriod()
        {
            Session session = TestSession.Start();
            var grid = new ucGoalGrid();
            // This is the home team's goal grid.
            grid.InitGrid(session, true, Color.Red, Color.White, "", "", 400);
            // The line holds scorer 7, time 15:30, assist 12 and PP.
            TestSession.Field<TextBox>(grid, "txtParserText").Text = "7 1530 12 PP";

            TestSession.Call(grid, "HandleClickAddGoalButton");

            clsGoal goal = session.Data.Gamereport.goals.Single();
            Assert.True(goal.scoredByHomeTeam);
            Assert.Equal(7, goal.scoredBy);
            Assert.Equal(12, goal.assistBy);
            // No second assist is given, so it is -1.
            Assert.Equal(-1, goal.assist2By);
            // PP gives gameStrength 1.
            Assert.Equal(1, goal.gameStrength);
            // 15:30 in period 2 of 20 minutes is 35:30 of the game.
            Assert.Equal(20 * 60 + 15 * 60 + 30, goal.gametime);
            // The row's Tag is the goal object itself.
            Assert.Same(goal, TestSession.Field<GoalDatagridView>(grid, "dgvGoals").Rows[0].Tag);
        }

        [Fact]
        public void PenaltyLineAddsMinorPenalty()
        {
            Session session = TestSession.Start();
            var grid = new ucPenaltyGrid();
            // false sets up the away team's grid.
            grid.InitGrid(session, false, Color.Red, Color.White, Color.Blue, Color.White, "", "", "", 600);
            // No length is given, and the penalty gets 120 s.
            TestSession.Field<TextBox>(grid, "txtParserText").Text = "7 1234 HOOK";

            TestSession.Call(grid, "HandleClickAddPenaltyButton");

            clsPenalty penalty = session.Data.Gamereport.penalties.Single();
            Assert.False(penalty.isHomeTeam);
            Assert.Equal(7, penalty.offender);
            Assert.Equal("HOOK", penalty.penaltyType);
            Assert.Equal(120, penalty.penaltyLengthSeconds);
            // 1200 + 720 + 34 = 1954 s.
            Assert.Equal(20 * 60 + 12 * 60 + 34, penalty.gametime);
            // The penalty starts at the time of the offence.
            Assert.Equal(penalty.gametime, penalty.starttime);
            DataGridViewRow row = TestSession.Field<PenaltyDatagridView>(grid, "dgvPenalties").Rows[0];
            // The P01 column shows the absolute time 1954 s as 32:34.
            Assert.Equal("3234", row.Cells["P01"].Value);
            Assert.Equal("HOOK", row.Cells["P04"].Value);
        }

        [Fact]
        public void RosterEditGoesToTeamRoster()
        {
            Session session = TestSession.Start();
            var form = new Form();
            var grid = new ucRosterGrid();
            form.Controls.Add(grid);
            grid.InitGrid(session, true, Color.Red, Color.White, Color.Blue, Color.White, 400);
            session.RosterHomeUpdateManager.Add(new RosterData { playerid = 1, lastName = "Home", firstName = "Player", playerJerseyNr = "7", positionAsString = "F" });
            DataGridViewRow row = TestSession.Field<TeamRosterDatagridView>(grid, "dgvRoster").Rows[0];

            // Setting the cell value is enough to update the player, and the other fields stay
            // unchanged.
            row.Cells["JNR"].Value = "17";

            clsSinglePlayer player = session.Data.Gamereport.playersHome.Single();
            Assert.Same(player, row.Tag);
            Assert.Equal("17", player.playerJerseyNr);
            Assert.Equal("Home", player.lastName);
            Assert.Equal("F", player.positionAsString);
        }
    }
}
