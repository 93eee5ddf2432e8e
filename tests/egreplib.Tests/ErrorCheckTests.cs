/*
 * Tests the game report error checks. A session gets small home and away rosters, and then goals,
 * penalties and players that break the rules. Each test asserts the message codes the checkers
 * return. The first test runs the manager's default check and listens for its event. The second
 * calls the goals checker on its own to test one time rule.
 */
using System.Linq;
using e_grep;
using e_grep.ErrorCheck;
using e_grep.Gamereport;
using Xunit;

namespace egreplib.Tests
{
    public class ErrorCheckTests
    {
        /// <summary>
        /// Builds a forward whose last name is "P" followed by the jersey, so players built here
        /// differ only by jersey.
        /// </summary>
        private static clsSinglePlayer Player(string jersey) => new clsSinglePlayer { playerJerseyNr = jersey, lastName = "P" + jersey, positionAsString = "F" };

        /// <summary>
        /// The home roster holds jerseys 10 and 11 and the away roster holds 20. Goals and
        /// penalties in the tests refer to these numbers.
        /// </summary>
        private static Session SessionWithRosters()
        {
            Session session = Session.CreateTestSession();
            CompleteGameReport report = session.Data.Gamereport;
            report.playersHome.Add(Player("10"));
            report.playersHome.Add(Player("11"));
            report.playersAway.Add(Player("20"));
            return session;
        }

        [Fact]
        public void DefaultCheck_FindsAFaultOfEachChecker()
        {
            Session session = SessionWithRosters();
            CompleteGameReport report = session.Data.Gamereport;
            // The scorer 99 is on no home roster, while the assist 10 is.
            report.goals.Add(new clsGoal { goalnr = 1, gametime = 300, scoredByHomeTeam = true, scoredBy = 99, assistBy = 10, assist2By = -1 });
            // The away offender 77 is not on the away roster.
            report.penalties.Add(new clsPenalty { isHomeTeam = false, offender = 77, servedBy = -1, gametime = 100, starttime = 100, endtime = 220, penaltyLengthSeconds = 120, penaltyType = "ROUGH" });
            // A second away player with jersey 20 repeats the roster entry made in
            // SessionWithRosters.
            report.playersAway.Add(Player("20"));
            var manager = new ErrorCheckManager(session);
            ErrorCheckEventArgs raised = null;
            manager.OnErrorsChecked += (s, e) => raised = e;

            var results = manager.CheckDefaultErrors().ToList();

            // The messages are sorted first, so the order in which the checkers run does not
            // matter, and the test expects exactly three of them.
            Assert.Equal(new[] { "612", "622", "625" }, results.Select(r => r.Message).OrderBy(m => m));
            Assert.Equal("G03", results.OfType<GoalsCheckResult>().Single().FieldName);
            // CheckDefaultErrors must raise OnErrorsChecked, not only return results.
            Assert.NotNull(raised);
        }

        [Fact]
        public void GoalsChecker_FlagsAScorerWhoSitsInThePenaltyBox()
        {
            Session session = SessionWithRosters();
            CompleteGameReport report = session.Data.Gamereport;
            // Home player 10 has a penalty starting at 100 s for 120 s, so it runs until 220 s;
            // its endtime stays 0.
            report.penalties.Add(new clsPenalty { isHomeTeam = true, offender = 10, servedBy = -1, gametime = 100, starttime = 100, endtime = 0, penaltyLengthSeconds = 120, penaltyType = "HOOK" });
            var inBox = new clsGoal { goalnr = 1, gametime = 150, scoredByHomeTeam = true, scoredBy = 10, assistBy = 11, assist2By = -1 };
            var afterPenalty = new clsGoal { goalnr = 2, gametime = 230, scoredByHomeTeam = true, scoredBy = 10, assistBy = 11, assist2By = -1 };
            report.goals.Add(inBox);
            report.goals.Add(afterPenalty);

            // Only the goals checker runs here, so results can be cast to GoalsCheckResult.
            var results = new GoalsChecker().Check(report, false).Cast<GoalsCheckResult>().ToList();

            // Only the goal at 150 s falls inside 100–220 s. The goal at 230 s comes after the
            // penalty has run out and is not flagged.
            Assert.Equal("619", Assert.Single(results).Message);
            Assert.Same(inBox, results[0].Goal);
        }
    }
}
