using e_grep.Gamereport;
using System.ComponentModel;
using System.Drawing;

namespace e_grep.ui.Controls.Goal
{
    partial class AddGoalWizard
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private IContainer components = null;

        #region Component Designer generated code

        private e_grep.ui.TeamRosterButtonList rosterTeam;
        private System.Windows.Forms.TextBox txtScorerJerseyNr;
        private System.Windows.Forms.TextBox txtFirstAssistsJerseyNr;
        private System.Windows.Forms.TextBox txtSecondAssistsJerseyNr;
        private System.Windows.Forms.Label lblScorerHeader;
        private System.Windows.Forms.Label lblAssistHeader;
        private System.Windows.Forms.Label lblAssist2Header;
        private System.Windows.Forms.Label lblScorerName;
        private System.Windows.Forms.Label lblFirstAssistsName;
        private System.Windows.Forms.Label lblSecondAssistsName;
        private FontAwesome.Sharp.IconButton btnMinus2;
        private FontAwesome.Sharp.IconButton btnMinus1;
        private FontAwesome.Sharp.IconButton btnEvenStrength;
        private FontAwesome.Sharp.IconButton btnPlus1;
        private FontAwesome.Sharp.IconButton btnPlus2;
        private System.Windows.Forms.Label lblShortHanded;
        private System.Windows.Forms.Label lblPowerplay;
        private FontAwesome.Sharp.IconButton btnEmptyNet;
        private FontAwesome.Sharp.IconButton btnPenaltyShot;
        private FontAwesome.Sharp.IconButton btnAwardedGoal;
        private System.Windows.Forms.Label lblEmptyNet;
        private System.Windows.Forms.Label lblPenaltyShot;
        private System.Windows.Forms.Label lblAwardedGoal;
        private System.Windows.Forms.TextBox txtGametime;
        private FontAwesome.Sharp.IconButton btnOk;
        private FontAwesome.Sharp.IconButton btnCancel;
        private System.Windows.Forms.Panel pGameStrength;
        private System.Windows.Forms.Panel pSpecialGoal;
        private System.Windows.Forms.Panel pParticipants;
        private System.Windows.Forms.Label lblAss2Bar;
        private System.Windows.Forms.Label lblAssist1Bar;
        private System.Windows.Forms.Label lblScorerBar;
        private FontAwesome.Sharp.IconButton btnRegularGoal;
        private System.Windows.Forms.Label lblGoal;
        private System.Windows.Forms.TextBox txtGametimeAbsolute;
        private System.Windows.Forms.Panel pContainer;
        private System.Windows.Forms.Panel panel1;
        internal System.Windows.Forms.Label lblAbsoluteTimeHeader;
        internal System.Windows.Forms.Label lblRelativeTimeHeader;

        #endregion

        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.txtScorerJerseyNr = new System.Windows.Forms.TextBox();
            this.txtFirstAssistsJerseyNr = new System.Windows.Forms.TextBox();
            this.txtSecondAssistsJerseyNr = new System.Windows.Forms.TextBox();
            this.lblScorerHeader = new System.Windows.Forms.Label();
            this.lblAssistHeader = new System.Windows.Forms.Label();
            this.lblAssist2Header = new System.Windows.Forms.Label();
            this.lblScorerName = new System.Windows.Forms.Label();
            this.lblFirstAssistsName = new System.Windows.Forms.Label();
            this.lblSecondAssistsName = new System.Windows.Forms.Label();
            this.lblShortHanded = new System.Windows.Forms.Label();
            this.lblPowerplay = new System.Windows.Forms.Label();
            this.lblEmptyNet = new System.Windows.Forms.Label();
            this.lblPenaltyShot = new System.Windows.Forms.Label();
            this.lblAwardedGoal = new System.Windows.Forms.Label();
            this.txtGametime = new System.Windows.Forms.TextBox();
            this.pGameStrength = new System.Windows.Forms.Panel();
            this.btnMinus2 = new FontAwesome.Sharp.IconButton();
            this.btnMinus1 = new FontAwesome.Sharp.IconButton();
            this.btnEvenStrength = new FontAwesome.Sharp.IconButton();
            this.btnPlus1 = new FontAwesome.Sharp.IconButton();
            this.btnPlus2 = new FontAwesome.Sharp.IconButton();
            this.pSpecialGoal = new System.Windows.Forms.Panel();
            this.btnRegularGoal = new FontAwesome.Sharp.IconButton();
            this.lblGoal = new System.Windows.Forms.Label();
            this.btnEmptyNet = new FontAwesome.Sharp.IconButton();
            this.btnPenaltyShot = new FontAwesome.Sharp.IconButton();
            this.btnAwardedGoal = new FontAwesome.Sharp.IconButton();
            this.pParticipants = new System.Windows.Forms.Panel();
            this.lblAss2Bar = new System.Windows.Forms.Label();
            this.lblAssist1Bar = new System.Windows.Forms.Label();
            this.lblScorerBar = new System.Windows.Forms.Label();
            this.txtGametimeAbsolute = new System.Windows.Forms.TextBox();
            this.pContainer = new System.Windows.Forms.Panel();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblAbsoluteTimeHeader = new System.Windows.Forms.Label();
            this.lblRelativeTimeHeader = new System.Windows.Forms.Label();
            this.rosterTeam = new e_grep.ui.TeamRosterButtonList();
            this.btnCancel = new FontAwesome.Sharp.IconButton();
            this.btnOk = new FontAwesome.Sharp.IconButton();
            this.pGameStrength.SuspendLayout();
            this.pSpecialGoal.SuspendLayout();
            this.pParticipants.SuspendLayout();
            this.pContainer.SuspendLayout();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // txtScorerJerseyNr
            // 
            this.txtScorerJerseyNr.BackColor = System.Drawing.Color.White;
            this.txtScorerJerseyNr.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtScorerJerseyNr.Location = new System.Drawing.Point(12, 19);
            this.txtScorerJerseyNr.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtScorerJerseyNr.Name = "txtScorerJerseyNr";
            this.txtScorerJerseyNr.Size = new System.Drawing.Size(120, 40);
            this.txtScorerJerseyNr.TabIndex = 1;
            this.txtScorerJerseyNr.Tag = "G";
            this.txtScorerJerseyNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // txtFirstAssistsJerseyNr
            // 
            this.txtFirstAssistsJerseyNr.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtFirstAssistsJerseyNr.Location = new System.Drawing.Point(156, 19);
            this.txtFirstAssistsJerseyNr.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtFirstAssistsJerseyNr.Name = "txtFirstAssistsJerseyNr";
            this.txtFirstAssistsJerseyNr.Size = new System.Drawing.Size(120, 40);
            this.txtFirstAssistsJerseyNr.TabIndex = 2;
            this.txtFirstAssistsJerseyNr.Tag = "A";
            this.txtFirstAssistsJerseyNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // txtSecondAssistsJerseyNr
            // 
            this.txtSecondAssistsJerseyNr.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtSecondAssistsJerseyNr.Location = new System.Drawing.Point(291, 19);
            this.txtSecondAssistsJerseyNr.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtSecondAssistsJerseyNr.Name = "txtSecondAssistsJerseyNr";
            this.txtSecondAssistsJerseyNr.Size = new System.Drawing.Size(120, 40);
            this.txtSecondAssistsJerseyNr.TabIndex = 3;
            this.txtSecondAssistsJerseyNr.Tag = "A2";
            this.txtSecondAssistsJerseyNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // lblScorerHeader
            // 
            this.lblScorerHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblScorerHeader.Location = new System.Drawing.Point(12, 0);
            this.lblScorerHeader.Name = "lblScorerHeader";
            this.lblScorerHeader.Size = new System.Drawing.Size(120, 21);
            this.lblScorerHeader.TabIndex = 4;
            this.lblScorerHeader.Tag = "G";
            this.lblScorerHeader.Text = "Scored by";
            this.lblScorerHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblScorerHeader.Click += new System.EventHandler(this.lblScorerTitle_Click);
            // 
            // lblAssistHeader
            // 
            this.lblAssistHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAssistHeader.Location = new System.Drawing.Point(156, 0);
            this.lblAssistHeader.Name = "lblAssistHeader";
            this.lblAssistHeader.Size = new System.Drawing.Size(104, 21);
            this.lblAssistHeader.TabIndex = 5;
            this.lblAssistHeader.Tag = "A";
            this.lblAssistHeader.Text = "Assist by";
            this.lblAssistHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAssist2Header
            // 
            this.lblAssist2Header.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAssist2Header.Location = new System.Drawing.Point(291, 0);
            this.lblAssist2Header.Name = "lblAssist2Header";
            this.lblAssist2Header.Size = new System.Drawing.Size(120, 21);
            this.lblAssist2Header.TabIndex = 6;
            this.lblAssist2Header.Tag = "A2";
            this.lblAssist2Header.Text = "2nd assist by";
            this.lblAssist2Header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblScorerName
            // 
            this.lblScorerName.BackColor = System.Drawing.Color.White;
            this.lblScorerName.ForeColor = System.Drawing.Color.Black;
            this.lblScorerName.Location = new System.Drawing.Point(11, 69);
            this.lblScorerName.Name = "lblScorerName";
            this.lblScorerName.Size = new System.Drawing.Size(120, 42);
            this.lblScorerName.TabIndex = 7;
            this.lblScorerName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblFirstAssistsName
            // 
            this.lblFirstAssistsName.BackColor = System.Drawing.Color.White;
            this.lblFirstAssistsName.ForeColor = System.Drawing.Color.Black;
            this.lblFirstAssistsName.Location = new System.Drawing.Point(156, 69);
            this.lblFirstAssistsName.Name = "lblFirstAssistsName";
            this.lblFirstAssistsName.Size = new System.Drawing.Size(120, 42);
            this.lblFirstAssistsName.TabIndex = 8;
            this.lblFirstAssistsName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSecondAssistsName
            // 
            this.lblSecondAssistsName.BackColor = System.Drawing.Color.White;
            this.lblSecondAssistsName.ForeColor = System.Drawing.Color.Black;
            this.lblSecondAssistsName.Location = new System.Drawing.Point(291, 69);
            this.lblSecondAssistsName.Name = "lblSecondAssistsName";
            this.lblSecondAssistsName.Size = new System.Drawing.Size(120, 42);
            this.lblSecondAssistsName.TabIndex = 9;
            this.lblSecondAssistsName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblShortHanded
            // 
            this.lblShortHanded.BackColor = System.Drawing.Color.White;
            this.lblShortHanded.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblShortHanded.Location = new System.Drawing.Point(11, 12);
            this.lblShortHanded.Name = "lblShortHanded";
            this.lblShortHanded.Size = new System.Drawing.Size(156, 19);
            this.lblShortHanded.TabIndex = 15;
            this.lblShortHanded.Text = "Short-handed";
            this.lblShortHanded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblPowerplay
            // 
            this.lblPowerplay.BackColor = System.Drawing.Color.White;
            this.lblPowerplay.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPowerplay.Location = new System.Drawing.Point(253, 12);
            this.lblPowerplay.Name = "lblPowerplay";
            this.lblPowerplay.Size = new System.Drawing.Size(156, 19);
            this.lblPowerplay.TabIndex = 16;
            this.lblPowerplay.Text = "Powerplay";
            this.lblPowerplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblEmptyNet
            // 
            this.lblEmptyNet.BackColor = System.Drawing.Color.White;
            this.lblEmptyNet.ForeColor = System.Drawing.Color.Black;
            this.lblEmptyNet.Location = new System.Drawing.Point(112, 0);
            this.lblEmptyNet.Name = "lblEmptyNet";
            this.lblEmptyNet.Size = new System.Drawing.Size(95, 38);
            this.lblEmptyNet.TabIndex = 20;
            this.lblEmptyNet.Text = "Empty net";
            this.lblEmptyNet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblPenaltyShot
            // 
            this.lblPenaltyShot.BackColor = System.Drawing.Color.White;
            this.lblPenaltyShot.ForeColor = System.Drawing.Color.Black;
            this.lblPenaltyShot.Location = new System.Drawing.Point(215, 0);
            this.lblPenaltyShot.Name = "lblPenaltyShot";
            this.lblPenaltyShot.Size = new System.Drawing.Size(95, 38);
            this.lblPenaltyShot.TabIndex = 21;
            this.lblPenaltyShot.Text = "Penalty shot";
            this.lblPenaltyShot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAwardedGoal
            // 
            this.lblAwardedGoal.BackColor = System.Drawing.Color.White;
            this.lblAwardedGoal.ForeColor = System.Drawing.Color.Black;
            this.lblAwardedGoal.Location = new System.Drawing.Point(316, 0);
            this.lblAwardedGoal.Name = "lblAwardedGoal";
            this.lblAwardedGoal.Size = new System.Drawing.Size(95, 38);
            this.lblAwardedGoal.TabIndex = 22;
            this.lblAwardedGoal.Text = "Awarded Goal";
            this.lblAwardedGoal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // txtGametime
            // 
            this.txtGametime.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtGametime.Location = new System.Drawing.Point(11, 30);
            this.txtGametime.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtGametime.Name = "txtGametime";
            this.txtGametime.Size = new System.Drawing.Size(107, 40);
            this.txtGametime.TabIndex = 24;
            this.txtGametime.Text = "0000";
            this.txtGametime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.txtGametime.Enter += new System.EventHandler(this.txtGametime_Enter);
            // 
            // pGameStrength
            // 
            this.pGameStrength.Controls.Add(this.btnMinus2);
            this.pGameStrength.Controls.Add(this.btnMinus1);
            this.pGameStrength.Controls.Add(this.btnEvenStrength);
            this.pGameStrength.Controls.Add(this.btnPlus1);
            this.pGameStrength.Controls.Add(this.btnPlus2);
            this.pGameStrength.Controls.Add(this.lblShortHanded);
            this.pGameStrength.Controls.Add(this.lblPowerplay);
            this.pGameStrength.Location = new System.Drawing.Point(336, 207);
            this.pGameStrength.Name = "pGameStrength";
            this.pGameStrength.Size = new System.Drawing.Size(415, 96);
            this.pGameStrength.TabIndex = 29;
            // 
            // btnMinus2
            // 
            this.btnMinus2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMinus2.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnMinus2.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnMinus2.IconColor = System.Drawing.Color.Black;
            this.btnMinus2.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnMinus2.Location = new System.Drawing.Point(12, 34);
            this.btnMinus2.Name = "btnMinus2";
            this.btnMinus2.Size = new System.Drawing.Size(75, 49);
            this.btnMinus2.TabIndex = 10;
            this.btnMinus2.Tag = "-2";
            this.btnMinus2.Text = "-2";
            this.btnMinus2.UseVisualStyleBackColor = true;
            // 
            // btnMinus1
            // 
            this.btnMinus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMinus1.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnMinus1.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnMinus1.IconColor = System.Drawing.Color.Black;
            this.btnMinus1.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnMinus1.Location = new System.Drawing.Point(93, 34);
            this.btnMinus1.Name = "btnMinus1";
            this.btnMinus1.Size = new System.Drawing.Size(75, 49);
            this.btnMinus1.TabIndex = 11;
            this.btnMinus1.Tag = "-1";
            this.btnMinus1.Text = "-1";
            this.btnMinus1.UseVisualStyleBackColor = true;
            // 
            // btnEvenStrength
            // 
            this.btnEvenStrength.FlatAppearance.BorderColor = System.Drawing.Color.Black;
            this.btnEvenStrength.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnEvenStrength.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnEvenStrength.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnEvenStrength.IconColor = System.Drawing.Color.Black;
            this.btnEvenStrength.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnEvenStrength.Location = new System.Drawing.Point(174, 34);
            this.btnEvenStrength.Name = "btnEvenStrength";
            this.btnEvenStrength.Size = new System.Drawing.Size(75, 49);
            this.btnEvenStrength.TabIndex = 12;
            this.btnEvenStrength.Tag = "0";
            this.btnEvenStrength.Text = "0";
            this.btnEvenStrength.UseVisualStyleBackColor = true;
            // 
            // btnPlus1
            // 
            this.btnPlus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnPlus1.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnPlus1.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnPlus1.IconColor = System.Drawing.Color.Black;
            this.btnPlus1.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnPlus1.Location = new System.Drawing.Point(255, 34);
            this.btnPlus1.Name = "btnPlus1";
            this.btnPlus1.Size = new System.Drawing.Size(75, 49);
            this.btnPlus1.TabIndex = 13;
            this.btnPlus1.Tag = "1";
            this.btnPlus1.Text = "+1";
            this.btnPlus1.UseVisualStyleBackColor = true;
            // 
            // btnPlus2
            // 
            this.btnPlus2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnPlus2.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnPlus2.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnPlus2.IconColor = System.Drawing.Color.Black;
            this.btnPlus2.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnPlus2.Location = new System.Drawing.Point(336, 34);
            this.btnPlus2.Name = "btnPlus2";
            this.btnPlus2.Size = new System.Drawing.Size(75, 49);
            this.btnPlus2.TabIndex = 14;
            this.btnPlus2.Tag = "2";
            this.btnPlus2.Text = "+2";
            this.btnPlus2.UseVisualStyleBackColor = true;
            // 
            // pSpecialGoal
            // 
            this.pSpecialGoal.Controls.Add(this.btnRegularGoal);
            this.pSpecialGoal.Controls.Add(this.lblGoal);
            this.pSpecialGoal.Controls.Add(this.btnEmptyNet);
            this.pSpecialGoal.Controls.Add(this.btnPenaltyShot);
            this.pSpecialGoal.Controls.Add(this.btnAwardedGoal);
            this.pSpecialGoal.Controls.Add(this.lblEmptyNet);
            this.pSpecialGoal.Controls.Add(this.lblPenaltyShot);
            this.pSpecialGoal.Controls.Add(this.lblAwardedGoal);
            this.pSpecialGoal.Location = new System.Drawing.Point(336, 309);
            this.pSpecialGoal.Name = "pSpecialGoal";
            this.pSpecialGoal.Size = new System.Drawing.Size(415, 103);
            this.pSpecialGoal.TabIndex = 30;
            // 
            // btnRegularGoal
            // 
            this.btnRegularGoal.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnRegularGoal.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnRegularGoal.IconChar = FontAwesome.Sharp.IconChar.HockeyPuck;
            this.btnRegularGoal.IconColor = System.Drawing.Color.Black;
            this.btnRegularGoal.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnRegularGoal.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnRegularGoal.Location = new System.Drawing.Point(11, 41);
            this.btnRegularGoal.Name = "btnRegularGoal";
            this.btnRegularGoal.Size = new System.Drawing.Size(95, 49);
            this.btnRegularGoal.TabIndex = 23;
            this.btnRegularGoal.Tag = "GOAL";
            this.btnRegularGoal.UseVisualStyleBackColor = true;
            // 
            // lblGoal
            // 
            this.lblGoal.BackColor = System.Drawing.Color.White;
            this.lblGoal.ForeColor = System.Drawing.Color.Black;
            this.lblGoal.Location = new System.Drawing.Point(12, 0);
            this.lblGoal.Name = "lblGoal";
            this.lblGoal.Size = new System.Drawing.Size(95, 38);
            this.lblGoal.TabIndex = 24;
            this.lblGoal.Text = "Regular goal";
            this.lblGoal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnEmptyNet
            // 
            this.btnEmptyNet.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnEmptyNet.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnEmptyNet.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnEmptyNet.IconColor = System.Drawing.Color.Black;
            this.btnEmptyNet.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnEmptyNet.Location = new System.Drawing.Point(112, 41);
            this.btnEmptyNet.Name = "btnEmptyNet";
            this.btnEmptyNet.Size = new System.Drawing.Size(95, 49);
            this.btnEmptyNet.TabIndex = 17;
            this.btnEmptyNet.Tag = "EN";
            this.btnEmptyNet.Text = "EN";
            this.btnEmptyNet.UseVisualStyleBackColor = true;
            // 
            // btnPenaltyShot
            // 
            this.btnPenaltyShot.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnPenaltyShot.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnPenaltyShot.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnPenaltyShot.IconColor = System.Drawing.Color.Black;
            this.btnPenaltyShot.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnPenaltyShot.Location = new System.Drawing.Point(215, 41);
            this.btnPenaltyShot.Name = "btnPenaltyShot";
            this.btnPenaltyShot.Size = new System.Drawing.Size(95, 49);
            this.btnPenaltyShot.TabIndex = 18;
            this.btnPenaltyShot.Tag = "PS";
            this.btnPenaltyShot.Text = "PS";
            this.btnPenaltyShot.UseVisualStyleBackColor = true;
            // 
            // btnAwardedGoal
            // 
            this.btnAwardedGoal.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAwardedGoal.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAwardedGoal.IconChar = FontAwesome.Sharp.IconChar.None;
            this.btnAwardedGoal.IconColor = System.Drawing.Color.Black;
            this.btnAwardedGoal.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAwardedGoal.Location = new System.Drawing.Point(316, 41);
            this.btnAwardedGoal.Name = "btnAwardedGoal";
            this.btnAwardedGoal.Size = new System.Drawing.Size(95, 49);
            this.btnAwardedGoal.TabIndex = 19;
            this.btnAwardedGoal.Tag = "AG";
            this.btnAwardedGoal.Text = "AG";
            this.btnAwardedGoal.UseVisualStyleBackColor = true;
            // 
            // pParticipants
            // 
            this.pParticipants.Controls.Add(this.lblAss2Bar);
            this.pParticipants.Controls.Add(this.lblAssist1Bar);
            this.pParticipants.Controls.Add(this.lblScorerBar);
            this.pParticipants.Controls.Add(this.txtScorerJerseyNr);
            this.pParticipants.Controls.Add(this.txtFirstAssistsJerseyNr);
            this.pParticipants.Controls.Add(this.txtSecondAssistsJerseyNr);
            this.pParticipants.Controls.Add(this.lblScorerHeader);
            this.pParticipants.Controls.Add(this.lblAssistHeader);
            this.pParticipants.Controls.Add(this.lblAssist2Header);
            this.pParticipants.Controls.Add(this.lblScorerName);
            this.pParticipants.Controls.Add(this.lblSecondAssistsName);
            this.pParticipants.Controls.Add(this.lblFirstAssistsName);
            this.pParticipants.Location = new System.Drawing.Point(336, 80);
            this.pParticipants.Name = "pParticipants";
            this.pParticipants.Size = new System.Drawing.Size(415, 121);
            this.pParticipants.TabIndex = 31;
            // 
            // lblAss2Bar
            // 
            this.lblAss2Bar.BackColor = System.Drawing.Color.Magenta;
            this.lblAss2Bar.Location = new System.Drawing.Point(291, 59);
            this.lblAss2Bar.Name = "lblAss2Bar";
            this.lblAss2Bar.Size = new System.Drawing.Size(120, 10);
            this.lblAss2Bar.TabIndex = 12;
            this.lblAss2Bar.Tag = "A2";
            this.lblAss2Bar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblAssist1Bar
            // 
            this.lblAssist1Bar.BackColor = System.Drawing.Color.Magenta;
            this.lblAssist1Bar.Location = new System.Drawing.Point(156, 59);
            this.lblAssist1Bar.Name = "lblAssist1Bar";
            this.lblAssist1Bar.Size = new System.Drawing.Size(120, 10);
            this.lblAssist1Bar.TabIndex = 11;
            this.lblAssist1Bar.Tag = "A";
            this.lblAssist1Bar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblScorerBar
            // 
            this.lblScorerBar.BackColor = System.Drawing.Color.Magenta;
            this.lblScorerBar.Location = new System.Drawing.Point(11, 59);
            this.lblScorerBar.Name = "lblScorerBar";
            this.lblScorerBar.Size = new System.Drawing.Size(121, 10);
            this.lblScorerBar.TabIndex = 10;
            this.lblScorerBar.Tag = "G";
            this.lblScorerBar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // txtGametimeAbsolute
            // 
            this.txtGametimeAbsolute.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtGametimeAbsolute.ForeColor = System.Drawing.Color.Red;
            this.txtGametimeAbsolute.Location = new System.Drawing.Point(134, 30);
            this.txtGametimeAbsolute.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtGametimeAbsolute.Name = "txtGametimeAbsolute";
            this.txtGametimeAbsolute.Size = new System.Drawing.Size(107, 40);
            this.txtGametimeAbsolute.TabIndex = 32;
            this.txtGametimeAbsolute.Text = "0000";
            this.txtGametimeAbsolute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // pContainer
            // 
            this.pContainer.BackColor = System.Drawing.Color.White;
            this.pContainer.Controls.Add(this.panel1);
            this.pContainer.Controls.Add(this.rosterTeam);
            this.pContainer.Controls.Add(this.btnCancel);
            this.pContainer.Controls.Add(this.btnOk);
            this.pContainer.Controls.Add(this.pParticipants);
            this.pContainer.Controls.Add(this.pSpecialGoal);
            this.pContainer.Controls.Add(this.pGameStrength);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(0, 0);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(756, 460);
            this.pContainer.TabIndex = 33;
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.lblAbsoluteTimeHeader);
            this.panel1.Controls.Add(this.txtGametime);
            this.panel1.Controls.Add(this.txtGametimeAbsolute);
            this.panel1.Controls.Add(this.lblRelativeTimeHeader);
            this.panel1.Location = new System.Drawing.Point(336, 3);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(415, 76);
            this.panel1.TabIndex = 33;
            // 
            // lblAbsoluteTimeHeader
            // 
            this.lblAbsoluteTimeHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblAbsoluteTimeHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAbsoluteTimeHeader.Location = new System.Drawing.Point(134, 10);
            this.lblAbsoluteTimeHeader.Name = "lblAbsoluteTimeHeader";
            this.lblAbsoluteTimeHeader.Size = new System.Drawing.Size(109, 20);
            this.lblAbsoluteTimeHeader.TabIndex = 52;
            this.lblAbsoluteTimeHeader.Text = "Absolute Zeit";
            this.lblAbsoluteTimeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblRelativeTimeHeader
            // 
            this.lblRelativeTimeHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblRelativeTimeHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRelativeTimeHeader.Location = new System.Drawing.Point(9, 10);
            this.lblRelativeTimeHeader.Name = "lblRelativeTimeHeader";
            this.lblRelativeTimeHeader.Size = new System.Drawing.Size(109, 20);
            this.lblRelativeTimeHeader.TabIndex = 51;
            this.lblRelativeTimeHeader.Text = "Relative Zeit";
            this.lblRelativeTimeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // rosterTeam
            // 
            this.rosterTeam.Dock = System.Windows.Forms.DockStyle.Left;
            this.rosterTeam.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.rosterTeam.Location = new System.Drawing.Point(0, 0);
            this.rosterTeam.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.rosterTeam.Name = "rosterTeam";
            this.rosterTeam.Size = new System.Drawing.Size(330, 460);
            this.rosterTeam.TabIndex = 0;
            // 
            // btnCancel
            // 
            this.btnCancel.IconChar = FontAwesome.Sharp.IconChar.Ban;
            this.btnCancel.IconColor = System.Drawing.Color.Black;
            this.btnCancel.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnCancel.IconSize = 32;
            this.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopLeft;
            this.btnCancel.Location = new System.Drawing.Point(336, 418);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(121, 36);
            this.btnCancel.TabIndex = 28;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // btnOk
            // 
            this.btnOk.IconChar = FontAwesome.Sharp.IconChar.HockeyPuck;
            this.btnOk.IconColor = System.Drawing.Color.Black;
            this.btnOk.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnOk.IconSize = 32;
            this.btnOk.ImageAlign = System.Drawing.ContentAlignment.TopLeft;
            this.btnOk.Location = new System.Drawing.Point(620, 418);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(127, 36);
            this.btnOk.TabIndex = 26;
            this.btnOk.Text = "Add goal";
            this.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.btnOk.UseVisualStyleBackColor = true;
            this.btnOk.Click += new System.EventHandler(this.btnOk_Click);
            // 
            // AddGoalWizard
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.Controls.Add(this.pContainer);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(0);
            this.Name = "AddGoalWizard";
            this.Size = new System.Drawing.Size(756, 460);
            this.pGameStrength.ResumeLayout(false);
            this.pSpecialGoal.ResumeLayout(false);
            this.pParticipants.ResumeLayout(false);
            this.pParticipants.PerformLayout();
            this.pContainer.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion
    }
}
