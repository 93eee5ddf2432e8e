/*
 * Shows a dialog where the user picks a period and types a time relative to that period, and shows
 * the matching absolute game time as they type. The caller builds the form, can call
 * SetupMultiLanguage for the label texts, gets a default relative time from
 * CalculateRelativeTimeToUse, and passes it to SetFormValues, which fills the period list and the
 * text boxes. Changes to the relative time or the period recompute the absolute time through
 * CalcAbsoluteGametimeFromRelativeTime. Closing through OK or an auto-fill writes the results into
 * static TimeWizard members. The form has no border, so the mouse handlers let the user drag it
 * around.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.Gamereport;

namespace e_grep.ui
{
    public partial class TimeInputForm : Form
    {
        public TimeInputForm()
        {
            this.InitializeComponent();
        }

        public void SetupMultiLanguage()
        {
            // The numeric keys select texts from the current language table, and they replace the
            // German defaults set in the designer.
            var myLang = Language.Current;

            this.lblHeader.Text = myLang["239"];
            this.lblRelativeTimeHeader.Text = myLang["243"];    // Relative Zeit
            this.lblAbsoluteTimeHeader.Text = myLang["244"];    // Absolute Zeit
            this.lblPeriodHeader.Text = myLang["85a"];    // Spielabschnitt
            this.lblRelativeUpcount.Text = myLang["245"];       // aufwärts
            this.lblAbsoluteUpcount.Text = myLang["245"];       // aufwärts
            this.lblRelativeDowncount.Text = myLang["246"];     // abwärts
        }

        public string CalculateRelativeTimeToUse()
        {
            // Period length in seconds is minutes times 60 plus the extra seconds, so 20 minutes
            // with 0 extra seconds gives 1200.
            var gametimeRuleset = new GametimeRuleset(Session.Current.Settings.PERIOD_NUM, Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60);
            var gametimeConverter = new GametimeConverter(gametimeRuleset);

            // Both counting directions are computed from the live game time, and the
            // SETT_TIME_UPCOUNT setting picks which one is returned.
            var defaultRelativeTimeMMSSUpcount = GameTime.SecToMMSS(gametimeConverter.RelativeTimeOf(Session.Current.LiveSituation.Gametime), "");
            var defaultRelativeTimeMMSSDowncount = GameTime.SecToMMSS(gametimeConverter.DownCountingTimeOf(Session.Current.LiveSituation.Gametime), "");

            // Relative time based on config
            return Session.Current.Settings.SETT_TIME_UPCOUNT ? defaultRelativeTimeMMSSUpcount : defaultRelativeTimeMMSSDowncount;
        }

        /// <summary>
        /// Expects the relative time as an MM:SS string in the counting direction set by
        /// SETT_TIME_UPCOUNT.
        /// </summary>
        public void SetFormValues(string relativeTimeMMSS)
        {
            // Define the periods that the user can select 
            if (periods == null) periods = new List<PeriodDefinition>();
            var settings = Session.Current.Settings;

            // Regular periods
            for (var period = 1; period <= settings.PERIOD_NUM; period++)
            {
                // Regular periods get codes 1 to PERIOD_NUM, and these codes feed the start-time
                // arithmetic in CalcAbsoluteGametimeFromRelativeTime.
                this.periods.Add(
                    new PeriodDefinition
                    {
                        PeriodCode = period,
                        DisplayName = period.ToString(),
                        IsOvertime = false
                    });
            }
            
            // Overtime periods
            if (settings.OVT_NUM == 1)
            {
                // A single overtime uses code 11.
                this.periods.Add(
                    new PeriodDefinition
                    {
                        PeriodCode = 11,
                        DisplayName = "OT-1",
                        IsOvertime = true
                    });
            }
            else if (settings.OVT_NUM > 1)
            {
                // When more than one overtime is allowed, the list offers OT-1 to OT-9 with codes
                // 11 to 19.
                for (int overtime = 1; overtime < 10; overtime++)
                {
                    this.periods.Add(
                        new PeriodDefinition
                        {
                            PeriodCode = 10 + overtime,
                            DisplayName = $"OT-{overtime}",
                            IsOvertime = true
                        });
                }
            }

            // Set the list boxes with the periods
            this.lisPeriod.DataSource = null;
            // DataSource is cleared first so the list box binds again to the list instead of
            // keeping its old binding.
            this.lisPeriod.DataSource = this.periods;
            this.lisPeriod.DisplayMember = "DisplayName";
            this.lisPeriod.ValueMember = "PeriodCode";
            // Preselects the period that matches the live period code, and leaves no selection
            // when none matches.
            this.lisPeriod.SelectedItem = this.periods.Where(p => p.PeriodCode == Session.Current.LiveSituation.PeriodEgrepFormat).FirstOrDefault();

            // Defaults
            this.txtRelativeTime.Text = relativeTimeMMSS;
            // Setting the relative text already fires TextChanged; this call sets the absolute
            // field explicitly as well.
            this.txtAbsoluteUp.Text = this.CalcAbsoluteGametimeFromRelativeTime(this.txtRelativeTime.Text);
            // Focusing the relative box and selecting its whole text lets typed input replace the
            // default.
            this.txtRelativeTime.Select();
            this.txtRelativeTime.Focus();
            this.txtRelativeTime.SelectionLength = this.txtRelativeTime.Text.Length;

            // Auto fill end time button
            this.btnTwAutoFillEndTime.Visible = TimeWizard.AutofillAbsoluteGametime.HasValue;

            // Info line
            var infoText = new List<string>();
            infoText.Add($"{settings.PERIOD_NUM} x {settings.PERIOD_LENGTH} min");
            if (settings.OVT_NUM == 0)
            {
                infoText.Add("NO Overtime");
            }
            else if (settings.OVT_NUM == 1)
            {
                infoText.Add($"{settings.OVT_LENGTH} min Overtime");
            }
            else if (settings.OVT_NUM > 1)
            {
                infoText.Add($"Unlimited Overtime, {settings.OVT_LENGTH} min each");
            }
            // "Shootout" is added only when GWS_SHOTS is nonzero and OVT_NUM is below 2.
            if (settings.GWS_SHOTS == 0)
            {
                infoText.Add("NO Shootout");
            }
            else if (settings.OVT_NUM < 2)
            {
                infoText.Add("Shootout");
            }
            this.lblInfozeile.Text = String.Join(" | ", infoText);


            // Settings up/downcount
            this.lblRelativeDowncount.Visible = !settings.SETT_TIME_UPCOUNT;
            // Only the label for the configured counting direction is visible, and both arrows
            // point that way.
            this.lblRelativeUpcount.Visible = settings.SETT_TIME_UPCOUNT;
            this.lblRelativeArrowLeft.Image = settings.SETT_TIME_UPCOUNT ? Icons.Arrow___Up : Icons.Arrow___Down;
            this.lblRelativeArrowRight.Image = settings.SETT_TIME_UPCOUNT ? Icons.Arrow___Up : Icons.Arrow___Down;
        }

        /// <summary>
        /// Calculates the absolute gametime from the combination of the period selected and the relative time 
        /// in the corresponding period.
        /// </summary>
        private string CalcAbsoluteGametimeFromRelativeTime(string relativeTimeMMSS)
        {
            // Starts at zero seconds, so any exception in the try block, such as unparsable text
            // or no period, returns zero.
            var absoluteGametime = GameTime.FromSeconds(0);
            try
            {
                var settings = Session.Current.Settings;

                // Setting SelectedIndex raises SelectedIndexChanged, which runs this method again
                // before this call continues.
                if (this.lisPeriod.SelectedIndex < 0 && this.lisPeriod.Items.Count > 0)
                    this.lisPeriod.SelectedIndex = 0;

                var period = (PeriodDefinition)this.lisPeriod.SelectedItem;
            
                GameTime relativeTime = GameTime.FromMMSS(relativeTimeMMSS);
                int periodLength = settings.PERIOD_LENGTH * 60 + settings.PERIOD_LENGTH_ADDSEC;
                int ovtLength = settings.OVT_LENGTH * 60;

                // Downcount times are subtracted from the period or overtime length. With
                // 1200-second periods, 15:00 downcount gives 1200 - 900 = 300 seconds into the
                // period.
                int relativeTimeSec = settings.SETT_TIME_UPCOUNT
                    ? relativeTime.Seconds
                    : (!period.IsOvertime
                        ? periodLength - relativeTime
                        : ovtLength - relativeTime);

                int periodGametimeStart = 0;
                if (!period.IsOvertime)
                {
                    // A regular period starts after the earlier regular periods. Period 2 with
                    // 1200-second periods starts at 1200, so 05:00 upcount there gives 1500
                    // seconds, which is 25:00.
                    periodGametimeStart = periodLength * (period.PeriodCode - 1);
                }
                else
                {
                    // With three 1200-second periods, overtime code 11 starts at 3600. For an
                    // OVT_NUM other than 1 or 2, the start stays 0.
                    if (settings.OVT_NUM == 1)
                    {
                        periodGametimeStart = periodLength * settings.PERIOD_NUM + settings.OVT_LENGTH * 60 * settings.OVT_NUM * (period.PeriodCode - 11);
                    }
                    else if (settings.OVT_NUM == 2)
                    {
                        periodGametimeStart = periodLength * settings.PERIOD_NUM + settings.OVT_LENGTH * 60 * (period.PeriodCode - 11);
                    }
                }

                absoluteGametime = GameTime.FromSeconds(relativeTimeSec + periodGametimeStart);
            }
            catch
            {
            }

            return absoluteGametime.MMSS;
        }

        // Get return value
        public TimeInputFormReturnValue ReturnValue
        {
            get { return this.returnValue; }
        }

        // Events

        private void txtRelativeTime_TextChanged(object sender, EventArgs e)
        {
            this.txtAbsoluteUp.Text = this.CalcAbsoluteGametimeFromRelativeTime(this.txtRelativeTime.Text);
        }

        private void lisPeriod_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.txtAbsoluteUp.Text = this.CalcAbsoluteGametimeFromRelativeTime(this.txtRelativeTime.Text);
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            this.DoAutoFillLiveTime();
        }

        private void DoAutoFillLiveTime()
        {
            // Takes the live game time directly as the absolute time, and the relative text is
            // left as typed.
            this.txtAbsoluteUp.Text = Session.Current.LiveSituation.Gametime.MMSS;
            this.StoreValuesAndClose();
        }

        private void StoreValuesAndClose()
        {
            // Parses the absolute text back into a GameTime. The TimeWizard statics are where the
            // results remain after the form closes.
            TimeWizard.AbsoluteGametime = GameTime.FromMMSS(this.txtAbsoluteUp.Text);
            TimeWizard.RelativeGametimeString = this.txtRelativeTime.Text;
            this.Close();
        }

        private void btnAutoFill_Click(object sender, EventArgs e)
        {
            this.DoAutoFill();
        }

        private void DoAutoFill()
        {
            // Without a stored auto-fill time the form stays open and nothing changes, and the
            // matching button was hidden in SetFormValues.
            if (!TimeWizard.AutofillAbsoluteGametime.HasValue) return;
            this.txtAbsoluteUp.Text = TimeWizard.AutofillAbsoluteGametime.Value.MMSS;
            this.StoreValuesAndClose();
        }


        private void btnCancel_Click(object sender, EventArgs e)
        {
            // The designer also makes this button the form's CancelButton, so Escape reaches this
            // handler.
            this.returnValue = TimeInputFormReturnValue.CANCEL;
            this.Close();
        }

         private void TimeInputForm_KeyUp(object sender, KeyEventArgs e)
        {
            // The designer sets KeyPreview, so these keys work even while a child control has
            // focus: F8 takes the live time and F9 takes the stored auto-fill time.
            if (e.KeyCode == Keys.F8)
            {
                DoAutoFillLiveTime();
            }
            else if  (e.KeyCode == Keys.F9)
            {
                DoAutoFill();
            }
        }

        private void TimeInputForm_MouseDown(object sender, MouseEventArgs e)
        {
            this.dragging = true; //Sets the bool dragging to true  	          
            // Stores the cursor's offset from the form's top-left corner. With the form at
            // (100,100) and the cursor at (150,110), the offset is (50,10).
            xOffset = Cursor.Position.X - this.Location.X; //Gets the X-Coordinates within the program
            yOffset = Cursor.Position.Y - this.Location.Y; //Gets the Y-Coordinates within the program
        }

        private void TimeInputForm_MouseUp(object sender, MouseEventArgs e)
        {
            this.dragging = false; //Sets the bool dragging to false
        }
        private void TimeInputForm_MouseMove(object sender, MouseEventArgs e)
        {
            if (this.dragging)
            {
                // Keeps that offset while moving, so a cursor at (200,160) puts the form at
                // (150,150).
                this.Location = new Point((Cursor.Position.X) - xOffset, (Cursor.Position.Y) - yOffset);//Gets the current position of the cursor and saves them as Points
                this.Update();
            }
        }

        private void btnTwOk_Click(object sender, EventArgs e)
        {
            this.returnValue = TimeInputFormReturnValue.GAMETIME;
            this.StoreValuesAndClose();
        }

        private bool dragging = false;
        private Point start_point = new Point(0, 0);
        private int xOffset = 0;
        private int yOffset = 0;

        private List<PeriodDefinition> periods { get; set; }
        private TimeInputFormReturnValue returnValue { get; set; }

        /// <summary>
        /// Each list entry pairs the text shown in the list box with the numeric code used as its
        /// value member.
        /// </summary>
        public class PeriodDefinition
        {
            public string DisplayName { get; set; }
            public int PeriodCode { get; set; }
            public bool IsOvertime { get; set; }
        }
    }
}
