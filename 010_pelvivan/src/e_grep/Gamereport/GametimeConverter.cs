/*
 * Maps an elapsed game time onto periods and clock readings, using the rules of one
 * GametimeRuleset. Regulation periods come first, then overtimes, then one extra period number
 * that stands for the shootout once limited overtimes run out. AbsolutePeriodOf is the base:
 * StartOfPeriod and DurationOfPeriod turn a period number back into bounds, RelativeTimeOf and
 * DownCountingTimeOf combine these, and ClockTime picks between the two.
 */
using System;
using System.Linq;

namespace e_grep.Gamereport
{
    /// <summary>
    /// This class is used to convert absolute game time (elapsed time from start)
    /// into a normatively measured clock time with period information.
    /// </summary>
    public class GametimeConverter
    {
        public GametimeRuleset Ruleset { get; private set; }

        public GametimeConverter(GametimeRuleset ruleset)
        {
            if (ruleset == null) throw new ArgumentNullException("ruleset");
            Ruleset = ruleset;
        }

        public int AbsolutePeriodOf(GameTime gametime)
        {
            int time = gametime.Seconds;
            // With the default 3 periods of 1200 s, 2500 s gives 2500 / 1200 + 1 = period 3.
            if (time < Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods) return time / Ruleset.PeriodLengthSeconds + 1;
            time -= Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods;
            // Because && binds tighter than ||, unlimited overtimes accept any remaining time.
            // With the default single 300 s overtime, 3700 s leaves 100 s and gives period 4,
            // while 3900 s falls through to shootout period 5.
            if (Ruleset.UnlimitedOvertimes || Ruleset.NumberOfOvertimes > 0 && time < Ruleset.OvertimeLengthSeconds * Ruleset.NumberOfOvertimes)
            {
                return time / Ruleset.OvertimeLengthSeconds + 1 + Ruleset.NumberOfPeriods;
            }
            return Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes + 1;   // shootout
        }

        public int AbsolutePeriodEgrepFormatOf(GameTime gametime)
        {
            int time = gametime.Seconds;
            if (time < Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods) return time / Ruleset.PeriodLengthSeconds + 1;
            time -= Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods;
            if (Ruleset.UnlimitedOvertimes || Ruleset.NumberOfOvertimes > 0 && time < Ruleset.OvertimeLengthSeconds * Ruleset.NumberOfOvertimes)
            {
                // Overtimes are numbered from 11 upward here, so the first overtime yields 11 and
                // the second 12.
                return time / Ruleset.OvertimeLengthSeconds + 11;
            }
            if (!Ruleset.UnlimitedOvertimes && time >= Ruleset.OvertimeLengthSeconds * Ruleset.NumberOfOvertimes)
            {
                // Reached for time past all limited overtimes, and for any time after regulation
                // when there are no overtimes.
                return 99;
            }
            return Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes + 1;   // shootout
        }
        
        public int OvertimeNumberof(GameTime gametime)
        {
            int result = AbsolutePeriodOf(gametime);
            // Gives 0 in regulation, when no overtimes are played, and in the shootout period;
            // otherwise it gives the 1-based overtime index, e.g. 1 for period 4 under the default
            // ruleset.
            if (result <= Ruleset.NumberOfPeriods || Ruleset.NumberOfOvertimes == 0) return 0;
            if (!Ruleset.UnlimitedOvertimes && result - Ruleset.NumberOfPeriods > Ruleset.NumberOfOvertimes) return 0;
            return result - Ruleset.NumberOfPeriods;
        }

        public bool IsOvertime(GameTime gametime)
        {
            // When overtimes are unlimited, any time after regulation counts; when they are
            // limited, the result is false once they have run out.
            return gametime >= Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods &&
                (Ruleset.UnlimitedOvertimes ||
                (gametime - (Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods) < Ruleset.NumberOfOvertimes * Ruleset.OvertimeLengthSeconds));
        }

        public bool IsShootoutOrEndOfGame(GameTime gametime)
        {
            return !Ruleset.UnlimitedOvertimes && AbsolutePeriodOf(gametime) > Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes;
        }

        public GameTime StartOfPeriod(int absolutePeriod)
        {
            if (absolutePeriod <= Ruleset.NumberOfPeriods) return GameTime.FromSeconds((absolutePeriod - 1) * Ruleset.PeriodLengthSeconds);
            if (absolutePeriod <= Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes || Ruleset.UnlimitedOvertimes)
                return GameTime.FromSeconds(Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods + (absolutePeriod - Ruleset.NumberOfPeriods - 1) * Ruleset.OvertimeLengthSeconds);
            // The shootout period, and any number above it, starts where the last overtime ends:
            // 3900 s under the default ruleset.
            return GameTime.FromSeconds(Ruleset.PeriodLengthSeconds * Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes * Ruleset.OvertimeLengthSeconds);
        }

        public int DurationOfPeriod(int absolutePeriod)
        {
            if (absolutePeriod <= Ruleset.NumberOfPeriods) return Ruleset.PeriodLengthSeconds;
            if (absolutePeriod <= Ruleset.NumberOfPeriods + Ruleset.NumberOfOvertimes || Ruleset.UnlimitedOvertimes) return Ruleset.OvertimeLengthSeconds;
            // Because the shootout lasts zero seconds, its down-counting time is zero minus the
            // seconds elapsed since it began.
            return 0;
        }

        public int RelativeTimeOf(GameTime gametime)
        {
            // For example, 2500 s lies in period 3, which starts at 2400 s, so this gives 100.
            return gametime - StartOfPeriod(AbsolutePeriodOf(gametime));
        }
        public int DownCountingTimeOf(GameTime gametime)
        {
            // For the same 2500 s, 1200 - 100 = 1100 s remain.
            return DurationOfPeriod(AbsolutePeriodOf(gametime)) - RelativeTimeOf(gametime);
        }

        public int ClockTime(GameTime gametime, bool isDownCount)
        {
            return isDownCount ? DownCountingTimeOf(gametime) : RelativeTimeOf(gametime);
        }
    }
}
