/*
 * Integration tests that write leagues, teams, games and game reports through one DataContext and
 * read them back through a second one. Reading through a new context means the values come from
 * the MariaDB database, not from objects the first context still tracks. The first test uses the
 * parameterless constructor; the second uses the overload that takes the connection string stored
 * under the configuration name DataContext.
 */
using System;
using System.Configuration;
using System.Linq;
using Xunit;

namespace IHDbLibrary.Tests
{
    /// <summary>
    /// DataContext against the MariaDB database that .ci/services starts and fills with the schema.
    /// </summary>
    public class DataContextTests
    {
        [Fact]
        public void LeagueTeamsAndGamesWrittenByOneContextAreReadByAnother()
        {
            // A fresh Guid in the name keeps rows left by earlier runs on the same database from
            // matching, so the Single below finds exactly this league.
            var name = "Test league " + Guid.NewGuid();
            using (var db = new DataContext())
            {
                var league = new League { Longname = name };
                var home = new Team { League = league, Longname = "Home Hawks", Shortname = "HAW" };
                var away = new Team { League = league, Longname = "Away Owls", Shortname = "OWL" };
                // Only the game is added. The two teams and the league reach the database because
                // they hang off it through TeamA, TeamB and League.
                db.Game.Add(new Game { Guid = Guid.NewGuid(), TeamA = home, TeamB = away, ScoreA = 3, ScoreB = 1, ScheduledDate = new DateTime(2024, 1, 6, 19, 30, 0) });
                db.SaveChanges();
            }

            // The README example: a league's teams and games.
            using (var db = new DataContext())
            {
                var league = db.League.Single(l => l.Longname == name);
                foreach (var team in league.Team.OrderBy(t => t.Longname))
                    Console.WriteLine("team " + team.Longname);
                foreach (var game in db.Game.Where(g => g.TeamA.LeagueId == league.Id).OrderBy(g => g.ScheduledDate))
                    Console.WriteLine($"game {game.ScheduledDate:yyyy-MM-dd HH:mm} {game.TeamA.Longname} - {game.TeamB.Longname} {game.ScoreA}:{game.ScoreB}");

                Assert.Equal(new[] { "Away Owls", "Home Hawks" }, league.Team.OrderBy(t => t.Longname).Select(t => t.Longname));
                var read = db.Game.Single(g => g.TeamA.LeagueId == league.Id);
                Assert.Equal("Home Hawks", read.TeamA.Longname);
                Assert.Equal("Away Owls", read.TeamB.Longname);
                // The away team is the game's TeamB, and its Game1 collection holds this one game,
                // so Game1 is the side of the relation that follows TeamB.
                Assert.Equal(read.Id, league.Team.Single(t => t.Shortname == "OWL").Game1.Single().Id);
                Assert.Equal(new DateTime(2024, 1, 6, 19, 30, 0), read.ScheduledDate);
            }
        }

        [Fact]
        public void ContextFromAnExplicitConnectionStringFollowsAGamesReports()
        {
            var connection = ConfigurationManager.ConnectionStrings["DataContext"].ConnectionString;
            var guid = Guid.NewGuid();
            using (var db = new DataContext(connection))
            {
                var game = new Game { Guid = guid, Gamename = "report test" };
                // The report is attached through the game's GameReport collection, not added to
                // db.GameReport, so saving the game must also write the report.
                game.GameReport.Add(new GameReport { Version = 2, SerializedData = "<game />", UploadedFile = new byte[] { 1, 2, 3 } });
                db.Game.Add(game);
                db.SaveChanges();
            }
            using (var db = new DataContext(connection))
            {
                var report = db.GameReport.Single(r => r.Game.Guid == guid);
                Assert.Equal(2, report.Version);
                Assert.Equal("<game />", report.SerializedData);
                Assert.Equal(new byte[] { 1, 2, 3 }, report.UploadedFile);
                // Within one context, the report reached through its game is the same instance the
                // query returned.
                Assert.Same(report, report.Game.GameReport.Single());
            }
        }
    }
}
