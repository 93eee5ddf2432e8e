/*
 * Maps a game time to a period number and supplies a game clock through two IGametimeProvider
 * classes. Regular periods count from 1 and overtimes from 11, and 99 marks time past regulation
 * and all overtimes when GWS applies. SimpleGametimeProvider only holds a time that callers set.
 * StopwatchGametimeProvider adds a Stopwatch to an offset, polls that sum every 250 ms and raises
 * GameTimeChanged when it moves.
 */
using System;
using System.Diagnostics;

namespace e_grep.Timing
{
    public static class PeriodCalcExtensions
    {
        /// <summary>
        /// Converts the settings to seconds: a period lasts PERIOD_LENGTH minutes plus
        /// PERIOD_LENGTH_ADDSEC seconds, an overtime lasts OVT_LENGTH minutes, and GWS counts as
        /// present when GWS_SHOTS is above zero.
        /// </summary>
        public static int GetPeriodFromGametime(this EgrepSettings settings, Gamereport.GameTime gametime)
            => GetPeriodFromGametime(gametime, settings.PERIOD_NUM, (settings.PERIOD_LENGTH * 60) + settings.PERIOD_LENGTH_ADDSEC, settings.OVT_NUM, settings.OVT_LENGTH * 60, settings.GWS_SHOTS > 0);

        /// <summary>
        /// Example with 3 periods of 1200 s, one 300 s overtime and GWS: 1300 s gives 2. At 3700 s
        /// the first loop counts to 4, the overtime branch sets 11 and it stays 11. At 3900 s it
        /// reaches 12, then becomes 99 because 3900 is not below 3600 + 300.
        /// </summary>
        public static int GetPeriodFromGametime(Gamereport.GameTime gametime, int periodNum, int periodLengthSec, int overtimeNum, int overtimeLengthSec, bool hasGWS)
        {
            int period = 1;
            var secs = gametime.Seconds;

            for (int i = 1; i <= periodNum; i++)
            {
                if (secs >= (periodLengthSec * i))
                    period += 1;
            }

            // Time at or past the end of regulation makes the first loop count one period too
            // many. With no overtime and no GWS, that count is clamped back to the last regular
            // period.
            if (overtimeNum == 0 && !hasGWS)
            {
                if (period > periodNum) period = periodNum;
            }

            // Any time at or past regulation becomes 11, and each full overtime length after that
            // adds one, up to at most 98. Without GWS the result is capped at the last configured
            // overtime.
            if (overtimeNum > 0)
            {
                if (secs - (periodNum * periodLengthSec) >= 0)
                    period = 11;

                for (int i = 12; i <= 98; i++)
                {
                    if (secs - (periodNum * periodLengthSec) >= overtimeLengthSec * (i - 11))
                        period++;
                }

                if (!hasGWS)
                {
                    if (period > (10 + overtimeNum))
                        period = 10 + overtimeNum;
                }
            }

            // With GWS, a time at or beyond regulation plus all overtimes becomes 99, overriding
            // the values above. With no overtimes this starts right at the end of regulation.
            if ((overtimeNum < 99) & hasGWS)
            {
                if (secs >= (periodNum * periodLengthSec) + (overtimeNum * overtimeLengthSec))
                    period = 99;
            }

            return period;
        }
    }
    public class SimpleGametimeProvider : IGametimeProvider
    {
        private Gamereport.GameTime currentGameTime;

        public bool IsRunning => false;

        public Gamereport.GameTime CurrentGameTime
        {
            get => currentGameTime;
            set
            {
                if (currentGameTime != value)
                {
                    currentGameTime = value;
                    GameTimeChanged?.Invoke(this, EventArgs.Empty);
                }
            }
        }

        public string NamedGameTime => CurrentGameTime.MMSS;

        public event EventHandler GameTimeChanged;
        public event EventHandler IsRunningChanged;
    }
    public class StopwatchGametimeProvider : IGametimeProvider
    {
        private Stopwatch stopWatch;
        private System.Timers.Timer internalTimer;
        private TimeSpan offset = TimeSpan.FromMilliseconds(0);
        private Gamereport.GameTime currentGametime;
        private System.Threading.SynchronizationContext syncContext;

        public bool IsRunning => stopWatch?.IsRunning ?? false;

        public Gamereport.GameTime CurrentGameTime
        {
            get => Gamereport.GameTime.FromMilliseconds((Int32)stopWatch.ElapsedMilliseconds + (Int32)offset.TotalMilliseconds);
            // Setting a time stops a running watch, raising IsRunningChanged, and then zeroes it.
            // The GameTime's int value, taken as seconds, becomes the offset. The cached tick
            // value is not refreshed here, so the next tick also sees a change and raises
            // GameTimeChanged again.
            set
            {
                if (stopWatch.IsRunning)
                {
                    stopWatch.Stop();
                    IsRunningChanged?.Invoke(this, EventArgs.Empty);
                }
                stopWatch.Reset();
                offset = TimeSpan.FromSeconds((Int32)value);
                GameTimeChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public StopwatchGametimeProvider()
        {
            this.stopWatch = new Stopwatch();

            this.internalTimer = new System.Timers.Timer()
            {
                Interval = 250,
                Enabled = true
            };
            this.currentGametime = Gamereport.GameTime.FromMilliseconds((Int32)stopWatch.ElapsedMilliseconds + (Int32)offset.TotalMilliseconds);
            this.internalTimer.Elapsed += InternalTimer_Elapsed;
        }

        /// <summary>
        /// Runs on the timer's thread and raises GameTimeChanged only when the computed time
        /// differs from the cached one. The event is posted through the captured context if one
        /// exists; otherwise it is raised directly on the timer thread.
        /// </summary>
        private void InternalTimer_Elapsed(object sender, System.Timers.ElapsedEventArgs e)
        {
            Gamereport.GameTime newVal = Gamereport.GameTime.FromMilliseconds((Int32)stopWatch.ElapsedMilliseconds + (Int32)offset.TotalMilliseconds);
            if (newVal != currentGametime)
            {
                currentGametime = newVal;
                System.Threading.SynchronizationContext ctx = this.syncContext;
                if (ctx != null)
                    ctx.Post(_ => {
                        GameTimeChanged?.Invoke(this, EventArgs.Empty);
                    }, null);
                else
                    GameTimeChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public string NamedGameTime => CurrentGameTime.MMSS;

        public event EventHandler GameTimeChanged;
        public event EventHandler IsRunningChanged;

        /// <summary>
        /// Toggles the stopwatch and records the caller's SynchronizationContext, so later tick
        /// events are posted back to the thread that last started or stopped the clock.
        /// </summary>
        public void DoStartStop()
        {
            this.syncContext = System.Threading.SynchronizationContext.Current;
            if (stopWatch.IsRunning) {
                stopWatch.Stop();
            } else {
                stopWatch.Start();
            }
            IsRunningChanged?.Invoke(this, EventArgs.Empty);
        }
    }
}
