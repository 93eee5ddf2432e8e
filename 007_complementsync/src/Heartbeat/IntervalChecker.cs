/*
 * Runs a subclass-supplied health check repeatedly on a timer and turns its results into a
 * ServiceStatus. Each timer tick hands the check to the thread pool through DoCheck. DoCheck
 * counts consecutive failures, moves the status to Warn and then Error using WarnCount and
 * ErrorCount, and switches the timer between the main and warn intervals. Start creates the timer
 * and Stop disposes it.
 */
using System;
using System.Threading.Tasks;
using System.Threading;

namespace complement.sync.Heartbeat
{
    public abstract class IntervalChecker : ServiceChecker
    {
        /// <summary>
        /// Interval between checks while they succeed; Start uses it, and it is applied again when
        /// a failure streak ends.
        /// </summary>
        public int MainCheckIntervalSeconds { get; set; } = 5;
        public int WarnCheckIntervalSeconds { get; set; } = 5;
        /// <summary>
        /// Number of consecutive failures tolerated before Warn. With the defaults 0 and 1, the
        /// first failure gives Warn and the second gives Error.
        /// </summary>
        public int WarnCount { get; set; } = 0;
        public int ErrorCount { get; set; } = 1;

        /// <summary>
        /// Counts failed checks since the last success.
        /// </summary>
        private int checkCounter = 0;

        private Timer timer;

        protected IntervalChecker() : base()
        {

        }

        /// <summary>
        /// Returns true when the service is healthy; a thrown exception counts as false.
        /// </summary>
        protected abstract Task<bool> Check();
        
        public void Start()
        {
            if (this.timer == null)
            {
                this.Status = ServiceStatus.CheckStarted;
                // A due time of 0 runs the first check at once, and later checks follow every
                // MainCheckIntervalSeconds.
                this.timer = new Timer(this.TimerCallback, null, 0, this.MainCheckIntervalSeconds * 1000);
                this.SynchronizationContext = SynchronizationContext.Current;
            }
        }

        public void Stop()
        {
            if (this.timer != null)
            {
                this.SynchronizationContext = null;
                this.timer.Dispose();
                this.timer = null;
                this.Status = ServiceStatus.Disabled;
            }
        }

        protected override void Dispose(bool disposing)
        {
            base.Dispose(disposing);

            if (disposing)
            {
                this.Stop();
            }
        }

        private void TimerCallback(object state)
        {
            if (this.timer != null)
            {
                Task.Run(this.DoCheck);
            }
        }

        private async Task DoCheck()
        {
            var oldStatus = this.Status;
            var result = false;
            this.IsChecking = true;
            try
            {
                result = await this.Check();
            }
            catch(Exception)
            {
                // ignore
            }
            this.IsChecking = false;
            if (!result)
            {
                // Only the first failure of a streak switches to the warn interval. The
                // null-conditional covers Stop clearing the timer while the check ran.
                if (checkCounter==0) timer?.Change(this.WarnCheckIntervalSeconds*1000, this.WarnCheckIntervalSeconds * 1000);
                this.checkCounter++;
                if (this.checkCounter > (this.WarnCount + this.ErrorCount))
                    this.Status = ServiceStatus.Error;
                else if (this.checkCounter > this.WarnCount)
                    this.Status = ServiceStatus.Warn;
            }
            else
            {
                this.Status = ServiceStatus.Ok;
                // Restores the main interval only when leaving a failure streak, so steady success
                // leaves the timer untouched.
                if (this.checkCounter>0)
                {
                    this.checkCounter = 0;
                    timer?.Change(this.MainCheckIntervalSeconds*1000, this.MainCheckIntervalSeconds * 1000);
                }
            }
        }
     }
}
