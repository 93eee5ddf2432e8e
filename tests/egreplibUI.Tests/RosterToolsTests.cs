/*
 * Drives the jersey number change form by reflection. The test clicks the single home player's
 * button, picks a new number and calls the take handler. It then checks that the roster, the
 * penalties, the goal's on-ice entries and the supplementary reports in the game report changed as
 * expected.
 */
using System.Linq;
using System.Windows.Forms;
using e_grep;
using e_grep.UpdateManager;
using SyveRa;
using Xunit;

namespace egreplibUI.Tests
{
    public class RosterToolsTests
    {
        /// <summary>
        /// The jersey number change of a home player renumbers his penalties (offender and served
        /// by) and his on-ice entries in the away team's goals, leaves the away player with the same
        /// number alone and notes the change in a supplementary report.
        /// </summary>
        [Fact]
        public void JerseyNumberChangeRenumbersPenaltiesAndOnIceEntriesOfOpponentGoals()
        {
            Session session = TestSession.Start();
            session.Data.Gamereport.HomeTeam.teamName = "Home";
            session.Data.Gamereport.AwayTeam.teamName = "Away";
            // The design is set before any data is added.
            session.Settings.OUTPUT_DESIGN = "DEMO";
            session.RosterHomeUpdateManager.Add(new RosterData { playerid = 1, lastName = "Home", playerJerseyNr = "7", positionAsString = "F", gameLicenseID = "L-7" });
            // The same number 7 is used for a home and an away penalty, so only the home one may
            // change.
            session.PenaltyUpdateManager.AddPenalty(new PenaltyData { offender = 7, servedBy = 7, isHomeTeam = true, gametimeSec = 600, offence = "HOOK", penaltyLengthSeconds = 120 });
            session.PenaltyUpdateManager.AddPenalty(new PenaltyData { offender = 7, servedBy = 7, isHomeTeam = false, gametimeSec = 700, offence = "TRIP", penaltyLengthSeconds = 120 });
            // The away goal is scored by away player 7. The on-ice entries are 3 and 7, and the
            // test expects 7 to become 8.
            session.GoalUpdateManager.Add(new GoalData { gametimeSec = 800, scoredByHomeTeam = false, scoredBy = 7, assistBy = -1, assist2By = -1, np1 = 3, np2 = 7 });
            var form = new JNrChangeForm(session);
            var homeButtons = TestSession.Field<e_grep.ui.TeamRosterButtonList>(form, "teamRosterHome").PlayerButtons;
            // A single left click on the jersey label of the only home button selects that player.
            TestSession.Call(homeButtons.Single(), "HandleMouseCLick", TestSession.Field<Label>(homeButtons.Single(), "lblJerseyNr"), new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
            // The list holds ints, so 8 is selected as an int.
            TestSession.Field<ListBox>(form, "lisNewJnr").SelectedItem = 8;

            TestSession.Call(form, "btnTakePlayer_Click", null, null);

            var report = session.Data.Gamereport;
            Assert.True(form.IsOK);
            Assert.Equal("8", report.playersHome.Single().playerJerseyNr);
            // The home penalty now has 8 for offender and served by, and the away penalty keeps 7.
            Assert.Equal(new[] { "True 8 8", "False 7 7" }, report.penalties.Select(p => $"{p.isHomeTeam} {p.offender} {p.servedBy}"));
            var goal = report.goals.Single();
            // The away scorer stays 7, while the on-ice entry 7 becomes 8.
            Assert.Equal("7 3 8", $"{goal.scoredBy} {goal.np1} {goal.np2}");
            // The reason text ends with the team name and the old and new numbers.
            Assert.EndsWith("Home wechselt Trikotnummer: 7 -> 8", report.supplementaryReports.Single().Reason);
        }
    }
}
