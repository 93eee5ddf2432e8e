namespace e_grep.ui
{
    partial class PenaltyInputWizardForm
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

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.penaltyInputWizard1 = new PenaltyInputWizard();
            this.SuspendLayout();
            // 
            // penaltyInputWizard1
            // 
            this.penaltyInputWizard1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.penaltyInputWizard1.Location = new System.Drawing.Point(5, 25);
            this.penaltyInputWizard1.Name = "penaltyInputWizard1";
            this.penaltyInputWizard1.Size = new System.Drawing.Size(1300, 690);
            this.penaltyInputWizard1.TabIndex = 0;
            // 
            // PenaltyInputWizardForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.ClientSize = new System.Drawing.Size(1310, 720);
            this.Controls.Add(this.penaltyInputWizard1);
            this.DoubleBuffered = true;
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.KeyPreview = true;
            this.Name = "PenaltyInputWizardForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Strafen Assistent / Penalty Wizard v2.0";
            this.Load += new System.EventHandler(this.PenaltyInputWizardForm_Load);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.PenaltyInputWizardForm_KeyDown);
            this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.PenaltyInputWizardForm_MouseDown);
            this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.PenaltyInputWizardForm_MouseMove);
            this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.PenaltyInputWizardForm_MouseUp);
            this.ResumeLayout(false);

        }

        #endregion

        private PenaltyInputWizard penaltyInputWizard1;
    }
}
