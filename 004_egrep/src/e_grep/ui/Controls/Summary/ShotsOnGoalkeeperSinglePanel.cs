/*
 * Shows one goalkeeper's header, goals against and an editable shots-on-goal count. SetValues
 * fills the controls and stores goals against, and GetSavesValue subtracts that stored number from
 * the current count. Every change of the count, whether typed or set through SetValues, raises
 * ValueHasChanged so that the parent can recompute its totals.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace e_grep.ui.Controls.Summary
{
    public partial class ShotsOnGoalkeeperSinglePanel : UserControl
    {
        private int goalsAgainst;
        public ShotsOnGoalkeeperSinglePanel()
        {
            InitializeComponent();
        }

        public event EventHandler<ValueHasChangedEventArgs> ValueHasChanged;

        /// <summary>
        /// Copies the handler to a local before the null check. It returns the args it sent, or
        /// null when nothing is subscribed.
        /// </summary>
        private ValueHasChangedEventArgs RaiseValueHasChanged()
        {
            EventHandler<ValueHasChangedEventArgs> handler = ValueHasChanged;

            if (handler != null)
            {
                ValueHasChangedEventArgs e = new ValueHasChangedEventArgs { Value = (int)numSog.Value };
                handler(this, e);

                return e;
            }

            return null;
        }

        public void SetValues(string headerText, string header2Text, int sogValue, int goalsAgainst, Color foreColor, Color backColor, string goalsAgainstText)
        {
            lblHeader.Text = headerText;
            lblHeader.ForeColor = foreColor;
            lblHeader.BackColor = backColor;
            lblSoG.Text = header2Text;

            #region set SoG, if sogValue is too big for numeric field set it to 0 and highlight control

            // Minimum keeps its default of 0 and Maximum is 999. So 1200 or -3 is stored as 0 with
            // a yellow background, which avoids the range error NumericUpDown throws.
            if (sogValue < numSog.Minimum || sogValue > numSog.Maximum) {
                sogValue = 0;
                numSog.BackColor = Color.Yellow;
            } else {
                numSog.BackColor = Color.White;
            }

            #endregion

            numSog.Value = sogValue;
            this.goalsAgainst = goalsAgainst;
            lblGoalsAgainst.Text = string.Format("{0}: {1}", goalsAgainstText, goalsAgainst);
        }

        public int GetSogValue()
        {
            return (int)numSog.Value;
        }

        public int GetSavesValue()
        {
            // For example, 12 shots with 2 goals against gives 10. The result is not clamped, so
            // more goals than shots gives a negative number.
            return GetSogValue() - goalsAgainst;
        }

        private void numSog_ValueChanged(object sender, EventArgs e)
        {
            RaiseValueHasChanged();
        }
    }
}
