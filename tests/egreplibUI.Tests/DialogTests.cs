/*
 * UI tests of three dialogs, each on a session from TestSession.Start with live time 25:00 in
 * period 2. They set private controls and call private handlers by reflection, as a click would.
 * The last test also passes the wizard's grouped penalties to a penalty grid, which writes them
 * into the game report.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using e_grep;
using e_grep.Gamereport;
using e_grep.ui;
using e_grep.ui.Controls.Penalty;
using e_grep.UpdateManager;
using e_grep.Wizards;
using System.Linq;
using Xunit;

namespace egreplibUI.Tests
{
    public class DialogTests
    {
        [Fact]
        public void TimeInputFormTurnsRelativeTimeOfLivePeriodIntoAbsoluteTime()
        {
            TestSession.Start();
            var form = new TimeInputForm();
            form.SetupMultiLanguage();

            // 05:30 is entered as a time relative to the live period.
            form.SetFormValues("0530");
            // The OK click handler is called with a null sender and null event args.
            TestSession.Call(form, "btnTwOk_Click", null, null);

            // 05:30 in period 2 is 25:30 of the game.
            Assert.Equal(TimeInputFormReturnValue.GAMETIME, form.ReturnValue);
            // Period 2 starts at 1200 s, so 1200 + 330 = 1530 s.
            Assert.Equal(25 * 60 + 30, TimeWizard.AbsoluteGametime.Seconds);
            Assert.Equal("0530", TimeWizard.RelativeGametimeString);
        }

        [Fact]
        public void ShotsOnGoalToSavesFormGivesLastGoalkeeperTheRemainingShots()
        {
            TestSession.Start();
            // The first goalkeeper let in 2 goals with 10 saves entered. The last playing one let
            // in 1 goal and has no saves entered.
            var first = new GoalkeeperInfo { Goalkeeper = new clsSinglePlayer { playerJerseyNr = "30", lastName = "First" }, GoalsAgainst = 2, SavesValue = "10" };
            var last = new GoalkeeperInfo { Goalkeeper = new clsSinglePlayer { playerJerseyNr = "31", lastName = "Last" }, GoalsAgainst = 1, IsLastPlayingGoalkeeperInPeriod = true };
            // Six entries are passed, four of them empty.
            var goalkeepers = new List<GoalkeeperInfo> { first, last, new GoalkeeperInfo(), new GoalkeeperInfo(), new GoalkeeperInfo(), new GoalkeeperInfo() };
            var form = new ShotsOnGoalToSavesForm();
            form.SetupMultiLanguage(":");
            var color = new TeamColor(Color.White, Color.Red);

            // Home 20 shots, away 30, one of them into the empty home net.
            form.InitializeForm("", "", "20:30", color, color, goalkeepers, 1, 0, 2);

            // 10 saves + 2 goals against = 12 shots against the first goalkeeper.
            Assert.Equal(12, first.ShotsAgainst);
            // 30 − 1 − 12 = 17 shots are left for the last goalkeeper, and 17 − 1 goal against
            // gives his 16 saves.
            Assert.Equal(30 - 1 - 12, last.ShotsAgainst);
            // The empty entries get 0 saves.
            Assert.Equal(new List<int> { 10, 16, 0, 0, 0, 0 }, form.GetSaves());
        }

        [Fact]
        public void PenaltyWizardDoubleMinorGoesToGridWithChainedStartTimes()
        {
            Session session = TestSession.Start();
            // Home jersey 7 must be on the roster for SetPlayer below.
            session.RosterHomeUpdateManager.Add(new RosterData { playerid = 1, lastName = "Home", playerJerseyNr = "7", positionAsString = "F" });
            var grid = new ucPenaltyGrid();
            // This is the home team's grid.
            grid.InitGrid(session, true, Color.Red, Color.White, Color.Blue, Color.White, "", "", "", 600);
            var form = new PenaltyInputWizardForm(session);
            form.SetRuleset("0600", "2600", 120, 300, Color.Red, Color.Blue, Color.White, Color.White, "Home", "Away", false, true);
            form.SetPlayer(true, "7", "");
            // Showing the form and pumping messages lets its load-time setup run before the
            // wizard's controls are used.
            form.Show();
            Application.DoEvents();
            var wizard = TestSession.Field<PenaltyInputWizard>(form, "penaltyInputWizard1");
            // Selects the first offence in the list.
            TestSession.Field<ListBox>(wizard, "lisOffence").SelectedIndex = 0;

            // The second length button is the double minor.
            ((Button)TestSession.Field<FlowLayoutPanel>(wizard, "flpLengths").Controls[1]).PerformClick();
            TestSession.Call(wizard, "btnOk_Click", null, null);
            // Each player's group of penalties goes through the grid's private method, which adds
            // them to the report.
            foreach (List<NewPenaltyEntry> player in form.GetGroupedPenalties(true))
                TestSession.Call(grid, "AddPenaltiesOfAPlayer", player);
            form.Close();

            // 26:00 is 1560 s; the second minor starts when the first ends.
            Assert.Equal(DialogResult.OK, form.DialogResult);
            // The second minor starts at 1560 + 120 = 1680 s.
            Assert.Equal(new[] { 1560, 1680 }, session.Data.Gamereport.penalties.Select(p => p.starttime));
            Assert.All(session.Data.Gamereport.penalties, p => Assert.Equal(7, p.offender));
            // Both penalties keep the time of the offence, 1560 s.
            Assert.All(session.Data.Gamereport.penalties, p => Assert.Equal(1560, p.gametime));
        }
    }
}
