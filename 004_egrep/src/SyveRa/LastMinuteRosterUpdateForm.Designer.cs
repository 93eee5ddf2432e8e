namespace SyveRa
{
    partial class LastMinuteRosterUpdateForm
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

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle4 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle5 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle6 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle7 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle8 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle9 = new System.Windows.Forms.DataGridViewCellStyle();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(LastMinuteRosterUpdateForm));
            this.pCenter = new System.Windows.Forms.Panel();
            this.dgvLastMinutePlayers = new System.Windows.Forms.DataGridView();
            this.pButtonsBottom = new System.Windows.Forms.Panel();
            this.btnCancel = new FontAwesome.Sharp.IconButton();
            this.btnTakePlayers = new FontAwesome.Sharp.IconButton();
            this.pButtonsTop = new System.Windows.Forms.Panel();
            this.btnAwayDelete = new FontAwesome.Sharp.IconButton();
            this.btnHomeDelete = new FontAwesome.Sharp.IconButton();
            this.btnHomeAdd = new FontAwesome.Sharp.IconButton();
            this.btnAwayAdd = new FontAwesome.Sharp.IconButton();
            this.lblHeader = new System.Windows.Forms.Label();
            this.lisLog = new System.Windows.Forms.ListBox();
            this.pAway = new System.Windows.Forms.Panel();
            this.dgvTeamRosterAway = new System.Windows.Forms.DataGridView();
            this.lblAwayTeamName = new System.Windows.Forms.Label();
            this.btnShowAway = new System.Windows.Forms.Button();
            this.pHome = new System.Windows.Forms.Panel();
            this.dgvTeamRosterHome = new System.Windows.Forms.DataGridView();
            this.lblHomeTeamName = new System.Windows.Forms.Label();
            this.btnShowHome = new System.Windows.Forms.Button();
            this.pContainer = new System.Windows.Forms.Panel();
            this.pCenter.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvLastMinutePlayers)).BeginInit();
            this.pButtonsBottom.SuspendLayout();
            this.pButtonsTop.SuspendLayout();
            this.pAway.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvTeamRosterAway)).BeginInit();
            this.pHome.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.dgvTeamRosterHome)).BeginInit();
            this.pContainer.SuspendLayout();
            this.SuspendLayout();
            // 
            // pCenter
            // 
            this.pCenter.BackColor = System.Drawing.Color.White;
            this.pCenter.Controls.Add(this.dgvLastMinutePlayers);
            this.pCenter.Controls.Add(this.pButtonsBottom);
            this.pCenter.Controls.Add(this.pButtonsTop);
            this.pCenter.Controls.Add(this.lblHeader);
            this.pCenter.Controls.Add(this.lisLog);
            this.pCenter.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pCenter.Location = new System.Drawing.Point(300, 0);
            this.pCenter.Name = "pCenter";
            this.pCenter.Size = new System.Drawing.Size(414, 586);
            this.pCenter.TabIndex = 7;
            // 
            // dgvLastMinutePlayers
            // 
            this.dgvLastMinutePlayers.AllowUserToAddRows = false;
            this.dgvLastMinutePlayers.AllowUserToDeleteRows = false;
            this.dgvLastMinutePlayers.AllowUserToResizeRows = false;
            dataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue;
            dataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvLastMinutePlayers.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1;
            this.dgvLastMinutePlayers.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvLastMinutePlayers.BackgroundColor = System.Drawing.Color.White;
            this.dgvLastMinutePlayers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvLastMinutePlayers.ColumnHeadersVisible = false;
            dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle2.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dgvLastMinutePlayers.DefaultCellStyle = dataGridViewCellStyle2;
            this.dgvLastMinutePlayers.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvLastMinutePlayers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvLastMinutePlayers.Location = new System.Drawing.Point(0, 100);
            this.dgvLastMinutePlayers.Name = "dgvLastMinutePlayers";
            this.dgvLastMinutePlayers.ReadOnly = true;
            this.dgvLastMinutePlayers.RowHeadersVisible = false;
            dataGridViewCellStyle3.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvLastMinutePlayers.RowsDefaultCellStyle = dataGridViewCellStyle3;
            this.dgvLastMinutePlayers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvLastMinutePlayers.Size = new System.Drawing.Size(414, 325);
            this.dgvLastMinutePlayers.TabIndex = 9;
            this.dgvLastMinutePlayers.CellMouseDoubleClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.dgvLastMinutePlayers_CellMouseDoubleClick);
            // 
            // pButtonsBottom
            // 
            this.pButtonsBottom.Controls.Add(this.btnCancel);
            this.pButtonsBottom.Controls.Add(this.btnTakePlayers);
            this.pButtonsBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pButtonsBottom.Location = new System.Drawing.Point(0, 425);
            this.pButtonsBottom.Name = "pButtonsBottom";
            this.pButtonsBottom.Size = new System.Drawing.Size(414, 45);
            this.pButtonsBottom.TabIndex = 55;
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnCancel.Cursor = System.Windows.Forms.Cursors.Default;
            this.btnCancel.IconChar = FontAwesome.Sharp.IconChar.Times;
            this.btnCancel.IconColor = System.Drawing.Color.Black;
            this.btnCancel.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnCancel.IconSize = 24;
            this.btnCancel.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnCancel.Location = new System.Drawing.Point(67, 5);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(127, 36);
            this.btnCancel.TabIndex = 7;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnCancel.UseVisualStyleBackColor = true;
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // btnTakePlayers
            // 
            this.btnTakePlayers.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnTakePlayers.IconChar = FontAwesome.Sharp.IconChar.Check;
            this.btnTakePlayers.IconColor = System.Drawing.Color.Black;
            this.btnTakePlayers.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnTakePlayers.IconSize = 24;
            this.btnTakePlayers.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnTakePlayers.Location = new System.Drawing.Point(216, 5);
            this.btnTakePlayers.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.btnTakePlayers.Name = "btnTakePlayers";
            this.btnTakePlayers.Size = new System.Drawing.Size(195, 36);
            this.btnTakePlayers.TabIndex = 8;
            this.btnTakePlayers.Text = "Take Players (0)";
            this.btnTakePlayers.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnTakePlayers.UseVisualStyleBackColor = true;
            this.btnTakePlayers.Click += new System.EventHandler(this.btnTakePlayer_Click);
            // 
            // pButtonsTop
            // 
            this.pButtonsTop.Controls.Add(this.btnAwayDelete);
            this.pButtonsTop.Controls.Add(this.btnHomeDelete);
            this.pButtonsTop.Controls.Add(this.btnHomeAdd);
            this.pButtonsTop.Controls.Add(this.btnAwayAdd);
            this.pButtonsTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.pButtonsTop.Location = new System.Drawing.Point(0, 50);
            this.pButtonsTop.Name = "pButtonsTop";
            this.pButtonsTop.Padding = new System.Windows.Forms.Padding(0, 2, 0, 2);
            this.pButtonsTop.Size = new System.Drawing.Size(414, 50);
            this.pButtonsTop.TabIndex = 54;
            // 
            // btnAwayDelete
            // 
            this.btnAwayDelete.CausesValidation = false;
            this.btnAwayDelete.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnAwayDelete.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnAwayDelete.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold;
            this.btnAwayDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnAwayDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnAwayDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAwayDelete.IconChar = FontAwesome.Sharp.IconChar.AngleDoubleLeft;
            this.btnAwayDelete.IconColor = System.Drawing.Color.Black;
            this.btnAwayDelete.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAwayDelete.IconSize = 32;
            this.btnAwayDelete.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.btnAwayDelete.Location = new System.Drawing.Point(322, 2);
            this.btnAwayDelete.Name = "btnAwayDelete";
            this.btnAwayDelete.Size = new System.Drawing.Size(46, 46);
            this.btnAwayDelete.TabIndex = 14;
            this.btnAwayDelete.UseVisualStyleBackColor = true;
            this.btnAwayDelete.Click += new System.EventHandler(this.btnAwayDelete_Click);
            // 
            // btnHomeDelete
            // 
            this.btnHomeDelete.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnHomeDelete.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnHomeDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnHomeDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnHomeDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnHomeDelete.IconChar = FontAwesome.Sharp.IconChar.AngleDoubleRight;
            this.btnHomeDelete.IconColor = System.Drawing.Color.Black;
            this.btnHomeDelete.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnHomeDelete.IconSize = 32;
            this.btnHomeDelete.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.btnHomeDelete.Location = new System.Drawing.Point(46, 2);
            this.btnHomeDelete.Name = "btnHomeDelete";
            this.btnHomeDelete.Size = new System.Drawing.Size(46, 46);
            this.btnHomeDelete.TabIndex = 15;
            this.btnHomeDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnHomeDelete.UseVisualStyleBackColor = true;
            this.btnHomeDelete.Click += new System.EventHandler(this.btnHomeDelete_Click);
            // 
            // btnHomeAdd
            // 
            this.btnHomeAdd.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnHomeAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnHomeAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnHomeAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnHomeAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnHomeAdd.IconChar = FontAwesome.Sharp.IconChar.AngleDoubleLeft;
            this.btnHomeAdd.IconColor = System.Drawing.Color.Black;
            this.btnHomeAdd.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnHomeAdd.IconSize = 32;
            this.btnHomeAdd.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.btnHomeAdd.Location = new System.Drawing.Point(0, 2);
            this.btnHomeAdd.Name = "btnHomeAdd";
            this.btnHomeAdd.Size = new System.Drawing.Size(46, 46);
            this.btnHomeAdd.TabIndex = 16;
            this.btnHomeAdd.UseVisualStyleBackColor = true;
            this.btnHomeAdd.Click += new System.EventHandler(this.btnHomeAdd_Click);
            // 
            // btnAwayAdd
            // 
            this.btnAwayAdd.CausesValidation = false;
            this.btnAwayAdd.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnAwayAdd.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnAwayAdd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold;
            this.btnAwayAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnAwayAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnAwayAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnAwayAdd.IconChar = FontAwesome.Sharp.IconChar.AngleDoubleRight;
            this.btnAwayAdd.IconColor = System.Drawing.Color.Black;
            this.btnAwayAdd.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnAwayAdd.IconSize = 32;
            this.btnAwayAdd.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.btnAwayAdd.Location = new System.Drawing.Point(368, 2);
            this.btnAwayAdd.Name = "btnAwayAdd";
            this.btnAwayAdd.Size = new System.Drawing.Size(46, 46);
            this.btnAwayAdd.TabIndex = 13;
            this.btnAwayAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnAwayAdd.UseVisualStyleBackColor = true;
            this.btnAwayAdd.Click += new System.EventHandler(this.btnAwayAdd_Click);
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(0, 0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(414, 50);
            this.lblHeader.TabIndex = 53;
            this.lblHeader.Text = "Header";
            this.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lisLog
            // 
            this.lisLog.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lisLog.FormattingEnabled = true;
            this.lisLog.ItemHeight = 16;
            this.lisLog.Location = new System.Drawing.Point(0, 470);
            this.lisLog.Name = "lisLog";
            this.lisLog.Size = new System.Drawing.Size(414, 116);
            this.lisLog.TabIndex = 10;
            // 
            // pAway
            // 
            this.pAway.BackColor = System.Drawing.SystemColors.Control;
            this.pAway.Controls.Add(this.dgvTeamRosterAway);
            this.pAway.Controls.Add(this.lblAwayTeamName);
            this.pAway.Controls.Add(this.btnShowAway);
            this.pAway.Dock = System.Windows.Forms.DockStyle.Right;
            this.pAway.Location = new System.Drawing.Point(714, 0);
            this.pAway.Name = "pAway";
            this.pAway.Size = new System.Drawing.Size(300, 586);
            this.pAway.TabIndex = 9;
            // 
            // dgvTeamRosterAway
            // 
            this.dgvTeamRosterAway.AllowUserToAddRows = false;
            this.dgvTeamRosterAway.AllowUserToDeleteRows = false;
            this.dgvTeamRosterAway.AllowUserToResizeRows = false;
            dataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue;
            dataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvTeamRosterAway.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle4;
            this.dgvTeamRosterAway.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvTeamRosterAway.BackgroundColor = System.Drawing.Color.White;
            this.dgvTeamRosterAway.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvTeamRosterAway.ColumnHeadersVisible = false;
            dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle5.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dgvTeamRosterAway.DefaultCellStyle = dataGridViewCellStyle5;
            this.dgvTeamRosterAway.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvTeamRosterAway.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvTeamRosterAway.Location = new System.Drawing.Point(30, 50);
            this.dgvTeamRosterAway.Name = "dgvTeamRosterAway";
            this.dgvTeamRosterAway.ReadOnly = true;
            this.dgvTeamRosterAway.RowHeadersVisible = false;
            dataGridViewCellStyle6.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvTeamRosterAway.RowsDefaultCellStyle = dataGridViewCellStyle6;
            this.dgvTeamRosterAway.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvTeamRosterAway.Size = new System.Drawing.Size(270, 536);
            this.dgvTeamRosterAway.TabIndex = 16;
            this.dgvTeamRosterAway.CellMouseDoubleClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.dgvTeamRosterAway_CellMouseDoubleClick);
            // 
            // lblAwayTeamName
            // 
            this.lblAwayTeamName.BackColor = System.Drawing.SystemColors.Control;
            this.lblAwayTeamName.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblAwayTeamName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAwayTeamName.Location = new System.Drawing.Point(30, 0);
            this.lblAwayTeamName.Name = "lblAwayTeamName";
            this.lblAwayTeamName.Size = new System.Drawing.Size(270, 50);
            this.lblAwayTeamName.TabIndex = 15;
            this.lblAwayTeamName.Text = "AWAY";
            this.lblAwayTeamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnShowAway
            // 
            this.btnShowAway.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnShowAway.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnShowAway.Location = new System.Drawing.Point(0, 0);
            this.btnShowAway.Name = "btnShowAway";
            this.btnShowAway.Size = new System.Drawing.Size(30, 586);
            this.btnShowAway.TabIndex = 2;
            this.btnShowAway.UseVisualStyleBackColor = true;
            this.btnShowAway.Click += new System.EventHandler(this.btnShowAway_Click);
            // 
            // pHome
            // 
            this.pHome.BackColor = System.Drawing.SystemColors.Control;
            this.pHome.Controls.Add(this.dgvTeamRosterHome);
            this.pHome.Controls.Add(this.lblHomeTeamName);
            this.pHome.Controls.Add(this.btnShowHome);
            this.pHome.Dock = System.Windows.Forms.DockStyle.Left;
            this.pHome.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.pHome.Location = new System.Drawing.Point(0, 0);
            this.pHome.Name = "pHome";
            this.pHome.Size = new System.Drawing.Size(300, 586);
            this.pHome.TabIndex = 8;
            // 
            // dgvTeamRosterHome
            // 
            this.dgvTeamRosterHome.AllowUserToAddRows = false;
            this.dgvTeamRosterHome.AllowUserToDeleteRows = false;
            this.dgvTeamRosterHome.AllowUserToResizeRows = false;
            dataGridViewCellStyle7.BackColor = System.Drawing.Color.AliceBlue;
            dataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvTeamRosterHome.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle7;
            this.dgvTeamRosterHome.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvTeamRosterHome.BackgroundColor = System.Drawing.Color.White;
            this.dgvTeamRosterHome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvTeamRosterHome.ColumnHeadersVisible = false;
            dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft;
            dataGridViewCellStyle8.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle8.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.dgvTeamRosterHome.DefaultCellStyle = dataGridViewCellStyle8;
            this.dgvTeamRosterHome.Dock = System.Windows.Forms.DockStyle.Fill;
            this.dgvTeamRosterHome.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter;
            this.dgvTeamRosterHome.Location = new System.Drawing.Point(0, 50);
            this.dgvTeamRosterHome.Name = "dgvTeamRosterHome";
            this.dgvTeamRosterHome.ReadOnly = true;
            this.dgvTeamRosterHome.RowHeadersVisible = false;
            dataGridViewCellStyle9.BackColor = System.Drawing.Color.White;
            dataGridViewCellStyle9.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            dataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.SkyBlue;
            dataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black;
            this.dgvTeamRosterHome.RowsDefaultCellStyle = dataGridViewCellStyle9;
            this.dgvTeamRosterHome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvTeamRosterHome.Size = new System.Drawing.Size(270, 536);
            this.dgvTeamRosterHome.TabIndex = 14;
            this.dgvTeamRosterHome.CellMouseDoubleClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.dgvTeamRosterHome_CellMouseDoubleClick);
            // 
            // lblHomeTeamName
            // 
            this.lblHomeTeamName.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHomeTeamName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHomeTeamName.Location = new System.Drawing.Point(0, 0);
            this.lblHomeTeamName.Name = "lblHomeTeamName";
            this.lblHomeTeamName.Size = new System.Drawing.Size(270, 50);
            this.lblHomeTeamName.TabIndex = 13;
            this.lblHomeTeamName.Text = "HOME";
            this.lblHomeTeamName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // btnShowHome
            // 
            this.btnShowHome.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnShowHome.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnShowHome.Location = new System.Drawing.Point(270, 0);
            this.btnShowHome.Name = "btnShowHome";
            this.btnShowHome.Size = new System.Drawing.Size(30, 586);
            this.btnShowHome.TabIndex = 1;
            this.btnShowHome.UseVisualStyleBackColor = true;
            this.btnShowHome.Click += new System.EventHandler(this.btnShowHome_Click);
            // 
            // pContainer
            // 
            this.pContainer.Controls.Add(this.pCenter);
            this.pContainer.Controls.Add(this.pAway);
            this.pContainer.Controls.Add(this.pHome);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(5, 25);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(1014, 586);
            this.pContainer.TabIndex = 13;
            // 
            // LastMinuteRosterUpdateForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.ClientSize = new System.Drawing.Size(1024, 616);
            this.Controls.Add(this.pContainer);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "LastMinuteRosterUpdateForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "LastMinute Roster Update";
            this.pCenter.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvLastMinutePlayers)).EndInit();
            this.pButtonsBottom.ResumeLayout(false);
            this.pButtonsTop.ResumeLayout(false);
            this.pAway.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvTeamRosterAway)).EndInit();
            this.pHome.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.dgvTeamRosterHome)).EndInit();
            this.pContainer.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.Panel pCenter;
        private FontAwesome.Sharp.IconButton btnTakePlayers;
        private FontAwesome.Sharp.IconButton btnCancel;
        private System.Windows.Forms.Panel pAway;
        private System.Windows.Forms.Panel pHome;
        private System.Windows.Forms.DataGridView dgvLastMinutePlayers;
        private System.Windows.Forms.Button btnShowHome;
        private System.Windows.Forms.Button btnShowAway;
        private System.Windows.Forms.ListBox lisLog;
        private System.Windows.Forms.Panel pContainer;
        private System.Windows.Forms.Label lblHomeTeamName;
        private FontAwesome.Sharp.IconButton btnHomeAdd;
        private FontAwesome.Sharp.IconButton btnHomeDelete;
        private FontAwesome.Sharp.IconButton btnAwayDelete;
        private FontAwesome.Sharp.IconButton btnAwayAdd;
        private System.Windows.Forms.Panel pButtonsTop;
        private System.Windows.Forms.Panel pButtonsBottom;
        private System.Windows.Forms.DataGridView dgvTeamRosterAway;
        private System.Windows.Forms.Label lblAwayTeamName;
        private System.Windows.Forms.DataGridView dgvTeamRosterHome;
    }
}
