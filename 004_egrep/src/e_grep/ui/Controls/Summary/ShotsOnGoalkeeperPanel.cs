/*
 * Shows the shots on goal against a team's primary, secondary and emergency goalkeepers, plus its
 * empty-net goals, and checks their sum against a per-period shots-on-goal figure. SetWordings
 * stores the label texts first; SetShotsAgainstValues then fills the three
 * ShotsOnGoalkeeperSinglePanel children and stores the empty-net and per-period numbers. Any edit
 * in a child raises ValueHasChanged, which re-runs the check, so the checksum label stays current
 * as the user types.
 */
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using e_grep.ui.Controls.Summary;
using e_grep.ui;

namespace e_grep.ui.Controls.Summary {
    public partial class ShotsOnGoalkeeperPanel : UserControl {
        /// <summary>
        /// Added into the checksum total and shown in lblEmptyNetGoals; set only by
        /// SetShotsAgainstValues.
        /// </summary>
        int emptyNetGoals;
        /// <summary>
        /// Target figure for the checksum, kept so that every recalculation compares against it.
        /// </summary>
        int shotsOnGoalPerPeriod;
        string _primaryGK, _secondaryGK, _emergencyGK, _shotsAgainst, _goalsAgainst;
        ShotsOnGoalkeeperSinglePanel sogPrimary;
        ShotsOnGoalkeeperSinglePanel sogSecondary;
        ShotsOnGoalkeeperSinglePanel sogEmergency;

        public List<int> GetSaves() {
            var liSaves = new List<int>();
            liSaves.Add(sogPrimary.GetSavesValue());
            liSaves.Add(sogSecondary.GetSavesValue());
            liSaves.Add(sogEmergency.GetSavesValue());

            return liSaves;
        }

        /// <summary>
        /// Call this before SetShotsAgainstValues, because the stored texts are used there as
        /// placeholder headers and as the shots and goals captions.
        /// </summary>
        public void SetWordings(string primaryGK, string secondaryGK, string emergencyGK, string shotsAgainst, string goalsAgainst, string emptyNetGoals, string errorCheck) {
            _primaryGK = primaryGK;
            _secondaryGK = secondaryGK;
            _emergencyGK = emergencyGK;
            _shotsAgainst = shotsAgainst;
            _goalsAgainst = goalsAgainst;

            lblEmptyNetHeader.Text = emptyNetGoals;
            lblComparisonValue.Text = errorCheck;
        }

        public ShotsOnGoalkeeperPanel() {
            InitializeComponent();

            // Registered after InitializeComponent so the child controls already exist; each child
            // edit re-runs the checksum.
            sogPrimary.ValueHasChanged += RecalculateShotsTotal;
            sogSecondary.ValueHasChanged += RecalculateShotsTotal;
            sogEmergency.ValueHasChanged += RecalculateShotsTotal;
        }

        /// <summary>
        /// Ignores sender and args, so it can be called directly with nulls. Example: 10 + 5 + 0
        /// shots plus 1 empty-net goal gives 16; against a target of 16 it shows a green "= 16",
        /// and against 17 a yellow "16".
        /// </summary>
        private void RecalculateShotsTotal(object sender, ValueHasChangedEventArgs e) {
            var total = sogPrimary.GetSogValue() + sogSecondary.GetSogValue() + sogEmergency.GetSogValue() + emptyNetGoals;

            if (total != shotsOnGoalPerPeriod) {
                lblChecksum.ForeColor = Color.Black;
                lblChecksum.BackColor = Color.Yellow;
                lblChecksum.Text = string.Format("{0}", total);
            } else {
                lblChecksum.ForeColor = Color.White;
                lblChecksum.BackColor = Color.ForestGreen;
                lblChecksum.Text = string.Format("= {0}", total);
            }
        }

        /// <summary>
        /// Reads indexes 0 to 2, so the list needs at least three entries. A last name over 10
        /// characters becomes its first 9 plus ".", so an 11-letter name shows as 10 characters. A
        /// slot with no goalkeeper gets the placeholder wording and zeros and is hidden.
        /// </summary>
        public void SetShotsAgainstValues(List<GoalkeeperInfo> goalkeepers, TeamColor color, int emptyNet, int sogPerPeriod) {
            if (goalkeepers[0].Goalkeeper != null) {
                sogPrimary.SetValues(string.Format("#{0} {1}", goalkeepers[0].Goalkeeper.playerJerseyNr, (goalkeepers[0].Goalkeeper.lastName.Length > 10) ? goalkeepers[0].Goalkeeper.lastName.Substring(0, 9) + "." : goalkeepers[0].Goalkeeper.lastName), _shotsAgainst, goalkeepers[0].ShotsAgainst, goalkeepers[0].GoalsAgainst, color.ForeColor, color.BackColor, _goalsAgainst);
                sogPrimary.Visible = true;
            } else {
                sogPrimary.SetValues(_primaryGK, _shotsAgainst, 0, 0, color.ForeColor, color.BackColor, _goalsAgainst);
                sogPrimary.Visible = false;
            }

            if (goalkeepers[1].Goalkeeper != null) {
                sogSecondary.SetValues(string.Format("#{0} {1}", goalkeepers[1].Goalkeeper.playerJerseyNr, (goalkeepers[1].Goalkeeper.lastName.Length > 10) ? goalkeepers[1].Goalkeeper.lastName.Substring(0, 9) + "." : goalkeepers[1].Goalkeeper.lastName), _shotsAgainst, goalkeepers[1].ShotsAgainst, goalkeepers[1].GoalsAgainst, color.ForeColor, color.BackColor, _goalsAgainst);
                sogSecondary.Visible = true;
            } else {
                sogSecondary.SetValues(_secondaryGK, _shotsAgainst, 0, 0, color.ForeColor, color.BackColor, _goalsAgainst);
                sogSecondary.Visible = false;
            }

            if (goalkeepers[2].Goalkeeper != null) {
                sogEmergency.SetValues(string.Format("#{0} {1}", goalkeepers[2].Goalkeeper.playerJerseyNr, (goalkeepers[2].Goalkeeper.lastName.Length > 10) ? goalkeepers[2].Goalkeeper.lastName.Substring(0, 9) + "." : goalkeepers[2].Goalkeeper.lastName), _shotsAgainst, goalkeepers[2].ShotsAgainst, goalkeepers[2].GoalsAgainst, color.ForeColor, color.BackColor, _goalsAgainst);
                sogEmergency.Visible = true;
            } else {
                sogEmergency.SetValues(_emergencyGK, _shotsAgainst, 0, 0, color.ForeColor, color.BackColor, _goalsAgainst);
                sogEmergency.Visible = false;
            }

            // Setting the children's values can already fire the checksum with the previous
            // empty-net and target values, so the fields are updated here and the checksum runs
            // once more at the end.
            emptyNetGoals = emptyNet;
            shotsOnGoalPerPeriod = sogPerPeriod;
            lblEmptyNetGoals.Text = emptyNet.ToString();

            RecalculateShotsTotal(null, null);
        }

        public void SetShotsOnGoalPerPeriod(int sogPerPeriod) {
            shotsOnGoalPerPeriod = sogPerPeriod;
            RecalculateShotsTotal(null, null);
        }
    }
}
