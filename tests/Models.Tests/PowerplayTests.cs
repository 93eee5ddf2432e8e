/*
 * Builds penalties and goals, cleans them with PowerplayAnalyzerPrepare.CleanupUnnecessaryData,
 * and feeds the result to PowerplayCalculator.Analyze. It then checks power play and penalty kill
 * counts for both teams.
 */
using System.Collections.Generic;
using e_grep.Gamereport;
using PowerplayAnalyzer;
using QUAVEBEX.Code;
using Xunit;

namespace Models.Tests
{
    public class PowerplayTests
    {
        /// <summary>
        /// A two-minute penalty starting at the given second; the default end of -1 stands for a
        /// penalty with no end recorded.
        /// </summary>
        private static clsPenalty Minor(bool home, int at, int end = -1) =>
            new clsPenalty { isHomeTeam = home, gametime = at, starttime = at, endtime = end, penaltyLengthSeconds = 120 };

        /// <summary>
        /// The Stats tab path of 002 (Form1.8.vb btnReloadStats_Click): report lists cleaned up by
        /// 006, then analysed by 012.
        /// </summary>
        [Fact]
        public void PowerplayCalculator_AnalysesCleanedReportData()
        {
            var penalties = new List<clsPenalty>
            {
                Minor(true, 300, 360), // home minor, ended by the away power play goal at 6:00
                Minor(false, 1000),    // away minor without end: served in full, home does not score
                Minor(true, 1500),   // coincidental pair: no power play
                Minor(false, 1500),
            };
            var goals = new List<clsGoal>
            {
                new clsGoal { gametime = 360, scoredByHomeTeam = false },
                new clsGoal { gametime = 2000, scoredByHomeTeam = true },
                new clsGoal { gametime = 2100, scoredByHomeTeam = true, isPShot = true },
            };
            var data = new EgrepGameDataPackage { Penalties = penalties, Goals = goals, GameEndTime = 3600 };

            GameDataPackage clean = PowerplayAnalyzerPrepare.CleanupUnnecessaryData(data);
            // Cleanup fills in the missing end on the caller's own object: 1000 + 120 = 1120.
            Assert.Equal(1120, penalties[1].endtime);
            // The coincidental pair is dropped, leaving two penalties, and the penalty-shot goal
            // is dropped, leaving two goals.
            Assert.Equal(2, clean.Penalties.Count);
            Assert.Equal(2, clean.Goals.Count);

            var result = new PowerplayCalculator().Analyze(clean.Penalties, clean.Goals, clean.GameEndTime);
            // Away gets one chance from the home minor and scores at 360. Home gets one chance
            // from the away minor and scores nothing, since its goal at 2000 comes after 1120.
            Assert.Equal(1, result.AwayResult.PowerplayOpportunities);
            Assert.Equal(1, result.AwayResult.PowerplaySuccesses);
            Assert.Equal(1, result.HomeResult.PowerplayOpportunities);
            Assert.Equal(0, result.HomeResult.PowerplaySuccesses);
            Assert.Equal(0, result.HomeResult.ShortHandedGoals);
            // Home kills 0 of 1 and away kills 1 of 1, which gives the 100 percent below.
            Assert.Equal("0/1 1/1", $"{result.HomeResult.PenaltykillSuccesses}/{result.HomeResult.PenaltykillOpportunities} {result.AwayResult.PenaltykillSuccesses}/{result.AwayResult.PenaltykillOpportunities}");
            Assert.Equal(100.0, result.AwayResult.PenaltykillPercentage);
        }
    }
}
