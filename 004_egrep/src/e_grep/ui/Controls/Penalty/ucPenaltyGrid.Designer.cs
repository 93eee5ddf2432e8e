namespace e_grep.ui.Controls.Penalty
{
    partial class ucPenaltyGrid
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
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            this.pBottom = new System.Windows.Forms.Panel();
            this.btnAddEmpty = new FontAwesome.Sharp.IconButton();
            this.lblPenaltyPlaceholder2 = new System.Windows.Forms.Label();
            this.btnDeletePenalty = new FontAwesome.Sharp.IconButton();
            this.lblPenaltyPlaceholder1 = new System.Windows.Forms.Label();
            this.btnAddPenalty = new FontAwesome.Sharp.IconButton();
            this.txtParserText = new System.Windows.Forms.TextBox();
            this.dgvPenalties = new e_grep.ui.Controls.Penalty.PenaltyDatagridView();
            this.pBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvPenalties)).BeginInit();
            this.SuspendLayout();
            // 
            // pBottom
            // 
            this.pBottom.Controls.Add(this.btnAddEmpty);
            this.pBottom.Controls.Add(this.lblPenaltyPlaceholder2);
            this.pBottom.Controls.Add(this.btnDeletePenalty);
            this.pBottom.Controls.Add(this.lblPenaltyPlaceholder1);
            this.pBottom.Controls.Add(this.btnAddPenalty);
            this.pBottom.Controls.Add(this.txtParserText);
            this.pBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pBottom.Location = new System.Drawing.Point(0, 668);
            this.pBottom.Name = "pBottom";
            this.pBottom.Size = new System.Drawing.Size(1039, 27);
            this.pBottom.TabIndex = 0;
            // 
            // btnAddEmpty
            // 
            this.btnAddEmpty.BackColor = System.Drawing.SystemColors.Control;
            this.btnAddEmpty.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnAddEmpty.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnAddEmpty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnAddEmpty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnAddEmpty.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAddEmpty.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAddEmpty.IconChar = FontAwesome.Sharp.IconChar.GripLines;
            this.btnAddEmpty.IconColor = System.Drawing.Color.Black;
            this.btnAddEmpty.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAddEmpty.IconSize = 20;
            this.btnAddEmpty.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnAddEmpty.Location = new System.Drawing.Point(244, 0);
            this.btnAddEmpty.Name = "btnAddEmpty";
            this.btnAddEmpty.Size = new System.Drawing.Size(27, 27);
            this.btnAddEmpty.TabIndex = 7;
            this.btnAddEmpty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnAddEmpty.UseVisualStyleBackColor = false;
            this.btnAddEmpty.Click += new System.EventHandler(this.btnAddEmpty_Click);
            // 
            // lblPenaltyPlaceholder2
            // 
            this.lblPenaltyPlaceholder2.Dock = System.Windows.Forms.DockStyle.Left;
            this.lblPenaltyPlaceholder2.Location = new System.Drawing.Point(234, 0);
            this.lblPenaltyPlaceholder2.Name = "lblPenaltyPlaceholder2";
            this.lblPenaltyPlaceholder2.Size = new System.Drawing.Size(10, 27);
            this.lblPenaltyPlaceholder2.TabIndex = 8;
            // 
            // btnDeletePenalty
            // 
            this.btnDeletePenalty.BackColor = System.Drawing.SystemColors.Control;
            this.btnDeletePenalty.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnDeletePenalty.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnDeletePenalty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnDeletePenalty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnDeletePenalty.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnDeletePenalty.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnDeletePenalty.IconChar = FontAwesome.Sharp.IconChar.Trash;
            this.btnDeletePenalty.IconColor = System.Drawing.Color.Black;
            this.btnDeletePenalty.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnDeletePenalty.IconSize = 20;
            this.btnDeletePenalty.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnDeletePenalty.Location = new System.Drawing.Point(207, 0);
            this.btnDeletePenalty.Name = "btnDeletePenalty";
            this.btnDeletePenalty.Size = new System.Drawing.Size(27, 27);
            this.btnDeletePenalty.TabIndex = 1;
            this.btnDeletePenalty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnDeletePenalty.UseVisualStyleBackColor = false;
            this.btnDeletePenalty.Click += new System.EventHandler(this.btnDeletePenalty_Click);
            // 
            // lblPenaltyPlaceholder1
            // 
            this.lblPenaltyPlaceholder1.Dock = System.Windows.Forms.DockStyle.Left;
            this.lblPenaltyPlaceholder1.Location = new System.Drawing.Point(197, 0);
            this.lblPenaltyPlaceholder1.Name = "lblPenaltyPlaceholder1";
            this.lblPenaltyPlaceholder1.Size = new System.Drawing.Size(10, 27);
            this.lblPenaltyPlaceholder1.TabIndex = 6;
            // 
            // btnAddPenalty
            // 
            this.btnAddPenalty.BackColor = System.Drawing.SystemColors.Control;
            this.btnAddPenalty.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnAddPenalty.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnAddPenalty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnAddPenalty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnAddPenalty.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAddPenalty.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnAddPenalty.IconChar = FontAwesome.Sharp.IconChar.PlusCircle;
            this.btnAddPenalty.IconColor = System.Drawing.Color.Black;
            this.btnAddPenalty.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAddPenalty.IconSize = 20;
            this.btnAddPenalty.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnAddPenalty.Location = new System.Drawing.Point(170, 0);
            this.btnAddPenalty.Name = "btnAddPenalty";
            this.btnAddPenalty.Size = new System.Drawing.Size(27, 27);
            this.btnAddPenalty.TabIndex = 0;
            this.btnAddPenalty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnAddPenalty.UseVisualStyleBackColor = false;
            this.btnAddPenalty.Click += new System.EventHandler(this.btnAddPenalty_Click);
            // 
            // txtParserText
            // 
            this.txtParserText.Dock = System.Windows.Forms.DockStyle.Left;
            this.txtParserText.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtParserText.HideSelection = false;
            this.txtParserText.Location = new System.Drawing.Point(0, 0);
            this.txtParserText.Name = "txtParserText";
            this.txtParserText.Size = new System.Drawing.Size(170, 27);
            this.txtParserText.TabIndex = 3;
            this.txtParserText.Enter += new System.EventHandler(this.txtParserText_Enter);
            this.txtParserText.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtParserText_KeyDown);
            this.txtParserText.KeyUp += new System.Windows.Forms.KeyEventHandler(this.txtParserText_KeyUp);
            // 
            // dgvPenalties
            // 
            this.dgvPenalties.AllowUserToAddRows = false;
            this.dgvPenalties.AllowUserToDeleteRows = false;
            this.dgvPenalties.AllowUserToResizeRows = false;
            dataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvPenalties.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1;
            this.dgvPenalties.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells;
            this.dgvPenalties.BackgroundColor = System.Drawing.Color.White;
            this.dgvPenalties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dgvPenalties.DefaultCellStyle = dataGridViewCellStyle2;
            this.dgvPenalties.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvPenalties.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvPenalties.Location = new System.Drawing.Point(0, 0);
            this.dgvPenalties.Name = "dgvPenalties";
            this.dgvPenalties.RowHeadersVisible = false;
            dataGridViewCellStyle3.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle3.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvPenalties.RowsDefaultCellStyle = dataGridViewCellStyle3;
            this.dgvPenalties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvPenalties.Size = new System.Drawing.Size(1039, 668);
            this.dgvPenalties.TabIndex = 1;
            this.dgvPenalties.UseShortPenaltyNames = true;
            this.dgvPenalties.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.dgvPenalties_CellClick);
            // 
            // ucPenaltyGrid
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.dgvPenalties);
            this.Controls.Add(this.pBottom);
            this.Name = "ucPenaltyGrid";
            this.Size = new System.Drawing.Size(1039, 695);
            this.pBottom.ResumeLayout(false);
            this.pBottom.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvPenalties)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Panel pBottom;
        private FontAwesome.Sharp.IconButton btnAddPenalty;
        private FontAwesome.Sharp.IconButton btnDeletePenalty;
        private PenaltyDatagridView dgvPenalties;
        private System.Windows.Forms.TextBox txtParserText;
        private System.Windows.Forms.Label lblPenaltyPlaceholder1;
        private FontAwesome.Sharp.IconButton btnAddEmpty;
        private System.Windows.Forms.Label lblPenaltyPlaceholder2;
    }
}
