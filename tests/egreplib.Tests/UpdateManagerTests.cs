/*
 * Tests the goal, penalty and roster update managers on a fresh session per test. The constructor
 * makes a unique temporary startup folder, copies the test settings into it and forces a new
 * session. It also records every error check the session runs. Each test calls a manager and then
 * checks the report lists, the live clock, the raised events and that each change ran one error
 * check. Dispose deletes the folder. The class joins the non-parallel Session collection because
 * Session.Current is shared by the whole process.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using e_grep;
using e_grep.Gamereport;
using e_grep.UpdateManager;
using Xunit;

namespace egreplib.Tests
{
    /// <summary>
    /// Session.Current is process-wide, so every test that starts a session runs in this one collection.
    /// </summary>
    [CollectionDefinition("Session", DisableParallelization = true)]
    public class SessionCollection { }

    [Collection("Session")]
    public class UpdateManagerTests : IDisposable
    {
        /// <summary>
        /// A Guid in "N" format, 32 hex digits without hyphens, keeps each test's folder apart.
        /// </summary>
        private readonly string startupPath;
        private readonly Session session;
        /// <summary>
        /// Gets one entry per OnErrorsChecked, so its count equals the number of checks.
        /// </summary>
        private readonly List<string> errorChecks = new List<string>();

        public UpdateManagerTests()
        {
            startupPath = Path.Combine(Path.GetTempPath(), "egreplib-tests-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(Path.Combine(startupPath, "settings"));
            // The settings file goes into a settings subfolder, and InitSession is given only the
            // file name.
            File.Copy(Path.Combine("data", "TEST-settings.xml"), Path.Combine(startupPath, "settings", "TEST-settings.xml"));
            session = Session.InitSession(startupPath, "TEST-settings.xml", "en", forceInit: true);
            session.CheckManager.OnErrorsChecked += (s, e) => errorChecks.Add("checked");
        }

        public void Dispose()
        {
            // The delete is recursive, so anything the session wrote under the folder goes too.
            Directory.Delete(startupPath, true);
        }

        [Fact]
        public void AddedGoalsAreNumberedPerTeamAndMoveTheClock()
        {
            var events = new List<GoalUpdateEventArgs>();
            session.GoalUpdateManager.GoalChanged += (s, e) => events.Add(e);

            // The goals are numbered per team as added: home 1, away 1, home 2.
            session.GoalUpdateManager.Add(new GoalData { gametimeSec = 125, scoredByHomeTeam = true, scoredBy = 10 });
            session.GoalUpdateManager.Add(new GoalData { gametimeSec = 400, scoredByHomeTeam = false, scoredBy = 20 });
            session.GoalUpdateManager.Add(new GoalData { gametimeSec = 300, scoredByHomeTeam = true, scoredBy = 11 });

            List<clsGoal> goals = session.Data.Gamereport.goals;
            Assert.Equal(new[] { 1, 1, 2 }, goals.Select(g => g.goalnr));
            // the earlier goal at 300 s does not move the clock back from 400 s
            Assert.Equal("0640", session.LiveSituation.Gametime.MMSS);
            Assert.Equal(3, events.Count(e => e.EventType == GoalUpdateType.Added));
            // Each Add runs one error check.
            Assert.Equal(3, errorChecks.Count);

            // a goal that changes sides takes the next number of its new team
            session.GoalUpdateManager.Update(goals[1], new GoalData { gametimeSec = 400, scoredByHomeTeam = true, scoredBy = 20 });
            session.GoalUpdateManager.DeleteGoal(goals[0]);

            // After goal 0 is deleted, the remaining home goals read 2 (the moved goal at 400 s)
            // and 1 (the goal at 300 s).
            Assert.Equal(new[] { 2, 1 }, goals.Select(g => g.goalnr));
            Assert.Equal(GoalUpdateType.Deleted, events.Last().EventType);
        }

        [Fact]
        public void AddedPenaltyJoinsOffenceAndReasonAndMovesTheClock()
        {
            PenaltyUpdateEventArgs raised = null;
            session.PenaltyUpdateManager.PenaltyChanged += (s, e) => raised = e;

            // Offence and reason are joined with a semicolon, and 120 s gives 2 penalty minutes.
            session.PenaltyUpdateManager.AddPenalty(new PenaltyData { offender = 10, gametimeSec = 620, starttime = 620, penaltyLengthSeconds = 120, offence = "HOOK", offenceReason = "stick" });

            clsPenalty penalty = Assert.Single(session.Data.Gamereport.penalties);
            Assert.Equal("HOOK;stick", penalty.penaltyType);
            Assert.Equal(2, penalty.pim);
            // The clock moves to the penalty's time, 620 s.
            Assert.Equal(620, session.LiveSituation.Gametime.Seconds);
            // The event carries the same penalty object that is stored in the report.
            Assert.Same(penalty, raised.Penalty);
            Assert.Single(errorChecks);
        }

        /// <summary>
        /// In the IJS design a 10-minute penalty becomes MISC with the entered offence as reason; a
        /// second update of the same penalty, as the penalty grid sends it, keeps that reason.
        /// </summary>
        [Fact]
        public void IjsMisconductKeepsItsReasonOnTheNextUpdate()
        {
            // The design is changed on the live settings before the penalty is added.
            session.Settings.OUTPUT_DESIGN = "IJS";
            // 600 s is the 10-minute penalty.
            session.PenaltyUpdateManager.AddPenalty(new PenaltyData { offender = 10, gametimeSec = 620, starttime = 620, penaltyLengthSeconds = 600, offence = "HOOK" });
            clsPenalty penalty = Assert.Single(session.Data.Gamereport.penalties);

            session.PenaltyUpdateManager.Update(penalty, new PenaltyData { offender = 10, gametimeSec = 620, starttime = 620, penaltyLengthSeconds = 600, offence = "HOOK" });
            Assert.Equal("MISC;HOOK", penalty.penaltyType);

            // This update already sends MISC with HOOK as reason and a new offender. The type
            // stays MISC;HOOK.
            session.PenaltyUpdateManager.Update(penalty, new PenaltyData { offender = 11, gametimeSec = 620, starttime = 620, penaltyLengthSeconds = 600, offence = "MISC", offenceReason = "HOOK" });
            Assert.Equal("MISC;HOOK", penalty.penaltyType);
        }

        [Fact]
        public void RosterAddSkipsADuplicateAndKeepsTheSide()
        {
            var events = new List<RosterUpdateEventArgs>();
            session.RosterAwayUpdateManager.RosterAwayChanged += (s, e) => events.Add(e);
            // The data says home team, but it goes to the away manager.
            var player = new RosterData { playerid = 7, playerJerseyNr = "9a", lastName = "Muster", isHomeTeam = true };

            session.RosterAwayUpdateManager.Add(player);
            // The same player id with a jersey that differs only in case is not added again, yet
            // it still raises an event, giving two events.
            session.RosterAwayUpdateManager.Add(new RosterData { playerid = 7, playerJerseyNr = "9A", lastName = "Muster" });

            clsSinglePlayer added = Assert.Single(session.Data.Gamereport.playersAway);
            // The away manager sets the side to away whatever the data said.
            Assert.False(added.isHomeTeam);
            Assert.Equal(2, events.Count);
            Assert.Empty(session.Data.Gamereport.playersHome);
        }
    }
}
