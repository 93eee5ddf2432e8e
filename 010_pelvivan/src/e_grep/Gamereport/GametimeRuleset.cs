/*
 * Holds the fixed timing rules read by GametimeConverter: how many periods and overtimes there are
 * and how long each lasts in seconds. Only the constructor sets them, and it does not check them.
 */
namespace e_grep.Gamereport
{
    public class GametimeRuleset
    {
        public static readonly GametimeRuleset DefaultRuleset = new GametimeRuleset(
            3, 1200,
            1, 60 * 5);

        public int NumberOfPeriods { get; private set; }

        public int PeriodLengthSeconds { get; private set; }

        public int NumberOfOvertimes { get; private set; }

        public int OvertimeLengthSeconds { get; private set; }

        /// <summary>
        /// A negative overtime count means overtimes never run out.
        /// </summary>
        public bool UnlimitedOvertimes { get { return NumberOfOvertimes < 0; } }

        public GametimeRuleset(int numberOfPeriods, int periodLengthSeconds,
            int numberOfOvertimes, int overtimeLengthSeconds)
        {
            NumberOfOvertimes = numberOfOvertimes;
            NumberOfPeriods = numberOfPeriods;
            PeriodLengthSeconds = periodLengthSeconds;
            OvertimeLengthSeconds = overtimeLengthSeconds;
        }
    }
}
