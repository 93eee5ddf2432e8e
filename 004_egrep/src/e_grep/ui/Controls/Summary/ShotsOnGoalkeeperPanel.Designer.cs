namespace e_grep.ui.Controls.Summary {
    partial class ShotsOnGoalkeeperPanel {
        private System.ComponentModel.IContainer components = null;

        private System.Windows.Forms.Label lblEmptyNetHeader;
        private System.Windows.Forms.Label lblEmptyNetGoals;
        private System.Windows.Forms.Label lblChecksum;
        private System.Windows.Forms.Label lblComparisonValue;

        protected override void Dispose(bool disposing) {
            if (disposing && (components != null)) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent() {
            this.lblEmptyNetHeader = new System.Windows.Forms.Label();
            this.lblEmptyNetGoals = new System.Windows.Forms.Label();
            this.lblChecksum = new System.Windows.Forms.Label();
            this.sogEmergency = new e_grep.ui.Controls.Summary.ShotsOnGoalkeeperSinglePanel();
            this.sogSecondary = new e_grep.ui.Controls.Summary.ShotsOnGoalkeeperSinglePanel();
            this.sogPrimary = new e_grep.ui.Controls.Summary.ShotsOnGoalkeeperSinglePanel();
            this.lblComparisonValue = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // lblEmptyNetHeader
            // 
            this.lblEmptyNetHeader.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEmptyNetHeader.Location = new System.Drawing.Point(317, 20);
            this.lblEmptyNetHeader.Name = "lblEmptyNetHeader";
            this.lblEmptyNetHeader.Size = new System.Drawing.Size(63, 31);
            this.lblEmptyNetHeader.TabIndex = 3;
            this.lblEmptyNetHeader.Text = "Empty net goals";
            this.lblEmptyNetHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblEmptyNetGoals
            // 
            this.lblEmptyNetGoals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lblEmptyNetGoals.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblEmptyNetGoals.Location = new System.Drawing.Point(315, 52);
            this.lblEmptyNetGoals.Name = "lblEmptyNetGoals";
            this.lblEmptyNetGoals.Size = new System.Drawing.Size(65, 24);
            this.lblEmptyNetGoals.TabIndex = 4;
            this.lblEmptyNetGoals.Text = "0";
            this.lblEmptyNetGoals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblChecksum
            // 
            this.lblChecksum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.lblChecksum.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblChecksum.Location = new System.Drawing.Point(386, 52);
            this.lblChecksum.Name = "lblChecksum";
            this.lblChecksum.Size = new System.Drawing.Size(65, 24);
            this.lblChecksum.TabIndex = 5;
            this.lblChecksum.Text = "0";
            this.lblChecksum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // sogEmergency
            // 
            this.sogEmergency.Location = new System.Drawing.Point(211, 0);
            this.sogEmergency.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.sogEmergency.Name = "sogEmergency";
            this.sogEmergency.Size = new System.Drawing.Size(100, 80);
            this.sogEmergency.TabIndex = 2;
            // 
            // sogSecondary
            // 
            this.sogSecondary.Location = new System.Drawing.Point(105, 0);
            this.sogSecondary.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
            this.sogSecondary.Name = "sogSecondary";
            this.sogSecondary.Size = new System.Drawing.Size(100, 80);
            this.sogSecondary.TabIndex = 1;
            // 
            // sogPrimary
            // 
            this.sogPrimary.Location = new System.Drawing.Point(0, 0);
            this.sogPrimary.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.sogPrimary.Name = "sogPrimary";
            this.sogPrimary.Size = new System.Drawing.Size(100, 80);
            this.sogPrimary.TabIndex = 0;
            // 
            // lblComparisonValue
            // 
            this.lblComparisonValue.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblComparisonValue.Location = new System.Drawing.Point(387, 21);
            this.lblComparisonValue.Name = "lblComparisonValue";
            this.lblComparisonValue.Size = new System.Drawing.Size(63, 31);
            this.lblComparisonValue.TabIndex = 6;
            this.lblComparisonValue.Text = "Error check";
            this.lblComparisonValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ShotsOnGoalkeeperPanel
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.lblComparisonValue);
            this.Controls.Add(this.lblChecksum);
            this.Controls.Add(this.lblEmptyNetGoals);
            this.Controls.Add(this.lblEmptyNetHeader);
            this.Controls.Add(this.sogEmergency);
            this.Controls.Add(this.sogSecondary);
            this.Controls.Add(this.sogPrimary);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "ShotsOnGoalkeeperPanel";
            this.Size = new System.Drawing.Size(461, 81);
            this.ResumeLayout(false);
        }
    }
}
