namespace e_grep.ui.Controls.Roster
{
    partial class ucRosterGrid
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

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.pBottom = new System.Windows.Forms.Panel();
            this.pTop = new System.Windows.Forms.Panel();
            this.dgvRoster = new TeamRosterDatagridView();
            this.btnShowHidePlayers = new FontAwesome.Sharp.IconButton();
            this.ToolTipper = new System.Windows.Forms.ToolTip(this.components);
            this.pBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvRoster)).BeginInit();
            this.SuspendLayout();
            // 
            // pBottom
            // 
            this.pBottom.Controls.Add(this.btnShowHidePlayers);
            this.pBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pBottom.Location = new System.Drawing.Point(0, 482);
            this.pBottom.Name = "pBottom";
            this.pBottom.Size = new System.Drawing.Size(730, 27);
            this.pBottom.TabIndex = 0;
            // 
            // pTop
            // 
            this.pTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.pTop.Location = new System.Drawing.Point(0, 0);
            this.pTop.Name = "pTop";
            this.pTop.Size = new System.Drawing.Size(730, 0);
            this.pTop.TabIndex = 1;
            // 
            // dgvRoster
            // 
            this.dgvRoster.AllowUserToAddRows = false;
            this.dgvRoster.AllowUserToDeleteRows = false;
            this.dgvRoster.AllowUserToResizeRows = false;
            this.dgvRoster.BackgroundColor = System.Drawing.Color.White;
            this.dgvRoster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvRoster.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvRoster.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvRoster.Location = new System.Drawing.Point(0, 0);
            this.dgvRoster.Name = "dgvRoster";
            this.dgvRoster.RowHeadersVisible = false;
            this.dgvRoster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvRoster.Size = new System.Drawing.Size(730, 482);
            this.dgvRoster.TabIndex = 2;
            // 
            // btnShowHidePlayers
            // 
            this.btnShowHidePlayers.BackColor = System.Drawing.SystemColors.Control;
            this.btnShowHidePlayers.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnShowHidePlayers.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnShowHidePlayers.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnShowHidePlayers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnShowHidePlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnShowHidePlayers.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnShowHidePlayers.IconChar = FontAwesome.Sharp.IconChar.Eye;
            this.btnShowHidePlayers.IconColor = System.Drawing.Color.Black;
            this.btnShowHidePlayers.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnShowHidePlayers.IconSize = 24;
            this.btnShowHidePlayers.Location = new System.Drawing.Point(0, 0);
            this.btnShowHidePlayers.Name = "btnShowHidePlayers";
            this.btnShowHidePlayers.Padding = new System.Windows.Forms.Padding(0, 3, 0, 0);
            this.btnShowHidePlayers.Size = new System.Drawing.Size(40, 27);
            this.btnShowHidePlayers.TabIndex = 1;
            this.btnShowHidePlayers.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnShowHidePlayers.UseVisualStyleBackColor = false;
            this.btnShowHidePlayers.Click += new System.EventHandler(this.btnShowHidePlayers_Click);
            // 
            // ucRosterGrid
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.dgvRoster);
            this.Controls.Add(this.pTop);
            this.Controls.Add(this.pBottom);
            this.Name = "ucRosterGrid";
            this.Size = new System.Drawing.Size(730, 509);
            this.pBottom.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvRoster)).EndInit();
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Panel pBottom;
        private System.Windows.Forms.Panel pTop;
        private TeamRosterDatagridView dgvRoster;
        private FontAwesome.Sharp.IconButton btnShowHidePlayers;
        private System.Windows.Forms.ToolTip ToolTipper;
    }
}
