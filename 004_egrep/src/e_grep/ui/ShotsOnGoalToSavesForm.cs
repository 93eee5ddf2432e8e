/*
 * Dialog for entering each team's shots on goal for a period and splitting the shots each team
 * faced among its goalkeepers. SetupMultiLanguage must run first because it sets the separator
 * that InitializeForm uses to parse the "home, separator, away" totals string. The goalkeeper list
 * holds six slots, with 0–2 for home and 3–5 for away. Each goalkeeper who is not last in the
 * period is credited with goals plus saves. The last goalkeeper receives the rest of the
 * opponent's shots, less empty-net goals. Editing either total recomputes this and refreshes the
 * two panels. After closing, the caller checks ValuesAreOk and then reads SogHome, SogAway,
 * SogString and GetSaves.
 */
using e_grep.ui.Controls;
using e_grep.Gamereport;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using e_grep.ui.Controls.Summary;

namespace e_grep.ui
{
    public class ShotsOnGoalToSavesForm : Form
    {
        /// <summary>
        /// Set to true only by the OK button; Cancel, Escape and any other close leave it false.
        /// </summary>
        private bool _valuesAreOK = false;

        /// <summary>
        /// Needs at least six entries, because every GetRange(3, 3) call throws on a shorter list.
        /// </summary>
        private List<GoalkeeperInfo> _goalkeepers;

        private TeamColor _homeColor;
        private TeamColor _awayColor;

        /// <summary>
        /// Subtracted from the opposing team's shot total before that total is split among this
        /// team's goalkeepers.
        /// </summary>
        private int _emptyNetHome;
        private int _emptyNetAway;

        /// <summary>
        /// Only its first character is used to split the incoming totals string, but the whole
        /// string is inserted when SogString joins the totals.
        /// </summary>
        private string SETT_SEPARATOR_CHAR;

        private System.Windows.Forms.NumericUpDown numSogHome;
        private System.Windows.Forms.NumericUpDown numSogAway;
        private System.Windows.Forms.Label lblHeader;
        private System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.Button btnCancel;
        private System.Windows.Forms.Panel pTotalShots;
        private System.Windows.Forms.Panel pIndividualShots;
        private System.Windows.Forms.Label lblShotsAgainstHeader;
        private ShotsOnGoalkeeperPanel sogPanelAway;
        private ShotsOnGoalkeeperPanel sogPanelHome;
        private System.Windows.Forms.Label lblGWSInformation;
        private System.ComponentModel.IContainer components = null;

        public ShotsOnGoalToSavesForm()
        {
            InitializeComponent();

            // Selecting the full text on Enter and Click makes typed digits replace the old value
            // instead of being appended to it.
            numSogHome.Enter += EnterNumericValueUiElement;
            numSogHome.Click += EnterNumericValueUiElement;

            numSogAway.Enter += EnterNumericValueUiElement;
            numSogAway.Click += EnterNumericValueUiElement;
        }

        public void SetupMultiLanguage(string separator)
        {
            Language mL = Language.Current;
            lblHeader.Text = mL["461"];
            lblShotsAgainstHeader.Text = mL["462"];
            btnOK.Text = mL["459"];
            btnCancel.Text = mL["248"];

            // Both panels receive the same seven localized wordings.
            sogPanelHome.SetWordings(mL["463"], mL["464"], mL["465"], mL["466"], mL["99a"], mL["467"], mL["468"]);
            sogPanelAway.SetWordings(mL["463"], mL["464"], mL["465"], mL["466"], mL["99a"], mL["467"], mL["468"]);

            SETT_SEPARATOR_CHAR = separator;
        }

        private void EnterNumericValueUiElement(object sender, EventArgs e)
        {
            NumericUpDown nu = (NumericUpDown)sender;
            nu.Select(0, nu.Text.Length);
        }

        public void InitializeForm(string headerText, string shotsAgainstHeaderText, string sogString,
            TeamColor homeColor, TeamColor awayColor,
            List<GoalkeeperInfo> goalkeepers, int emptyNetHome, int emptyNetAway, int period)
        {
            _goalkeepers = goalkeepers;
            _homeColor = homeColor;
            _awayColor = awayColor;

            _emptyNetHome = emptyNetHome;
            _emptyNetAway = emptyNetAway;

            numSogHome.BackColor = homeColor.BackColor;
            numSogHome.ForeColor = homeColor.ForeColor;
            numSogAway.BackColor = awayColor.BackColor;
            numSogAway.ForeColor = awayColor.ForeColor;

            lblHeader.Text = headerText;
            lblShotsAgainstHeader.Text = shotsAgainstHeaderText;

            // For example, with separator ":" the string "23:31" gives home 23 and away 31. A
            // missing second part, non-numeric text, or a value outside the 0–999 range of the
            // controls throws inside the try block, and both totals fall back to 0.
            string[] sogTotals = sogString.Split(SETT_SEPARATOR_CHAR[0]);

            try
            {
                numSogHome.Value = Convert.ToInt32(sogTotals[0]);
                numSogAway.Value = Convert.ToInt32(sogTotals[1]);
            }
            catch
            {
                numSogHome.Value = 0;
                numSogAway.Value = 0;
            }

            numSogHome.Focus();

            // Goalkeeper shots are computed before withIndividual is decided, but the panels are
            // filled either way so their values stay current if the layout changes.
            CalculateIndividualShotsAgainst();

            bool withIndividual = false;
            // The per-goalkeeper panel is shown only when at least one team has more than one
            // goalkeeper slot filled.
            if (goalkeepers.GetRange(0, 3).Where(g => g.Goalkeeper != null).Count() > 1
                || goalkeepers.GetRange(3, 3).Where(g => g.Goalkeeper != null).Count() > 1)
                withIndividual = true;

            sogPanelHome.SetShotsAgainstValues(_goalkeepers.GetRange(0, 3), homeColor, emptyNetHome, (int)numSogAway.Value);
            sogPanelAway.SetShotsAgainstValues(_goalkeepers.GetRange(3, 3), awayColor, emptyNetAway, (int)numSogHome.Value);

            // Without the individual panel, the form shrinks to the width of the totals panel.
            Width = pTotalShots.Width + (withIndividual ? pIndividualShots.Width : 0);
            pIndividualShots.Visible = withIndividual;

            // The change handlers are attached after the initial Value assignments above, so
            // setting those values does not trigger a recalculation.
            numSogHome.ValueChanged += HandleValueSogHomeChange;
            numSogAway.ValueChanged += HandleValueSogAwayChange;
        }

        private void CalculateIndividualShotsAgainst()
        {
            // Home goalkeepers face the away team's shots. Sorting by
            // IsLastPlayingGoalkeeperInPeriod puts false before true, so earlier goalkeepers are
            // subtracted first. Example: 30 away shots minus 1 empty-net goal leaves 29. An
            // earlier goalkeeper with 2 goals and SavesValue "10" gets 12, and the last goalkeeper
            // gets 29 − 12 = 17. A non-numeric SavesValue throws here.
            int totalSogWithoutPulledGoalie = (int)numSogAway.Value - _emptyNetHome;
            foreach (GoalkeeperInfo goalie in _goalkeepers.GetRange(0, 3).Where(g => g.Goalkeeper != null).OrderBy(g => g.IsLastPlayingGoalkeeperInPeriod))
            {
                if (!goalie.IsLastPlayingGoalkeeperInPeriod)
                {
                    goalie.ShotsAgainst = goalie.GoalsAgainst + (String.IsNullOrEmpty(goalie.SavesValue)  ? 0 : Convert.ToInt32(goalie.SavesValue.Trim()));
                    totalSogWithoutPulledGoalie -= goalie.ShotsAgainst;
                }
                else
                {
                    goalie.ShotsAgainst = totalSogWithoutPulledGoalie;
                }
            }

            // Away goalkeepers are split the same way, using the home team's shots less the away
            // team's empty-net goals.
            totalSogWithoutPulledGoalie = (int)numSogHome.Value - _emptyNetAway;
            foreach (GoalkeeperInfo goalie in _goalkeepers.GetRange(3, 3).Where(g => g.Goalkeeper != null).OrderBy(g => g.IsLastPlayingGoalkeeperInPeriod))
            {
                if (!goalie.IsLastPlayingGoalkeeperInPeriod)
                {
                    goalie.ShotsAgainst = goalie.GoalsAgainst + (String.IsNullOrEmpty(goalie.SavesValue) ? 0 : Convert.ToInt32(goalie.SavesValue.Trim())); ;
                    totalSogWithoutPulledGoalie -= goalie.ShotsAgainst;
                }
                else
                {
                    goalie.ShotsAgainst = totalSogWithoutPulledGoalie;
                }
            }

            sogPanelHome.SetShotsAgainstValues(_goalkeepers.GetRange(0, 3), _homeColor, _emptyNetHome, (int)numSogAway.Value);
            sogPanelAway.SetShotsAgainstValues(_goalkeepers.GetRange(3, 3), _awayColor, _emptyNetAway, (int)numSogHome.Value);
        }

        private void HandleValueSogAwayChange(object sender, EventArgs e)
        {
            // A new away total changes the shots faced by the home goalkeepers, so the home panel
            // is updated and every share is recomputed.
            sogPanelHome.SetShotsOnGoalPerPeriod((int)numSogAway.Value);
            CalculateIndividualShotsAgainst();
        }

        private void HandleValueSogHomeChange(object sender, EventArgs e)
        {
            sogPanelAway.SetShotsOnGoalPerPeriod((int)numSogHome.Value);
            CalculateIndividualShotsAgainst();
        }

        public int SogHome()
        {
            return (int)numSogHome.Value;
        }

        public int SogAway()
        {
            return (int)numSogAway.Value;
        }

        public string SogString()
        {
            // Rebuilds the format that InitializeForm parses, so 23 and 31 with ":" give "23:31".
            return String.Format("{0}{1}{2}", (int)numSogHome.Value, SETT_SEPARATOR_CHAR, (int)numSogAway.Value);
        }

        public bool ValuesAreOk()
        {
            return _valuesAreOK;
        }

        public List<int> GetSaves()
        {
            List<int> saves = new List<int>();
            // Home saves come before away saves, matching the slot order of the goalkeeper list.
            saves.AddRange(sogPanelHome.GetSaves());
            saves.AddRange(sogPanelAway.GetSaves());
            return saves;
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            _valuesAreOK = true;
            Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            _valuesAreOK = false;
            Close();
        }

        /// <summary> Clean up any resources being used. </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.numSogHome = new System.Windows.Forms.NumericUpDown();
            this.numSogAway = new System.Windows.Forms.NumericUpDown();
            this.lblHeader = new System.Windows.Forms.Label();
            this.btnOK = new System.Windows.Forms.Button();
            this.btnCancel = new System.Windows.Forms.Button();
            this.pTotalShots = new System.Windows.Forms.Panel();
            this.lblGWSInformation = new System.Windows.Forms.Label();
            this.pIndividualShots = new System.Windows.Forms.Panel();
            this.sogPanelAway = new e_grep.ui.Controls.Summary.ShotsOnGoalkeeperPanel();
            this.sogPanelHome = new e_grep.ui.Controls.Summary.ShotsOnGoalkeeperPanel();
            this.lblShotsAgainstHeader = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.numSogHome)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSogAway)).BeginInit();
            this.pTotalShots.SuspendLayout();
            this.pIndividualShots.SuspendLayout();
            this.SuspendLayout();
            // 
            // numSogHome
            // 
            this.numSogHome.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            this.numSogHome.Location = new System.Drawing.Point(12, 61);
            this.numSogHome.Maximum = new decimal(new int[] { 999, 0, 0, 0 });
            this.numSogHome.Name = "numSogHome";
            this.numSogHome.Size = new System.Drawing.Size(71, 30);
            this.numSogHome.TabIndex = 0;
            this.numSogHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // numSogAway
            // 
            this.numSogAway.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            this.numSogAway.Location = new System.Drawing.Point(89, 61);
            this.numSogAway.Maximum = new decimal(new int[] { 999, 0, 0, 0 });
            this.numSogAway.Name = "numSogAway";
            this.numSogAway.Size = new System.Drawing.Size(71, 30);
            this.numSogAway.TabIndex = 1;
            this.numSogAway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = System.Drawing.Color.Silver;
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            this.lblHeader.Location = new System.Drawing.Point(0, 0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(168, 38);
            this.lblHeader.TabIndex = 99;
            this.lblHeader.Text = "SHOTS ON GOAL PER TEAM PERIOD 2";
            this.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnOK
            // 
            this.btnOK.Location = new System.Drawing.Point(12, 97);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(148, 28);
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Location = new System.Drawing.Point(12, 129);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(148, 25);
            this.btnCancel.TabIndex = 3;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // pTotalShots
            // 
            this.pTotalShots.Controls.Add(this.lblGWSInformation);
            this.pTotalShots.Controls.Add(this.numSogHome);
            this.pTotalShots.Controls.Add(this.lblHeader);
            this.pTotalShots.Controls.Add(this.btnCancel);
            this.pTotalShots.Controls.Add(this.numSogAway);
            this.pTotalShots.Controls.Add(this.btnOK);
            this.pTotalShots.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pTotalShots.Location = new System.Drawing.Point(2, 2);
            this.pTotalShots.Name = "pTotalShots";
            this.pTotalShots.Size = new System.Drawing.Size(168, 205);
            this.pTotalShots.TabIndex = 100;
            // 
            // lblGWSInformation
            // 
            this.lblGWSInformation.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblGWSInformation.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.lblGWSInformation.Location = new System.Drawing.Point(0, 159);
            this.lblGWSInformation.Name = "lblGWSInformation";
            this.lblGWSInformation.Size = new System.Drawing.Size(168, 46);
            this.lblGWSInformation.TabIndex = 100;
            this.lblGWSInformation.Text = "Neue PELROMEX Regel: Shootout-Tore werden nicht mehr einem Spieler individuell zugeordnet";
            this.lblGWSInformation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblGWSInformation.Visible = false;
            // 
            // pIndividualShots
            // 
            this.pIndividualShots.Controls.Add(this.sogPanelAway);
            this.pIndividualShots.Controls.Add(this.sogPanelHome);
            this.pIndividualShots.Controls.Add(this.lblShotsAgainstHeader);
            this.pIndividualShots.Dock = System.Windows.Forms.DockStyle.Right;
            this.pIndividualShots.Location = new System.Drawing.Point(170, 2);
            this.pIndividualShots.Name = "pIndividualShots";
            this.pIndividualShots.Size = new System.Drawing.Size(462, 205);
            this.pIndividualShots.TabIndex = 101;
            // 
            // sogPanelAway
            // 
            this.sogPanelAway.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.sogPanelAway.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.sogPanelAway.Location = new System.Drawing.Point(0, 125);
            this.sogPanelAway.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.sogPanelAway.Name = "sogPanelAway";
            this.sogPanelAway.Size = new System.Drawing.Size(462, 80);
            this.sogPanelAway.TabIndex = 102;
            // 
            // sogPanelHome
            // 
            this.sogPanelHome.Dock = System.Windows.Forms.DockStyle.Top;
            this.sogPanelHome.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.sogPanelHome.Location = new System.Drawing.Point(0, 38);
            this.sogPanelHome.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.sogPanelHome.Name = "sogPanelHome";
            this.sogPanelHome.Size = new System.Drawing.Size(462, 80);
            this.sogPanelHome.TabIndex = 101;
            // 
            // lblShotsAgainstHeader
            // 
            this.lblShotsAgainstHeader.BackColor = System.Drawing.Color.Silver;
            this.lblShotsAgainstHeader.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblShotsAgainstHeader.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0);
            this.lblShotsAgainstHeader.Location = new System.Drawing.Point(0, 0);
            this.lblShotsAgainstHeader.Name = "lblShotsAgainstHeader";
            this.lblShotsAgainstHeader.Size = new System.Drawing.Size(462, 38);
            this.lblShotsAgainstHeader.TabIndex = 100;
            this.lblShotsAgainstHeader.Text = "SHOTS ON GOALKEEPER IN PERIOD";
            this.lblShotsAgainstHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ShotsOnGoalToSavesForm
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(634, 209);
            this.Controls.Add(this.pTotalShots);
            this.Controls.Add(this.pIndividualShots);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "ShotsOnGoalToSavesForm";
            this.Padding = new System.Windows.Forms.Padding(2);
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "ShotsOnGoalToSavesWizard";
            ((System.ComponentModel.ISupportInitialize)(this.numSogHome)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSogAway)).EndInit();
            this.pTotalShots.ResumeLayout(false);
            this.pIndividualShots.ResumeLayout(false);
            this.ResumeLayout(false);
        }

        #endregion
    }

    /// <summary>
    /// One goalkeeper slot, where a null Goalkeeper marks an unused slot that the calculations
    /// skip. SavesValue is trimmed and parsed as an integer, and an empty value counts as 0.
    /// ShotsAgainst is overwritten on every recalculation.
    /// </summary>
    public class GoalkeeperInfo
    {
        public clsSinglePlayer Goalkeeper { get; set; }
        public GoalKeeperHierarchy Hierarchy { get; set; }
        public int ShotsAgainst { get; set; }
        public int GoalsAgainst { get; set; }
        public string SavesValue { get; set; }
        public bool IsLastPlayingGoalkeeperInPeriod { get; set; }
    }
}
