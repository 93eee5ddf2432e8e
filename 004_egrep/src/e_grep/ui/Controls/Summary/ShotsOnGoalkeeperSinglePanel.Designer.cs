namespace e_grep.ui.Controls.Summary
{
    partial class ShotsOnGoalkeeperSinglePanel
    {
        private System.ComponentModel.IContainer components = null;

        private System.Windows.Forms.Label lblHeader;
        private System.Windows.Forms.NumericUpDown numSog;
        private System.Windows.Forms.Label lblGoalsAgainst;
        private System.Windows.Forms.Label lblSoG;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.lblHeader = new System.Windows.Forms.Label();
            this.numSog = new System.Windows.Forms.NumericUpDown();
            this.lblGoalsAgainst = new System.Windows.Forms.Label();
            this.lblSoG = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.numSog)).BeginInit();
            this.SuspendLayout();
            // 
            // lblHeader
            // 
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(0, 0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(99, 16);
            this.lblHeader.TabIndex = 4;
            this.lblHeader.Text = "Primary GK";
            this.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // numSog
            // 
            this.numSog.Dock = System.Windows.Forms.DockStyle.Fill;
            this.numSog.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.numSog.Location = new System.Drawing.Point(0, 42);
            this.numSog.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.numSog.Maximum = new decimal(new int[] {
            999,
            0,
            0,
            0});
            this.numSog.Name = "numSog";
            this.numSog.Size = new System.Drawing.Size(99, 27);
            this.numSog.TabIndex = 3;
            this.numSog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numSog.ValueChanged += new System.EventHandler(this.numSog_ValueChanged);
            // 
            // lblGoalsAgainst
            // 
            this.lblGoalsAgainst.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblGoalsAgainst.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGoalsAgainst.Location = new System.Drawing.Point(0, 16);
            this.lblGoalsAgainst.Name = "lblFooter";
            this.lblGoalsAgainst.Size = new System.Drawing.Size(99, 14);
            this.lblGoalsAgainst.TabIndex = 5;
            this.lblGoalsAgainst.Text = "goals against: X";
            this.lblGoalsAgainst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblSoG
            // 
            this.lblSoG.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblSoG.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblSoG.Location = new System.Drawing.Point(0, 30);
            this.lblSoG.Name = "lblSoG";
            this.lblSoG.Size = new System.Drawing.Size(99, 12);
            this.lblSoG.TabIndex = 6;
            this.lblSoG.Text = "Shots on goal";
            this.lblSoG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ShotsOnGoalkeeperSinglePanel
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.numSog);
            this.Controls.Add(this.lblSoG);
            this.Controls.Add(this.lblGoalsAgainst);
            this.Controls.Add(this.lblHeader);
            this.Name = "ShotsOnGoalkeeperSinglePanel";
            this.Size = new System.Drawing.Size(99, 69);
            ((System.ComponentModel.ISupportInitialize)(this.numSog)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
