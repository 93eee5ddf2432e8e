using System.Linq;

namespace e_grep.Gamereport
{
    /// <summary>
    /// This is intended to replace the inconsistent and problematic use of string for times in the rest of the app.
    /// The base units it maintains internally are milliseconds.
    /// </summary>
    public struct GameTime
    {
        #region Utility methods

        /// <summary>
        /// Converts seconds to 04:20
        /// </summary>
        public static string SecToMMSS(int sec, string separator = "")
        {
            // Avoid negative 'overflow'
            if (sec < 0)
                sec = 0;

            // For 260 seconds this gives "04" + separator + "20". Minutes of 100 or more print
            // with three digits.
            return (sec / 60).ToString("00") + separator + (sec % 60).ToString("00");
        }

        /// <summary>
        /// If a simple number is rx the seconds value is parsed returned.
        /// If the number is over 100 the last two digits are assumed to be seconds and the preceeding digits are converted to minutes and added.
        /// </summary>
        /// <param name="time">
        /// 420 or 20
        /// </param>
        /// <returns>Number of seconds</returns>
        public static int MMSSToSec(string timeMMSS, int? defaultValue = null)
        {
            if (int.TryParse(timeMMSS, System.Globalization.NumberStyles.AllowLeadingWhite | System.Globalization.NumberStyles.AllowTrailingWhite, System.Globalization.CultureInfo.CurrentCulture, out int value))
            {
                // Text of one or two characters after trimming counts as seconds only, so "20"
                // gives 20.
                if (timeMMSS.Trim().Count() <= 2)
                {
                    return int.Parse(timeMMSS);
                }
                else
                {
                    // For "420" the last two digits give 20 seconds and the rest gives 4 minutes,
                    // so the result is 260.
                    int seconds = int.Parse(timeMMSS.Trim().Substring(timeMMSS.Trim().Length - 2));
                    int minutes = int.Parse(timeMMSS.Trim().Substring(0, timeMMSS.Trim().Length - 2));
                    return seconds + minutes * 60;
                }
            }
            else
                return defaultValue.HasValue ? defaultValue.Value : 0;
        }

        #endregion Utility methods

        //-------------------------- Properties --------

        /// <summary>
        /// Current time in seconds
        /// </summary>
        public int Seconds => this.timeMilliSeconds/1000;
        /// <summary>
        /// Current time in milliseconds
        /// </summary>
        public int Milliseconds => timeMilliSeconds;

        /// <summary>
        /// Current time in MMSS format without separator.
        /// </summary>
        public string MMSS => SecToMMSS(this.timeMilliSeconds / 1000);

        /// <summary>
        /// Current time in MMSS format with optional separator.
        /// </summary>
        /// <param name="separator"></param>
        /// <returns></returns>
        public string ToMMSS(string separator = "")
        {
            return SecToMMSS(this.Seconds, separator);
        }

        //-------------------------- Conversion --------

        public static GameTime FromMilliseconds(int timeMilliseconds)
        {
            return new GameTime { timeMilliSeconds = timeMilliseconds };
        }

        public static GameTime FromSeconds(int timeSeconds)
        {
            // The product is an int, so seconds must stay within about ±2147483 to fit.
            return new GameTime { timeMilliSeconds = timeSeconds * 1000 };
        }

        public static GameTime FromMMSS(string timeMMSS)
        {
            // Unparseable text becomes 0 seconds because no default is passed.
            return FromSeconds(MMSSToSec(timeMMSS));
        }

        public static implicit operator GameTime(int timeSeconds)
        {
            return FromSeconds(timeSeconds);
        }

        /// <summary>
        /// Yields whole seconds, so two times that differ only in milliseconds convert to the same
        /// int but compare unequal.
        /// </summary>
        public static implicit operator int(GameTime gt)
        {
            return gt.Seconds;
        }

        public static implicit operator GameTime(string timeMMSS)
        {
            return FromMMSS(timeMMSS);
        }

        public static implicit operator string(GameTime gt)
        {
            return gt.MMSS;
        }

        //-------------------------- Operator overloads --------

        public static GameTime operator +(GameTime gt, int secondsToAdd)
        {
            // Works in whole seconds, so any millisecond remainder is dropped: 1500 ms + 1 gives
            // 2000 ms.
            return FromSeconds(gt.Seconds + secondsToAdd);
        }

        public static GameTime operator -(GameTime gt, int secondsToSubtract) 
        {
            return FromSeconds(gt.Seconds - secondsToSubtract);
        }

        public static bool operator >(GameTime gt1, GameTime gt2)
        {
            return gt1.timeMilliSeconds > gt2.timeMilliSeconds;
        }

        public static bool operator >=(GameTime gt1, GameTime gt2)
        {
            return gt1.timeMilliSeconds >= gt2.timeMilliSeconds;
        }

        public static bool operator <(GameTime gt1, GameTime gt2)
        {
            // Defined as the negation of >= so the two always agree.
            return !(gt1>=gt2);
        }

        public static bool operator <=(GameTime gt1, GameTime gt2)
        {
            return !(gt1>gt2);
        }

        public static bool operator ==(GameTime gt1, GameTime gt2)
        {
            return gt1.timeMilliSeconds==gt2.timeMilliSeconds;
        }

        public static bool operator !=(GameTime gt1, GameTime gt2)
        {
            return !(gt1==gt2);
        }

        public static int operator -(GameTime gt1, GameTime gt2)
        {
            // Each side is truncated to whole seconds first, so 1900 ms - 1100 ms gives 1 - 1 = 0.
            return gt1.Seconds - gt2.Seconds;
        }

        //-------------------------- Equality --------

        public override bool Equals(object obj)
        {
            // The default struct equality compares the single millisecond field, matching ==.
            return base.Equals(obj);
        }

        public override int GetHashCode()
        {
            return base.GetHashCode();
        }

        private int timeMilliSeconds;
    }
}
