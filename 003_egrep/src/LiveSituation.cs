/*
 * Tracks the current game clock and period, and reports each accepted change through
 * LiveSituationChanged and each refusal through LiveSituationChangeRejected. The clock can be set
 * from a GameTime, from an MMSS string or from a phase label such as START-2. All three paths
 * follow one pattern: compute the new time, refuse it if it runs backwards unless
 * allowTimeReduction is set, store it, derive both period forms with a GametimeConverter built
 * from the current ruleset, then raise the change event. SetRuleset must be called before any
 * setter, because the converter and the label offsets read it.
 */
using e_grep.Gamereport;
using System;

namespace e_grep
{
    public class LiveSituation
    {
        /// <summary>
        /// Carries the accepted time, its display text (the phase label when the time was set from
        /// text) and the absolute period, not the egrep-format period.
        /// </summary>
        public class LiveSituationEventArgs : EventArgs
        {
            public GameTime Gametime { get; }
            public string GametimeAsString { get; }
            public int Period { get; }

            public LiveSituationEventArgs(GameTime gametime, string gametimeString, int period)
            {
                this.Gametime = gametime;
                this.GametimeAsString = gametimeString;
                this.Period = period;
            }
        }

        public event EventHandler<LiveSituationEventArgs> LiveSituationChanged;
        public event EventHandler LiveSituationChangeRejected;

        protected void OnLiveSituationChanged(LiveSituationEventArgs eventArgs)
        {
            this.LiveSituationChanged?.Invoke(this, eventArgs);
        }

        protected void OnLiveSituationChangeRejected(EventArgs eventArgs)
        {
            this.LiveSituationChangeRejected?.Invoke(this, eventArgs);
        }


        #region data
        private GameTime _gametime;
        /// <summary>
        /// Last numeric MMSS string; BREAK reuses it so the clock stays where it was.
        /// </summary>
        private string _gametimeMMSS;
        /// <summary>
        /// Holds either the MMSS string or, after SetCurrentGameTimeAsText, the phase label itself.
        /// </summary>
        private string _gametimeAsText;
        private int _period;
        private int _periodEgrepFormat;
        private GametimeRuleset _ruleset;
        #endregion

        #region getter

        public GameTime Gametime
        {
            get { return _gametime; }
        }
        public string GametimeAsText
        {
            get { return _gametimeAsText; }
        }
        public int Period
        {
            get { return _period; }
        }

        public int PeriodEgrepFormat
        {
            get { return _periodEgrepFormat; }
        }
        #endregion


        public void SetCurrentGameTimeAsGameTime(GameTime gt, bool allowTimeReduction = false)
        {
            // The time may only grow unless allowTimeReduction is true; a refused value leaves all
            // state untouched.
            if (!allowTimeReduction && gt.Seconds < _gametime.Seconds)
            {
                OnLiveSituationChangeRejected(new EventArgs());
                return;
            }
            _gametime = gt;
            _gametimeMMSS = gt.MMSS;
            _gametimeAsText = gt.MMSS;
            var c = new GametimeConverter(this._ruleset);
            _period = c.AbsolutePeriodOf(_gametime);
            _periodEgrepFormat = c.AbsolutePeriodEgrepFormatOf(_gametime);
            OnLiveSituationChanged(new LiveSituationEventArgs(_gametime, _gametimeAsText, _period));
        }

        public void SetCurrentGameTimeAsMMSS(string mmss, bool allowTimeReduction = false)
        {
            int mmss_int = GameTime.FromMMSS(mmss).Seconds;
            // A negative parse result counts as 0 in the check below.
            if (mmss_int < 0) mmss_int = 0;

            if (!allowTimeReduction && mmss_int < _gametime.Seconds)
            {
                OnLiveSituationChangeRejected(new EventArgs());
                return;
            }
            _gametime = GameTime.FromMMSS(mmss);
            _gametimeMMSS = mmss;
            _gametimeAsText = mmss;
            var c = new GametimeConverter(this._ruleset);
            _period = c.AbsolutePeriodOf(_gametime);
            _periodEgrepFormat = c.AbsolutePeriodEgrepFormatOf(_gametime);
            OnLiveSituationChanged(new LiveSituationEventArgs(_gametime, _gametimeAsText, _period));
        }



        /// <summary>
        /// Turns a phase label into a game time counted from the start of the game. With 3 periods
        /// of 1200 s and one 300 s overtime, START-2 and END-1 give 1200 s, START-OT gives 3600 s
        /// and START-GWS gives 3900 s. The report is read only for END-GAME.
        /// </summary>
        public void SetCurrentGameTimeAsText(string text, CompleteGameReport report, bool allowTimeReduction = false)
        {
            string mmssAsText = "0000";
            switch (text)
            {
                case "PRE-GAME":
                case "WARM-UP":
                case "START-1":
                    mmssAsText = "0000";
                    break;
                case "START-2":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds).ToMMSS("");
                    break;
                case "START-3":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * 2).ToMMSS("");
                    break;
                case "START-4":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * 3).ToMMSS("");
                    break;
                case "START-OVT":
                case "START-OT":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * _ruleset.NumberOfPeriods).ToMMSS("");
                    break;
                case "START-GWS":
                case "START-PS":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * _ruleset.NumberOfPeriods + _ruleset.OvertimeLengthSeconds * _ruleset.NumberOfOvertimes).ToMMSS("");
                    break;
                case "END-1":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds).ToMMSS("");
                    break;
                case "END-2":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * 2).ToMMSS("");
                    break;
                case "END-3":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * 3).ToMMSS("");
                    break;
                case "END-4":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * 4).ToMMSS("");
                    break;
                case "END-OVT":
                case "END-OT":
                    mmssAsText = GameTime.FromSeconds(_ruleset.PeriodLengthSeconds * _ruleset.NumberOfPeriods + _ruleset.OvertimeLengthSeconds * _ruleset.NumberOfOvertimes).ToMMSS("");
                    break;
                case "END-GAME":
                    mmssAsText = report.CalcMaximumGameTime().ToMMSS("");
                    break;
                // BREAK keeps the current time and changes only the display text to the label.
                case "BREAK":
                    mmssAsText = _gametimeMMSS;
                    break;
                // An unknown label is refused without changing anything.
                default:
                    OnLiveSituationChangeRejected(new EventArgs());
                    return;
            }

            int mmss_int = GameTime.FromMMSS(mmssAsText).Seconds;
            if (!allowTimeReduction && mmss_int < _gametime.Seconds)
            {
                OnLiveSituationChangeRejected(new EventArgs());
                return;
            }
            _gametime = GameTime.FromMMSS(mmssAsText);
            _gametimeMMSS = mmssAsText;
            // The label, not the time string, becomes the display text sent with the event.
            _gametimeAsText = text;
            var c = new GametimeConverter(this._ruleset);
            _period = c.AbsolutePeriodOf(_gametime);
            _periodEgrepFormat = c.AbsolutePeriodEgrepFormatOf(_gametime);
            OnLiveSituationChanged(new LiveSituationEventArgs(_gametime, _gametimeAsText, _period));
        }

        /// <summary>
        /// The new ruleset affects only later setter calls; the stored period is not recomputed
        /// here.
        /// </summary>
        public void SetRuleset(GametimeRuleset ruleset)
        {
            this._ruleset = ruleset;
        }



    }


}
