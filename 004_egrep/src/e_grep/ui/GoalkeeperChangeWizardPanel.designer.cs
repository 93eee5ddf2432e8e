namespace e_grep.ui
{
    partial class GoalkeeperChangeWizardPanel
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.txtGametimeMMSSForGkChange = new System.Windows.Forms.TextBox();
            this.txtGoalkeeperHome = new System.Windows.Forms.TextBox();
            this.txtGoalkeeperAway = new System.Windows.Forms.TextBox();
            this.btnHome1 = new System.Windows.Forms.Button();
            this.btnHome2 = new System.Windows.Forms.Button();
            this.btnHomePull = new System.Windows.Forms.Button();
            this.btnAwayPull = new System.Windows.Forms.Button();
            this.btnAway2 = new System.Windows.Forms.Button();
            this.btnAway1 = new System.Windows.Forms.Button();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.label3 = new System.Windows.Forms.Label();
            this.pSogDetails = new System.Windows.Forms.Panel();
            this.lblChanges = new System.Windows.Forms.Label();
            this.label6 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.lblSavesHeaderAway = new System.Windows.Forms.Label();
            this.lblSavesHeaderHome = new System.Windows.Forms.Label();
            this.lblSavesAway = new System.Windows.Forms.Label();
            this.lblSavesHome = new System.Windows.Forms.Label();
            this.numSogHome = new System.Windows.Forms.NumericUpDown();
            this.numSogAway = new System.Windows.Forms.NumericUpDown();
            this.cbxUseShotsOnGoal = new System.Windows.Forms.CheckBox();
            this.pGkChangeDetails = new System.Windows.Forms.Panel();
            this.btnConfirmTime = new System.Windows.Forms.Button();
            this.btnHomeE = new System.Windows.Forms.Button();
            this.btnAwayE = new System.Windows.Forms.Button();
            this.pSogDetails.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numSogHome)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSogAway)).BeginInit();
            this.pGkChangeDetails.SuspendLayout();
            this.SuspendLayout();
            // 
            // txtGametimeMMSSForGkChange
            // 
            this.txtGametimeMMSSForGkChange.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtGametimeMMSSForGkChange.Location = new System.Drawing.Point(3, 17);
            this.txtGametimeMMSSForGkChange.Name = "txtGametimeMMSSForGkChange";
            this.txtGametimeMMSSForGkChange.Size = new System.Drawing.Size(94, 33);
            this.txtGametimeMMSSForGkChange.TabIndex = 0;
            this.txtGametimeMMSSForGkChange.Tag = "MANUAL";
            this.txtGametimeMMSSForGkChange.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // txtGoalkeeperHome
            // 
            this.txtGoalkeeperHome.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtGoalkeeperHome.Location = new System.Drawing.Point(5, 17);
            this.txtGoalkeeperHome.Name = "txtGoalkeeperHome";
            this.txtGoalkeeperHome.Size = new System.Drawing.Size(50, 33);
            this.txtGoalkeeperHome.TabIndex = 1;
            this.txtGoalkeeperHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // txtGoalkeeperAway
            // 
            this.txtGoalkeeperAway.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtGoalkeeperAway.Location = new System.Drawing.Point(61, 17);
            this.txtGoalkeeperAway.Name = "txtGoalkeeperAway";
            this.txtGoalkeeperAway.Size = new System.Drawing.Size(50, 33);
            this.txtGoalkeeperAway.TabIndex = 2;
            this.txtGoalkeeperAway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // btnHome1
            // 
            this.btnHome1.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnHome1.Location = new System.Drawing.Point(5, 57);
            this.btnHome1.Name = "btnHome1";
            this.btnHome1.Size = new System.Drawing.Size(50, 33);
            this.btnHome1.TabIndex = 3;
            this.btnHome1.UseVisualStyleBackColor = true;
            // 
            // btnHome2
            // 
            this.btnHome2.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnHome2.Location = new System.Drawing.Point(5, 96);
            this.btnHome2.Name = "btnHome2";
            this.btnHome2.Size = new System.Drawing.Size(50, 33);
            this.btnHome2.TabIndex = 4;
            this.btnHome2.UseVisualStyleBackColor = true;
            // 
            // btnHomePull
            // 
            this.btnHomePull.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnHomePull.Location = new System.Drawing.Point(5, 135);
            this.btnHomePull.Name = "btnHomePull";
            this.btnHomePull.Size = new System.Drawing.Size(50, 33);
            this.btnHomePull.TabIndex = 5;
            this.btnHomePull.Text = "-";
            this.btnHomePull.UseVisualStyleBackColor = true;
            // 
            // btnAwayPull
            // 
            this.btnAwayPull.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAwayPull.Location = new System.Drawing.Point(61, 135);
            this.btnAwayPull.Name = "btnAwayPull";
            this.btnAwayPull.Size = new System.Drawing.Size(50, 33);
            this.btnAwayPull.TabIndex = 8;
            this.btnAwayPull.Text = "-";
            this.btnAwayPull.UseVisualStyleBackColor = true;
            // 
            // btnAway2
            // 
            this.btnAway2.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAway2.Location = new System.Drawing.Point(61, 96);
            this.btnAway2.Name = "btnAway2";
            this.btnAway2.Size = new System.Drawing.Size(50, 33);
            this.btnAway2.TabIndex = 7;
            this.btnAway2.UseVisualStyleBackColor = true;
            // 
            // btnAway1
            // 
            this.btnAway1.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAway1.Location = new System.Drawing.Point(61, 57);
            this.btnAway1.Name = "btnAway1";
            this.btnAway1.Size = new System.Drawing.Size(50, 33);
            this.btnAway1.TabIndex = 6;
            this.btnAway1.UseVisualStyleBackColor = true;
            // 
            // label1
            // 
            this.label1.ForeColor = System.Drawing.Color.DarkGray;
            this.label1.Location = new System.Drawing.Point(3, 2);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(94, 13);
            this.label1.TabIndex = 11;
            this.label1.Text = "MMSS [F1]";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label2
            // 
            this.label2.ForeColor = System.Drawing.Color.DarkGray;
            this.label2.Location = new System.Drawing.Point(3, 2);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(52, 13);
            this.label2.TabIndex = 12;
            this.label2.Text = "GK A";
            this.label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label3
            // 
            this.label3.ForeColor = System.Drawing.Color.DarkGray;
            this.label3.Location = new System.Drawing.Point(61, 2);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(52, 13);
            this.label3.TabIndex = 13;
            this.label3.Text = "GK B";
            this.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pSogDetails
            // 
            this.pSogDetails.Controls.Add(this.lblChanges);
            this.pSogDetails.Controls.Add(this.label6);
            this.pSogDetails.Controls.Add(this.label5);
            this.pSogDetails.Controls.Add(this.lblSavesHeaderAway);
            this.pSogDetails.Controls.Add(this.lblSavesHeaderHome);
            this.pSogDetails.Controls.Add(this.lblSavesAway);
            this.pSogDetails.Controls.Add(this.lblSavesHome);
            this.pSogDetails.Controls.Add(this.numSogHome);
            this.pSogDetails.Controls.Add(this.numSogAway);
            this.pSogDetails.Enabled = false;
            this.pSogDetails.Location = new System.Drawing.Point(126, 39);
            this.pSogDetails.Name = "pSogDetails";
            this.pSogDetails.Size = new System.Drawing.Size(336, 177);
            this.pSogDetails.TabIndex = 15;
            // 
            // lblChanges
            // 
            this.lblChanges.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lblChanges.Location = new System.Drawing.Point(12, 56);
            this.lblChanges.Name = "lblChanges";
            this.lblChanges.Size = new System.Drawing.Size(313, 113);
            this.lblChanges.TabIndex = 16;
            // 
            // label6
            // 
            this.label6.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label6.Location = new System.Drawing.Point(76, 6);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(60, 13);
            this.label6.TabIndex = 12;
            this.label6.Text = "SoG";
            this.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // label5
            // 
            this.label5.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label5.Location = new System.Drawing.Point(12, 6);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(60, 13);
            this.label5.TabIndex = 11;
            this.label5.Text = "SoG";
            this.label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSavesHeaderAway
            // 
            this.lblSavesHeaderAway.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSavesHeaderAway.Location = new System.Drawing.Point(266, 6);
            this.lblSavesHeaderAway.Name = "lblSavesHeaderAway";
            this.lblSavesHeaderAway.Size = new System.Drawing.Size(60, 13);
            this.lblSavesHeaderAway.TabIndex = 10;
            this.lblSavesHeaderAway.Text = "Saves";
            this.lblSavesHeaderAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSavesHeaderHome
            // 
            this.lblSavesHeaderHome.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSavesHeaderHome.Location = new System.Drawing.Point(199, 6);
            this.lblSavesHeaderHome.Name = "lblSavesHeaderHome";
            this.lblSavesHeaderHome.Size = new System.Drawing.Size(60, 13);
            this.lblSavesHeaderHome.TabIndex = 9;
            this.lblSavesHeaderHome.Text = "Saves";
            this.lblSavesHeaderHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSavesAway
            // 
            this.lblSavesAway.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lblSavesAway.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSavesAway.Location = new System.Drawing.Point(263, 19);
            this.lblSavesAway.Name = "lblSavesAway";
            this.lblSavesAway.Size = new System.Drawing.Size(60, 31);
            this.lblSavesAway.TabIndex = 8;
            this.lblSavesAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSavesHome
            // 
            this.lblSavesHome.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lblSavesHome.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSavesHome.Location = new System.Drawing.Point(199, 19);
            this.lblSavesHome.Name = "lblSavesHome";
            this.lblSavesHome.Size = new System.Drawing.Size(60, 31);
            this.lblSavesHome.TabIndex = 7;
            this.lblSavesHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // numSogHome
            // 
            this.numSogHome.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.numSogHome.Location = new System.Drawing.Point(12, 19);
            this.numSogHome.Maximum = new decimal(new int[] {
            99,
            0,
            0,
            0});
            this.numSogHome.Name = "numSogHome";
            this.numSogHome.Size = new System.Drawing.Size(60, 30);
            this.numSogHome.TabIndex = 5;
            this.numSogHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // numSogAway
            // 
            this.numSogAway.Font = new System.Drawing.Font("Tahoma", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.numSogAway.Location = new System.Drawing.Point(76, 19);
            this.numSogAway.Maximum = new decimal(new int[] {
            99,
            0,
            0,
            0});
            this.numSogAway.Name = "numSogAway";
            this.numSogAway.Size = new System.Drawing.Size(60, 30);
            this.numSogAway.TabIndex = 6;
            this.numSogAway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // cbxUseShotsOnGoal
            // 
            this.cbxUseShotsOnGoal.AutoSize = true;
            this.cbxUseShotsOnGoal.Location = new System.Drawing.Point(126, 17);
            this.cbxUseShotsOnGoal.Name = "cbxUseShotsOnGoal";
            this.cbxUseShotsOnGoal.Size = new System.Drawing.Size(167, 20);
            this.cbxUseShotsOnGoal.TabIndex = 14;
            this.cbxUseShotsOnGoal.Text = "Use shots on goal values";
            this.cbxUseShotsOnGoal.UseVisualStyleBackColor = true;
            this.cbxUseShotsOnGoal.CheckedChanged += new System.EventHandler(this.cbxUseShotsOnGoal_CheckedChanged);
            // 
            // pGkChangeDetails
            // 
            this.pGkChangeDetails.Controls.Add(this.btnHomeE);
            this.pGkChangeDetails.Controls.Add(this.btnAwayE);
            this.pGkChangeDetails.Controls.Add(this.label2);
            this.pGkChangeDetails.Controls.Add(this.pSogDetails);
            this.pGkChangeDetails.Controls.Add(this.txtGoalkeeperHome);
            this.pGkChangeDetails.Controls.Add(this.cbxUseShotsOnGoal);
            this.pGkChangeDetails.Controls.Add(this.txtGoalkeeperAway);
            this.pGkChangeDetails.Controls.Add(this.label3);
            this.pGkChangeDetails.Controls.Add(this.btnHome1);
            this.pGkChangeDetails.Controls.Add(this.btnHome2);
            this.pGkChangeDetails.Controls.Add(this.btnHomePull);
            this.pGkChangeDetails.Controls.Add(this.btnAwayPull);
            this.pGkChangeDetails.Controls.Add(this.btnAway1);
            this.pGkChangeDetails.Controls.Add(this.btnAway2);
            this.pGkChangeDetails.Dock = System.Windows.Forms.DockStyle.Right;
            this.pGkChangeDetails.Location = new System.Drawing.Point(112, 0);
            this.pGkChangeDetails.Name = "pGkChangeDetails";
            this.pGkChangeDetails.Size = new System.Drawing.Size(511, 226);
            this.pGkChangeDetails.TabIndex = 16;
            this.pGkChangeDetails.Visible = false;
            // 
            // btnConfirmTime
            // 
            this.btnConfirmTime.Location = new System.Drawing.Point(3, 56);
            this.btnConfirmTime.Name = "btnConfirmTime";
            this.btnConfirmTime.Size = new System.Drawing.Size(94, 24);
            this.btnConfirmTime.TabIndex = 18;
            this.btnConfirmTime.Text = "OK";
            this.btnConfirmTime.UseVisualStyleBackColor = true;
            this.btnConfirmTime.Click += new System.EventHandler(this.btnConfirmTime_Click);
            // 
            // btnHomeE
            // 
            this.btnHomeE.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnHomeE.Location = new System.Drawing.Point(6, 183);
            this.btnHomeE.Name = "btnHomeE";
            this.btnHomeE.Size = new System.Drawing.Size(50, 33);
            this.btnHomeE.TabIndex = 16;
            this.btnHomeE.UseVisualStyleBackColor = true;
            // 
            // btnAwayE
            // 
            this.btnAwayE.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAwayE.Location = new System.Drawing.Point(62, 183);
            this.btnAwayE.Name = "btnAwayE";
            this.btnAwayE.Size = new System.Drawing.Size(50, 33);
            this.btnAwayE.TabIndex = 17;
            this.btnAwayE.UseVisualStyleBackColor = true;
            // 
            // GoalkeeperChangeWizardPanel
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.btnConfirmTime);
            this.Controls.Add(this.pGkChangeDetails);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.txtGametimeMMSSForGkChange);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "GoalkeeperChangeWizardPanel";
            this.Size = new System.Drawing.Size(623, 226);
            this.pSogDetails.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.numSogHome)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numSogAway)).EndInit();
            this.pGkChangeDetails.ResumeLayout(false);
            this.pGkChangeDetails.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.TextBox txtGametimeMMSSForGkChange;
        private System.Windows.Forms.TextBox txtGoalkeeperHome;
        private System.Windows.Forms.TextBox txtGoalkeeperAway;
        private System.Windows.Forms.Button btnHome1;
        private System.Windows.Forms.Button btnHome2;
        private System.Windows.Forms.Button btnHomePull;
        private System.Windows.Forms.Button btnAwayPull;
        private System.Windows.Forms.Button btnAway2;
        private System.Windows.Forms.Button btnAway1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Panel pSogDetails;
        private System.Windows.Forms.Label lblSavesHeaderAway;
        private System.Windows.Forms.Label lblSavesHeaderHome;
        private System.Windows.Forms.Label lblSavesAway;
        private System.Windows.Forms.Label lblSavesHome;
        internal System.Windows.Forms.NumericUpDown numSogHome;
        internal System.Windows.Forms.NumericUpDown numSogAway;
        private System.Windows.Forms.CheckBox cbxUseShotsOnGoal;
        private System.Windows.Forms.Label lblChanges;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Panel pGkChangeDetails;
        private System.Windows.Forms.Button btnConfirmTime;
        private System.Windows.Forms.Button btnHomeE;
        private System.Windows.Forms.Button btnAwayE;
    }
}
