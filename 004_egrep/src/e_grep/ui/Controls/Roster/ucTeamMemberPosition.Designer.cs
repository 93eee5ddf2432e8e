namespace e_grep.ui.Controls.Roster
{
    partial class ucTeamMemberPosition
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        private void InitializeComponent()
        {
            this.lblJerseyNr = new System.Windows.Forms.Label();
            this.lblLastname = new System.Windows.Forms.Label();
            this.pContainer = new System.Windows.Forms.Panel();
            this.pContainer.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblJerseyNr
            // 
            this.lblJerseyNr.BackColor = System.Drawing.Color.White;
            this.lblJerseyNr.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblJerseyNr.Font = new System.Drawing.Font("Tahoma", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblJerseyNr.Location = new System.Drawing.Point(0, 0);
            this.lblJerseyNr.Name = "lblJerseyNr";
            this.lblJerseyNr.Size = new System.Drawing.Size(91, 34);
            this.lblJerseyNr.TabIndex = 1;
            this.lblJerseyNr.Text = "25";
            this.lblJerseyNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblJerseyNr.MouseClick += new System.Windows.Forms.MouseEventHandler(this.HandleMouseCLick);
            this.lblJerseyNr.MouseEnter += new System.EventHandler(this.HandleMouseEnter);
            this.lblJerseyNr.MouseLeave += new System.EventHandler(this.HandleMouseLeave);
            // 
            // lblLastname
            // 
            this.lblLastname.BackColor = System.Drawing.Color.White;
            this.lblLastname.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblLastname.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLastname.Location = new System.Drawing.Point(0, 34);
            this.lblLastname.Margin = new System.Windows.Forms.Padding(1, 0, 1, 0);
            this.lblLastname.Name = "lblLastname";
            this.lblLastname.Size = new System.Drawing.Size(91, 12);
            this.lblLastname.TabIndex = 2;
            this.lblLastname.Text = "LASTNAME";
            this.lblLastname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblLastname.MouseEnter += new System.EventHandler(this.HandleMouseEnter);
            this.lblLastname.MouseLeave += new System.EventHandler(this.HandleMouseLeave);
            // 
            // pContainer
            // 
            this.pContainer.Controls.Add(this.lblJerseyNr);
            this.pContainer.Controls.Add(this.lblLastname);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(2, 2);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(91, 46);
            this.pContainer.TabIndex = 3;
            // 
            // ucTeamMemberPosition
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Red;
            this.Controls.Add(this.pContainer);
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Name = "ucTeamMemberPosition";
            this.Padding = new System.Windows.Forms.Padding(2);
            this.Size = new System.Drawing.Size(95, 50);
            this.pContainer.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Label lblJerseyNr;
        private System.Windows.Forms.Label lblLastname;
        private System.Windows.Forms.Panel pContainer;
    }
}
