namespace e_grep.ui.Controls.Roster
{
    partial class ucLineupPosition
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
            this.lblFirstname = new System.Windows.Forms.Label();
            this.lblPosition = new System.Windows.Forms.Label();
            this.pContainer = new System.Windows.Forms.Panel();
            this.lblStartingPlayer = new System.Windows.Forms.Label();
            this.pContainer.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblJerseyNr
            // 
            this.lblJerseyNr.BackColor = System.Drawing.Color.AliceBlue;
            this.lblJerseyNr.Dock = System.Windows.Forms.DockStyle.Left;
            this.lblJerseyNr.Font = new System.Drawing.Font("Tahoma", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblJerseyNr.Location = new System.Drawing.Point(0, 0);
            this.lblJerseyNr.Margin = new System.Windows.Forms.Padding(0);
            this.lblJerseyNr.Name = "lblJerseyNr";
            this.lblJerseyNr.Size = new System.Drawing.Size(45, 40);
            this.lblJerseyNr.TabIndex = 0;
            this.lblJerseyNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblJerseyNr.Click += new System.EventHandler(this.SubLabelClicked);
            this.lblJerseyNr.DoubleClick += new System.EventHandler(this.SubLabelDoubleClicked);
            // 
            // lblLastname
            // 
            this.lblLastname.BackColor = System.Drawing.Color.White;
            this.lblLastname.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lblLastname.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblLastname.Location = new System.Drawing.Point(66, 0);
            this.lblLastname.Name = "lblLastname";
            this.lblLastname.Size = new System.Drawing.Size(145, 18);
            this.lblLastname.TabIndex = 1;
            this.lblLastname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblLastname.Click += new System.EventHandler(this.SubLabelClicked);
            this.lblLastname.DoubleClick += new System.EventHandler(this.SubLabelDoubleClicked);
            // 
            // lblFirstname
            // 
            this.lblFirstname.BackColor = System.Drawing.Color.White;
            this.lblFirstname.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblFirstname.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblFirstname.Location = new System.Drawing.Point(66, 18);
            this.lblFirstname.Name = "lblFirstname";
            this.lblFirstname.Size = new System.Drawing.Size(145, 22);
            this.lblFirstname.TabIndex = 2;
            this.lblFirstname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblFirstname.Click += new System.EventHandler(this.SubLabelClicked);
            this.lblFirstname.DoubleClick += new System.EventHandler(this.SubLabelDoubleClicked);
            // 
            // lblPosition
            // 
            this.lblPosition.BackColor = System.Drawing.Color.AliceBlue;
            this.lblPosition.Dock = System.Windows.Forms.DockStyle.Right;
            this.lblPosition.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPosition.Location = new System.Drawing.Point(211, 0);
            this.lblPosition.Name = "lblPosition";
            this.lblPosition.Size = new System.Drawing.Size(31, 40);
            this.lblPosition.TabIndex = 3;
            this.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.lblPosition.Click += new System.EventHandler(this.SubLabelClicked);
            this.lblPosition.DoubleClick += new System.EventHandler(this.SubLabelDoubleClicked);
            // 
            // pContainer
            // 
            this.pContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pContainer.Controls.Add(this.lblLastname);
            this.pContainer.Controls.Add(this.lblFirstname);
            this.pContainer.Controls.Add(this.lblStartingPlayer);
            this.pContainer.Controls.Add(this.lblJerseyNr);
            this.pContainer.Controls.Add(this.lblPosition);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(3, 3);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(244, 42);
            this.pContainer.TabIndex = 4;
            // 
            // lblStartingPlayer
            // 
            this.lblStartingPlayer.BackColor = System.Drawing.Color.AliceBlue;
            this.lblStartingPlayer.Dock = System.Windows.Forms.DockStyle.Left;
            this.lblStartingPlayer.Font = new System.Drawing.Font("Tahoma", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblStartingPlayer.ForeColor = System.Drawing.Color.Red;
            this.lblStartingPlayer.Location = new System.Drawing.Point(45, 0);
            this.lblStartingPlayer.Name = "lblStartingPlayer";
            this.lblStartingPlayer.Size = new System.Drawing.Size(21, 40);
            this.lblStartingPlayer.TabIndex = 4;
            this.lblStartingPlayer.Text = "S";
            this.lblStartingPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ucLineupPosition
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Red;
            this.Controls.Add(this.pContainer);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.MinimumSize = new System.Drawing.Size(200, 48);
            this.Name = "ucLineupPosition";
            this.Padding = new System.Windows.Forms.Padding(3);
            this.Size = new System.Drawing.Size(250, 48);
            this.pContainer.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Label lblJerseyNr;
        private System.Windows.Forms.Label lblLastname;
        private System.Windows.Forms.Label lblFirstname;
        private System.Windows.Forms.Label lblPosition;
        private System.Windows.Forms.Panel pContainer;
        private System.Windows.Forms.Label lblStartingPlayer;
    }
}
