/*
 * Checks GameTime's conversions between MMSS strings and seconds, and GametimeConverter's period
 * and clock values for the default ruleset. It also checks CalculationHelper turning the time left
 * in a period into elapsed game time.
 */
using e_grep.Gamereport;
using EvsaRen;
using Xunit;

namespace Models.Tests
{
    public class GameTimeTests
    {
        [Fact]
        public void GameTime_ConvertsBetweenMMSSSecondsAndPeriods()
        {
            // MMSS strings are minutes followed by two seconds digits: 420 is 4:20, or 260
            // seconds; 20 is 20 seconds; 6205 is 62:05, or 3725.
            Assert.Equal(260, GameTime.MMSSToSec("420"));
            Assert.Equal(20, GameTime.MMSSToSec("20"));
            Assert.Equal(3725, GameTime.FromMMSS("6205").Seconds);
            Assert.Equal("04:20", GameTime.SecToMMSS(260, ":"));
            Assert.Equal("6205", (string)GameTime.FromSeconds(3725));

            var converter = new GametimeConverter(GametimeRuleset.DefaultRuleset);
            GameTime overtime = 3725;
            // 3725 is 125 seconds past 3600, the end of three 1200-second periods. That makes it
            // period 4, or 11 in the egrep numbering, with 300 - 125 = 175 left on a 300-second
            // overtime clock.
            Assert.Equal(4, converter.AbsolutePeriodOf(overtime));
            Assert.Equal(11, converter.AbsolutePeriodEgrepFormatOf(overtime));
            Assert.Equal(125, converter.RelativeTimeOf(overtime));
            Assert.Equal(175, converter.DownCountingTimeOf(overtime));
            // A time of exactly 1200 already counts as period 2.
            Assert.Equal(2, converter.AbsolutePeriodOf(1200));
            Assert.Equal(99, converter.AbsolutePeriodEgrepFormatOf(3900));
        }

        /// <summary>
        /// The remaining time of a period (down-counting clock) becomes the elapsed game time, the
        /// way 002 Form1.10.vb and 004 ucPenaltyGrid/ucGoalGrid use it.
        /// </summary>
        [Fact]
        public void CalculationHelper_ConvertsDownCountToAbsoluteTime()
        {
            var definition = new GametimeDefinition
            {
                PeriodNum = 3,
                PeriodLengthInSeconds = 1200,
                HasOvertime = true,
                OvertimeLengthInSeconds = 300,
                HasGameWinningShots = true
            };
            // 15:30 left in a 20:00 period 1 is 4:30 elapsed, 0430; 0:00 left in period 3 is 6000;
            // 20:00 left in period 2 is its start, 2000.
            Assert.Equal("0430", CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(15, 30, 1, definition));
            Assert.Equal("6000", CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(0, 0, 3, definition));
            Assert.Equal("2000", CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(20, 0, 2, definition));
            // First overtime (period 11): 2:55 left of 5:00 is 62:05, the same time GametimeConverter counts down.
            Assert.Equal("6205", CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(2, 55, 11, definition));
            var converter = new GametimeConverter(GametimeRuleset.DefaultRuleset);
            Assert.Equal(175, converter.DownCountingTimeOf(GameTime.FromMMSS("6205")));
            // Period 99 with 0:00 left gives 6500: three periods plus the full 5:00 overtime.
            Assert.Equal("6500", CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(0, 0, 99, definition));
        }
    }
}
