/*
 * Wraps a StopwatchGametimeProvider in a panel that shows its period, clock and game time and lets
 * the user start, stop and set it. The Provider setter moves the GameTimeChanged and
 * IsRunningChanged subscriptions from the old provider to the new one, and both events end in
 * OnClockTick, marshalled to the UI thread when needed. On each tick a running watch is pinned to
 * the end of the period recorded in runningPeriod when it started, and then the labels are redrawn
 * through the converter. SetTimingRuleset swaps the converter and the count direction, and setting
 * a time raises ClockTimeHasChanged.
 */
using e_grep.Gamereport;
using e_grep.Timing;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui
{
    /// <summary>
    /// Stopwatch panel for manual timing: shows the period clock of the StopwatchGametimeProvider,
    /// starts and stops it, stops it at the end of a period and lets the user set the game time.
    /// Starting the watch exactly at the beginning of a period raises PeriodHasStarted.
    /// </summary>
    public class StopwatchTimingController : UserControl
    {
        public class ClockTimeHasChangedArgs : EventArgs
        {
            /// <summary>Absolute game time as MMSS without separator.</summary>
            public string GametimeMMSS { get; }

            public ClockTimeHasChangedArgs(string gametimeMMSS)
            {
                GametimeMMSS = gametimeMMSS;
            }
        }

        public class PeriodHasStartedArgs : EventArgs
        {
            /// <summary>The named game state, e.g. "START-2" or "START-OT".</summary>
            public string Gametime { get; }

            public PeriodHasStartedArgs(string gametime)
            {
                Gametime = gametime;
            }
        }

        /// <summary>The user has set the game time.</summary>
        public event EventHandler<ClockTimeHasChangedArgs> ClockTimeHasChanged;
        /// <summary>The watch was started at the beginning of a period.</summary>
        public event EventHandler<PeriodHasStartedArgs> PeriodHasStarted;

        /// <summary>
        /// Null until Provider is assigned; the display then shows game time zero and both buttons
        /// do nothing.
        /// </summary>
        private StopwatchGametimeProvider provider;
        /// <summary>
        /// Replaced as a whole by SetTimingRuleset, so period numbers and clock values always come
        /// from one ruleset.
        /// </summary>
        private GametimeConverter converter = new GametimeConverter(GametimeRuleset.DefaultRuleset);
        /// <summary>
        /// When false the clock label counts down, because ClockTime is called with the negation of
        /// this flag.
        /// </summary>
        private bool isUpcount = true;
        /// <summary>
        /// Captured when the watch starts and kept while it runs, so OnClockTick clamps to the end
        /// of that period even after the game time has run past it.
        /// </summary>
        private int runningPeriod;

        private Label lblPeriod;
        private Label lblClock;
        private Label lblGametime;
        private Button btnStartStop;
        private TextBox txtGametime;
        private Button btnSetGametime;

        public StopwatchTimingController()
        {
            InitializeComponent();
        }

        [DefaultValue(null)]
        public StopwatchGametimeProvider Provider
        {
            get => provider;
            set
            {
                // Returning on the same instance keeps the handlers from being subscribed twice.
                if (provider == value) return;
                if (provider != null)
                {
                    provider.GameTimeChanged -= HandleProviderChanged;
                    provider.IsRunningChanged -= HandleIsRunningChanged;
                }
                provider = value;
                if (provider != null)
                {
                    provider.GameTimeChanged += HandleProviderChanged;
                    provider.IsRunningChanged += HandleIsRunningChanged;
                }
                UpdateDisplay();
            }
        }

        public void SetTimingRuleset(GametimeRuleset ruleset, bool isUpcount)
        {
            this.converter = new GametimeConverter(ruleset);
            this.isUpcount = isUpcount;
            UpdateDisplay();
        }

        /// <summary>
        /// The watch may also be started elsewhere (Ctrl double-click), so the period is taken
        /// here. DoStartStop raises this on the caller's thread.
        /// </summary>
        private void HandleIsRunningChanged(object sender, EventArgs e)
        {
            if (provider.IsRunning)
            {
                GameTime gametime = provider.CurrentGameTime;
                runningPeriod = converter.AbsolutePeriodOf(gametime);
                // Only a start at relative time zero counts as a period start; resuming in
                // mid-period raises nothing.
                if (converter.RelativeTimeOf(gametime) == 0 && !converter.IsShootoutOrEndOfGame(gametime))
                {
                    // With three periods in the ruleset, period 2 gives "START-2" and period 4
                    // gives "START-OT".
                    string name = runningPeriod <= converter.Ruleset.NumberOfPeriods ? "START-" + runningPeriod : "START-OT";
                    PeriodHasStarted?.Invoke(this, new PeriodHasStartedArgs(name));
                }
            }
            // Redraws so that the button caption and colour follow the new running state.
            HandleProviderChanged(sender, e);
        }

        private void HandleProviderChanged(object sender, EventArgs e)
        {
            // Before the first start the provider raises its events on its timer thread.
            if (InvokeRequired)
            {
                // Without a window handle, or after disposal, BeginInvoke cannot run, so that tick
                // is dropped.
                if (IsHandleCreated && !IsDisposed) BeginInvoke(new Action(OnClockTick));
                return;
            }
            OnClockTick();
        }

        private void OnClockTick()
        {
            if (provider == null) return;
            // The watch stops when the period it was started in is over, at the exact end.
            if (provider.IsRunning && !converter.IsShootoutOrEndOfGame(provider.CurrentGameTime))
            {
                // For a period that starts at 20:00 and lasts 20:00, end is 40:00; a time of 40:03
                // is set back to exactly 40:00.
                GameTime end = converter.StartOfPeriod(runningPeriod) + converter.DurationOfPeriod(runningPeriod);
                // A period of zero length has no end to clamp to.
                if (provider.CurrentGameTime >= end && converter.DurationOfPeriod(runningPeriod) > 0)
                    provider.CurrentGameTime = end;
            }
            UpdateDisplay();
        }

        private void UpdateDisplay()
        {
            GameTime gametime = provider?.CurrentGameTime ?? GameTime.FromSeconds(0);
            int period = converter.AbsolutePeriodOf(gametime);
            int periods = converter.Ruleset.NumberOfPeriods;
            if (converter.IsShootoutOrEndOfGame(gametime))
                lblPeriod.Text = "SO";
            else
                lblPeriod.Text = period <= periods ? "P" + period : "OT" + (period - periods);
            // Negative clock values are shown as 00:00.
            lblClock.Text = GameTime.SecToMMSS(Math.Max(0, converter.ClockTime(gametime, !isUpcount)), ":");
            lblGametime.Text = gametime.ToMMSS(":");
            btnStartStop.Text = provider?.IsRunning == true ? "Stop" : "Start";
            btnStartStop.BackColor = provider?.IsRunning == true ? Color.LightCoral : Color.LightGreen;
        }

        private void HandleStartStopClick(object sender, EventArgs e)
        {
            if (provider == null) return;
            // No running time is left after the last period.
            if (!provider.IsRunning && converter.IsShootoutOrEndOfGame(provider.CurrentGameTime)) return;
            provider.DoStartStop();
        }

        private void HandleSetGametimeClick(object sender, EventArgs e)
        {
            if (provider == null) return;
            // Removing the colons lets "12:34" and "1234" give the same input; a negative result
            // returns before the provider is touched.
            string mmss = txtGametime.Text.Replace(":", "").Trim();
            int seconds = GameTime.MMSSToSec(mmss, -1);
            if (seconds < 0) return;
            provider.CurrentGameTime = GameTime.FromSeconds(seconds);
            txtGametime.Text = "";
            UpdateDisplay();
            // Raised only after the provider and the labels already show the new time.
            ClockTimeHasChanged?.Invoke(this, new ClockTimeHasChangedArgs(GameTime.FromSeconds(seconds).MMSS));
        }

        /// <summary>
        /// The four docked controls are added in reverse order, so Top docking stacks period,
        /// clock, game time and button from the top; the final UpdateDisplay fills the labels
        /// before any provider is set.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblPeriod = new Label();
            this.lblClock = new Label();
            this.lblGametime = new Label();
            this.btnStartStop = new Button();
            this.txtGametime = new TextBox();
            this.btnSetGametime = new Button();
            this.SuspendLayout();
            // 
            // lblPeriod
            // 
            this.lblPeriod.Dock = DockStyle.Top;
            this.lblPeriod.Font = new Font("Tahoma", 12F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblPeriod.Name = "lblPeriod";
            this.lblPeriod.Size = new Size(209, 26);
            this.lblPeriod.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // lblClock
            // 
            this.lblClock.BackColor = Color.Black;
            this.lblClock.Dock = DockStyle.Top;
            this.lblClock.Font = new Font("Tahoma", 32F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblClock.ForeColor = Color.Gold;
            this.lblClock.Name = "lblClock";
            this.lblClock.Size = new Size(209, 64);
            this.lblClock.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // lblGametime
            // 
            this.lblGametime.Dock = DockStyle.Top;
            this.lblGametime.Name = "lblGametime";
            this.lblGametime.Size = new Size(209, 22);
            this.lblGametime.TextAlign = ContentAlignment.MiddleCenter;
            // 
            // btnStartStop
            // 
            this.btnStartStop.Dock = DockStyle.Top;
            this.btnStartStop.FlatStyle = FlatStyle.Flat;
            this.btnStartStop.Font = new Font("Tahoma", 14F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.btnStartStop.Name = "btnStartStop";
            this.btnStartStop.Size = new Size(209, 60);
            this.btnStartStop.TabIndex = 0;
            this.btnStartStop.Click += HandleStartStopClick;
            // 
            // txtGametime
            // 
            this.txtGametime.Location = new Point(4, 184);
            this.txtGametime.Name = "txtGametime";
            this.txtGametime.Size = new Size(90, 23);
            this.txtGametime.TabIndex = 1;
            // 
            // btnSetGametime
            // 
            this.btnSetGametime.Location = new Point(100, 182);
            this.btnSetGametime.Name = "btnSetGametime";
            this.btnSetGametime.Size = new Size(105, 27);
            this.btnSetGametime.TabIndex = 2;
            this.btnSetGametime.Text = "Set (MM:SS)";
            this.btnSetGametime.Click += HandleSetGametimeClick;
            // 
            // StopwatchTimingController
            // 
            this.Controls.Add(this.btnSetGametime);
            this.Controls.Add(this.txtGametime);
            this.Controls.Add(this.btnStartStop);
            this.Controls.Add(this.lblGametime);
            this.Controls.Add(this.lblClock);
            this.Controls.Add(this.lblPeriod);
            this.Name = "StopwatchTimingController";
            this.Size = new Size(209, 337);
            this.ResumeLayout(false);
            this.PerformLayout();
            UpdateDisplay();
        }
    }
}
