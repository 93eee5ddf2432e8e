/*
 * Shows the goal wizard, and when a confirmed goal has a strength above zero and the other team
 * has minor penalties running at the goal time, swaps to a grid of those penalties instead of
 * closing. The caller must call SetValues before showing the dialog, because the penalty page
 * reads the session, side and goal data stored there. DirectShowMinorPenaltyWizard may then open
 * straight on that page. Confirming the wizard replaces _data with the wizard's values, and the
 * penalty page takes its goal time from them. Ending a penalty writes the new end time through the
 * session's penalty update manager; both buttons on that page close with OK.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.Gamereport;
using e_grep.ui.Controls.Penalty;
using e_grep.UpdateManager;

namespace e_grep.ui.Controls.Goal
{
    /// <summary>
    /// Dialog that hosts the AddGoalWizard. A powerplay goal (strength above zero) is followed by
    /// the minor penalty page: the running minor penalties of the other team at the goal time,
    /// one of which the user may end at the goal time.
    /// </summary>
    public class AddGoalWizardForm : Form
    {
        private Session _session;
        private bool _managesHomeTeam;
        /// <summary>
        /// Goal values the penalty page filters by: first the package given to SetValues, then
        /// whatever the wizard returns on OK.
        /// </summary>
        private AddGoalWizardDataPackage _data;

        private AddGoalWizard addGoalWizard;
        private Panel pMinorPenalties;
        private Label lblMinorPenaltiesHeader;
        private DataGridView dgvRunningMinors;
        private Panel pMinorButtons;
        private Button btnEndPenalty;
        private Button btnSkip;

        public AddGoalWizardForm()
        {
            InitializeComponent();
            // The wizard's own OK and Cancel decide how this dialog continues or closes.
            addGoalWizard.OkAfterGoalClicked += HandleOkAfterGoalClicked;
            addGoalWizard.CancelAfterGoalClicked += HandleCancelAfterGoalClicked;
        }

        public void SetValues(Session session, AddGoalWizardDataPackage data, bool managesHomeTeam, TeamRoster roster, Color backColor, Color foreColor, bool withGoalTime, bool useTimeWizard, Language langData)
        {
            _session = session;
            _data = data;
            _managesHomeTeam = managesHomeTeam;
            this.Text = langData["557"];
            lblMinorPenaltiesHeader.BackColor = backColor;
            lblMinorPenaltiesHeader.ForeColor = foreColor;
            addGoalWizard.SetValues(data, managesHomeTeam, roster, backColor, foreColor, withGoalTime, useTimeWizard, langData);
        }

        public AddGoalWizardDataPackage GetGoalValues()
        {
            return addGoalWizard.GetValues();
        }

        /// <summary>
        /// For a powerplay goal with minor penalties of the other team running at its time, the
        /// dialog opens directly on the minor penalty page; then true is returned.
        /// </summary>
        public bool DirectShowMinorPenaltyWizard()
        {
            return _data != null && ShowMinorPenaltyPage(_data.gamestrength, _data.gametimeAbsolute);
        }

        private bool ShowMinorPenaltyPage(int gamestrength, string gametimeAbsolute)
        {
            // Goals at zero or negative strength, and goals without a time, never get the penalty
            // page.
            if (gamestrength <= 0 || string.IsNullOrEmpty(gametimeAbsolute)) return false;
            int goalSec = GameTime.MMSSToSec(gametimeAbsolute);
            // Only penalties exactly this long count: with 2 minor minutes that is 120 seconds, so
            // a 240-second penalty is not listed.
            int minorSec = _session.Settings.SETT_MINOR_MINUTES * 60;
            // A penalty is running when it belongs to the other team, starts at or before the
            // goal, and the goal falls before its end; with no end time set (0 or less), the end
            // is start plus length. Example: start 600, length 120, no end: a goal at 690 lists
            // it, a goal at 720 does not.
            List<SimplePenalty> running = _session.Data.Gamereport.penalties
                .Where(p => p.isHomeTeam != _managesHomeTeam && p.penaltyLengthSeconds == minorSec && p.starttime >= 0 && p.starttime <= goalSec
                            && goalSec < (p.endtime > 0 ? p.endtime : p.starttime + p.penaltyLengthSeconds))
                .OrderBy(p => p.starttime)
                .Select(p => new SimplePenalty { StarttimeMMSS = GameTime.SecToMMSS(p.starttime, ":"), StarttimeSek = p.starttime, GametimeSek = p.gametime, Offender = p.offender, ServedBy = p.servedBy, PenaltyType = p.penaltyType, IsHomeTeam = p.isHomeTeam, Penalty = p })
                .ToList();
            // With nothing to end, false tells the caller to close as for a plain goal.
            if (running.Count == 0) return false;

            // The wizard is hidden and the penalty panel, which fills the same client area, is
            // shown in its place.
            dgvRunningMinors.DataSource = running;
            addGoalWizard.Visible = false;
            pMinorPenalties.Visible = true;
            return true;
        }

        private void HandleOkAfterGoalClicked(object sender, EventArgs e)
        {
            AddGoalWizardDataPackage values = addGoalWizard.GetValues();
            _data = values;
            // When the page opens, the dialog stays open until one of its buttons is pressed.
            if (ShowMinorPenaltyPage(values.gamestrength, values.gametimeAbsolute)) return;
            DialogResult = DialogResult.OK;
            Close();
        }

        private void HandleCancelAfterGoalClicked(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            Close();
        }

        /// <summary>
        /// The chosen penalty ends at the goal time.
        /// </summary>
        private void btnEndPenalty_Click(object sender, EventArgs e)
        {
            // With no row selected the dialog still closes with OK and no penalty changes.
            if (dgvRunningMinors.CurrentRow?.DataBoundItem is SimplePenalty selected)
            {
                // The other fields of the penalty are kept; only the end time is replaced by the
                // goal time in seconds.
                PenaltyData data = PenaltyDatagridView.DataOf(selected.Penalty);
                data.endtime = GameTime.MMSSToSec(_data.gametimeAbsolute);
                _session.PenaltyUpdateManager.Update(selected.Penalty, data);
            }
            DialogResult = DialogResult.OK;
            Close();
        }

        private void btnSkip_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.OK;
            Close();
        }

        private void InitializeComponent()
        {
            this.addGoalWizard = new AddGoalWizard();
            this.pMinorPenalties = new Panel();
            this.lblMinorPenaltiesHeader = new Label();
            this.dgvRunningMinors = new DataGridView();
            this.pMinorButtons = new Panel();
            this.btnEndPenalty = new Button();
            this.btnSkip = new Button();
            ((System.ComponentModel.ISupportInitialize)(this.dgvRunningMinors)).BeginInit();
            this.pMinorPenalties.SuspendLayout();
            this.pMinorButtons.SuspendLayout();
            this.SuspendLayout();
            // 
            // addGoalWizard
            // 
            this.addGoalWizard.Dock = DockStyle.Fill;
            this.addGoalWizard.Name = "addGoalWizard";
            this.addGoalWizard.TabIndex = 0;
            // 
            // lblMinorPenaltiesHeader
            // 
            this.lblMinorPenaltiesHeader.Dock = DockStyle.Top;
            this.lblMinorPenaltiesHeader.Font = new Font("Tahoma", 11.25F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(0)));
            this.lblMinorPenaltiesHeader.Name = "lblMinorPenaltiesHeader";
            this.lblMinorPenaltiesHeader.Size = new Size(600, 30);
            this.lblMinorPenaltiesHeader.Text = "Powerplay goal: end a running minor penalty?";
            this.lblMinorPenaltiesHeader.TextAlign = ContentAlignment.MiddleLeft;
            // 
            // dgvRunningMinors
            // 
            this.dgvRunningMinors.AllowUserToAddRows = false;
            this.dgvRunningMinors.AllowUserToDeleteRows = false;
            this.dgvRunningMinors.AutoGenerateColumns = false;
            this.dgvRunningMinors.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvRunningMinors.BackgroundColor = Color.White;
            this.dgvRunningMinors.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = "DisplayedOffender", HeaderText = "#" });
            this.dgvRunningMinors.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = "StarttimeMMSS", HeaderText = "Start" });
            this.dgvRunningMinors.Columns.Add(new DataGridViewTextBoxColumn { DataPropertyName = "PenaltyType", HeaderText = "Penalty" });
            this.dgvRunningMinors.Dock = DockStyle.Fill;
            this.dgvRunningMinors.MultiSelect = false;
            this.dgvRunningMinors.Name = "dgvRunningMinors";
            this.dgvRunningMinors.ReadOnly = true;
            this.dgvRunningMinors.RowHeadersVisible = false;
            this.dgvRunningMinors.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            // 
            // btnEndPenalty
            // 
            this.btnEndPenalty.Dock = DockStyle.Right;
            this.btnEndPenalty.Name = "btnEndPenalty";
            this.btnEndPenalty.Size = new Size(200, 40);
            this.btnEndPenalty.Text = "End penalty at goal time";
            this.btnEndPenalty.Click += new EventHandler(this.btnEndPenalty_Click);
            // 
            // btnSkip
            // 
            this.btnSkip.Dock = DockStyle.Left;
            this.btnSkip.Name = "btnSkip";
            this.btnSkip.Size = new Size(200, 40);
            this.btnSkip.Text = "Keep penalties running";
            this.btnSkip.Click += new EventHandler(this.btnSkip_Click);
            // 
            // pMinorButtons
            // 
            this.pMinorButtons.Controls.Add(this.btnEndPenalty);
            this.pMinorButtons.Controls.Add(this.btnSkip);
            this.pMinorButtons.Dock = DockStyle.Bottom;
            this.pMinorButtons.Name = "pMinorButtons";
            this.pMinorButtons.Size = new Size(600, 40);
            // 
            // pMinorPenalties
            // 
            this.pMinorPenalties.Controls.Add(this.dgvRunningMinors);
            this.pMinorPenalties.Controls.Add(this.pMinorButtons);
            this.pMinorPenalties.Controls.Add(this.lblMinorPenaltiesHeader);
            this.pMinorPenalties.Dock = DockStyle.Fill;
            this.pMinorPenalties.Name = "pMinorPenalties";
            this.pMinorPenalties.Visible = false;
            // 
            // AddGoalWizardForm
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.BackColor = Color.White;
            this.ClientSize = new Size(this.addGoalWizard.Width, this.addGoalWizard.Height);
            this.Controls.Add(this.addGoalWizard);
            this.Controls.Add(this.pMinorPenalties);
            this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
            this.KeyPreview = true;
            this.Name = "AddGoalWizardForm";
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterParent;
            ((System.ComponentModel.ISupportInitialize)(this.dgvRunningMinors)).EndInit();
            this.pMinorButtons.ResumeLayout(false);
            this.pMinorPenalties.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
