/*
 * Tests settings parsing, the gametime-to-period calculation and the live clock. SettingsReader is
 * fed the test settings file or inline XML. The period tests run the same figures through the
 * static extension and through GameReportSummaryCalculator, so the two must agree. The
 * LiveSituation tests count the changed and rejected events to see which clock moves are accepted.
 */
using System.Collections.Generic;
using System.IO;
using e_grep;
using e_grep.Gamereport;
using Xunit;

namespace egreplib.Tests
{
    public class SettingsReaderTests
    {
        [Fact]
        public void ParseSettings_ReadsTheSettingsFile()
        {
            // The file is read from a data folder relative to the working directory.
            string xml = File.ReadAllText(Path.Combine("data", "TEST-settings.xml"));

            EgrepSettings settings = SettingsReader.ParseSettings(xml, "/startup");

            Assert.Equal("TESTLEAGUE", settings.CustomerName);
            Assert.Equal(2, settings.PERIOD_NUM);
            Assert.Equal(15, settings.PERIOD_LENGTH);
            Assert.Equal(1, settings.OVT_NUM);
            Assert.Equal("IXRATRA", settings.OUTPUT_DESIGN);
            Assert.Equal("goals.xml", settings.GOAL_FILE_PATH);
            // a missing node takes the default given with it
            Assert.Equal("SYTAVIO", settings.AccessCode);
            // The bench-minor list is compared in order.
            Assert.Equal(new List<string> { "BENCH", "TOO-M", "DELAY", "UNSP" }, settings.SETT_BENCH_MINOR_PENALTIES);
        }

        [Fact]
        public void ParseSettings_IsDebOverridesTheOutputDesign()
        {
            // The XML asks for IXRATRA, but isdeb 1 overrides it.
            EgrepSettings settings = SettingsReader.ParseSettings("<egrep><outputdesign>IXRATRA</outputdesign><isdeb>1</isdeb></egrep>", "/startup");

            Assert.Equal("DEB", settings.OUTPUT_DESIGN);
        }
    }

    public class PeriodTests
    {
        /// <summary>
        /// Three periods of 20 minutes and two overtimes of 5: the second overtime (12) starts at
        /// 65:00, one overtime length after the first (11) at 60:00.
        /// </summary>
        [Fact]
        public void SecondOvertimeStartsOneOvertimeLengthAfterTheFirst()
        {
            // Three periods of 1200 s end at 3600 s. The first overtime covers 3600–3899 s, so
            // 3899 is its last second and 3900 (3600 + 300) opens period 12.
            Assert.Equal(11, e_grep.Timing.PeriodCalcExtensions.GetPeriodFromGametime(3899, 3, 1200, 2, 300, false));
            Assert.Equal(12, e_grep.Timing.PeriodCalcExtensions.GetPeriodFromGametime(3900, 3, 1200, 2, 300, false));
            // The calculator reads the same four figures from gamedata instead of taking them as
            // arguments.
            var gamedata = new CompleteGameReport().gamedata;
            gamedata.periodNum = 3; gamedata.periodLengthSec = 1200; gamedata.overtimeNum = 2; gamedata.overtimeLengthSec = 300;
            Assert.Equal(12, new GameReportSummaryCalculator().GetPeriodFromGametime(3900, gamedata));
        }
    }

    public class LiveSituationTests
    {
        /// <summary>
        /// The assertions below show what the ruleset 3, 1200, 1, 300 means here: 21:30 is in
        /// period 2, 10:00 in period 1, and START-OT is 3600 s.
        /// </summary>
        private static LiveSituation NewLiveSituation()
        {
            var live = new LiveSituation();
            live.SetRuleset(new GametimeRuleset(3, 1200, 1, 300));
            return live;
        }

        [Fact]
        public void ClockMovingBackwards_IsRejectedUnlessAllowed()
        {
            var live = NewLiveSituation();
            int rejected = 0, changed = 0;
            live.LiveSituationChangeRejected += (s, e) => rejected++;
            live.LiveSituationChanged += (s, e) => changed++;

            // 21:30 is accepted and raises one change. 10:00 is earlier, so it is rejected and the
            // clock stays at 21:30.
            live.SetCurrentGameTimeAsMMSS("2130");
            live.SetCurrentGameTimeAsMMSS("1000");

            Assert.Equal(1, rejected);
            Assert.Equal(1, changed);
            Assert.Equal("2130", live.Gametime.MMSS);
            Assert.Equal(2, live.Period);

            // With allowTimeReduction the clock goes back, and the period is worked out again as
            // 1.
            live.SetCurrentGameTimeAsMMSS("1000", allowTimeReduction: true);

            Assert.Equal("1000", live.Gametime.MMSS);
            Assert.Equal(1, live.Period);
        }

        [Fact]
        public void NamedStates_SetTheClockAndUnknownTextIsRejected()
        {
            var live = NewLiveSituation();
            int rejected = 0;
            live.LiveSituationChangeRejected += (s, e) => rejected++;

            // START-OT sets the clock to the end of the three regulation periods, 3 × 1200 = 3600
            // s, and keeps the text.
            live.SetCurrentGameTimeAsText("START-OT", new CompleteGameReport());

            Assert.Equal(3600, live.Gametime.Seconds);
            Assert.Equal("START-OT", live.GametimeAsText);

            // With this ruleset both texts are rejected, and the text stays START-OT.
            live.SetCurrentGameTimeAsText("HALFTIME", new CompleteGameReport());
            live.SetCurrentGameTimeAsText("END-1", new CompleteGameReport());

            Assert.Equal(2, rejected);
            Assert.Equal("START-OT", live.GametimeAsText);
        }
    }
}
