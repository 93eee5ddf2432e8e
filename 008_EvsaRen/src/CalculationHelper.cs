using System;
using System.Globalization;

namespace EvsaRen
{
    public static class CalculationHelper
    {
        public static bool IsAnInteger(string s)
        {
            return int.TryParse(s, out _);
        }

        /// <summary>
        /// Parses a date (optionally with time) written the German way (15.01.2024) or the
        /// English way (01/15/2024, 2024-01-15).
        /// </summary>
        public static bool TryParseDateEnglishGerman(string s, out DateTime date)
        {
            return DateTime.TryParse(s, CultureInfo.GetCultureInfo("de-DE"), DateTimeStyles.None, out date)
                || DateTime.TryParse(s, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.None, out date);
        }

        /// <summary>
        /// Turns the remaining time of a period (a down-counting clock) into the elapsed game time
        /// since the game start, as MMSS without separator. Periods 1..n are regular, 11 and up are
        /// overtimes (11 = first), 99 is the game winning shots.
        /// </summary>
        public static string ConvertRelativeDowntimeToAbsoluteUptimeMMSS(int min, int sec, int period, GametimeDefinition definition)
        {
            int remaining = min * 60 + sec;
            int regularEnd = definition.PeriodNum * definition.PeriodLengthInSeconds;
            int absolute;
            if (period >= 99)
                absolute = regularEnd + (definition.HasOvertime ? definition.OvertimeLengthInSeconds : 0);
            else if (period >= 11)
                absolute = regularEnd + (period - 10) * definition.OvertimeLengthInSeconds - remaining;
            else
                absolute = period * definition.PeriodLengthInSeconds - remaining;
            if (absolute < 0)
                absolute = 0;
            return (absolute / 60).ToString("00") + (absolute % 60).ToString("00");
        }
    }
}
