/*
 * Each test gets a new instance, and its constructor climbs from the test binary folder to the
 * program's source folder. It then starts a session with the shipped settings and loads the sample
 * game report. Render builds the league header data from the settings logo and returns the
 * template's HTML as a string. The tests search that string for names, times and cells from the
 * sample report. The instance joins the Session collection because it starts a process-wide
 * session.
 */
using System;
using System.IO;
using System.Linq;
using e_grep;
using e_grep.Print;
using Xunit;

namespace egreplib.Tests
{
    /// <summary>
    /// Renders the print templates shipped with the program (002_egrep/src/templates/&lt;design&gt;) through
    /// PrintManager, with the shipped settings file and the sample game report, as Form1's print commands do.
    /// </summary>
    [Collection("Session")]
    public class PrintTemplatesTests
    {
        /// <summary>
        /// This is set once per test instance, because xUnit builds a new instance for each test.
        /// </summary>
        private readonly Session session;

        public PrintTemplatesTests()
        {
            var dir = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
            // The loop walks up through parent folders until the templates folder appears. At the
            // drive root Parent is null, and the next Directory.Exists call then throws.
            while (!Directory.Exists(Path.Combine(dir.FullName, "002_egrep", "src", "templates")))
                dir = dir.Parent;
            string programFolder = Path.Combine(dir.FullName, "002_egrep", "src");

            session = Session.InitSession(programFolder, "DEMO-settings.xml", "en", forceInit: true);
            session.LoadFromFile(Path.Combine(programFolder, "samples", "sample-gamereport.xml"));
        }

        private string Render(string templateName, bool empty)
        {
            var logo = session.Settings.LEAGUE_LOGO;
            // The logo's event name, Base64 image, size and headline come straight from the
            // settings.
            var leagueData = new AdditionalPrintData(logo.EventName, logo.LeagueLogoBase64, logo.Width, logo.Height, logo.Headline);
            // IsEmpty decides whether goals, penalties and the score are filled in, as the second
            // test checks.
            return session.PrintManager.GetReport(templateName, session.Data.Gamereport, leagueData, new PrintOptions { IsEmpty = empty });
        }

        [Fact]
        public void EveryShippedTemplateRendersTheSampleReport()
        {
            // The order is asserted exactly, with the game report first.
            var names = session.PrintManager.GetTemplates().Select(t => t.Name).ToList();
            // The names Form1 asks for with the shipped settings (OUTPUT_FORMAT 4), game report first.
            Assert.Equal(new[] { "GameReport", "DEB-PreGameFormular", "DEB-Offizielle_Mannschaftsaufstellung", "Penaltybogen" }, names);

            foreach (var name in names)
            {
                // Every template must carry both team names of the sample.
                string html = Render(name, false);
                Assert.Contains("Harbor City Sharks", html);
                Assert.Contains("Northfield Wolves", html);
            }

            string report = Render("GameReport", false);
            // These strings are specific cells of the sample report: score, scorers, a goal time,
            // penalty types and a referee entry.
            Assert.Contains("<td>3:2</td>", report);
            Assert.Contains("#9 Holm Samuel", report);
            Assert.Contains("<td>07:12</td>", report);
            Assert.Contains("#87 Huber Marco", report);
            Assert.Contains("HOOK", report);
            Assert.Contains("ROUGH", report);
            Assert.Contains("<td>10</td><td>MISC</td>", report);
            Assert.Contains("M.OSTROWSKI (SR-2041)", report);

            Assert.Contains("Keller Tobias", Render("DEB-Offizielle_Mannschaftsaufstellung", false));
            Assert.Contains("NFW-10210", Render("DEB-PreGameFormular", false));
        }

        [Fact]
        public void EmptyGameReportLeavesGoalsAndPenaltiesBlank()
        {
            // With IsEmpty the header still names the teams, but the score, scorers and penalties
            // are missing.
            string html = Render("GameReport", true);

            Assert.Contains("Harbor City Sharks", html);
            Assert.DoesNotContain("#9 Holm Samuel", html);
            Assert.DoesNotContain("HOOK", html);
            Assert.DoesNotContain("<td>3:2</td>", html);
        }
    }
}
