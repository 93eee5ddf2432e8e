using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using FontAwesome.Sharp;

namespace e_grep.ui.Controls.Summary
{
    /// <summary>
    /// Game summary panel: shows the game summary for team A and team B, the goalkeeper
    /// saves, records and changes, the livescore status and shortcuts for goalkeeper
    /// changes and highlights.
    /// </summary>
    public partial class GameSummaryPanel : UserControl
    {
        /// <summary>
        /// Docked children stack in reverse add order, so each header panel, added last to its
        /// container, sits topmost.
        /// </summary>
        private void InitializeComponent()
        {
            DataGridViewCellStyle gkRecordsAlternatingStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkRecordsCellStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkRecordsRowsStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle summaryAlternatingStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle summaryCellStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle summaryRowsStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle goalsColumnStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle sogColumnStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle pimColumnStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle ppgfColumnStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle shgfColumnStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkChangesAlternatingStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkChangesHeaderStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkChangesCellStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle gkChangesRowsStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle savesAlternatingStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle savesCellStyle = new DataGridViewCellStyle();
            DataGridViewCellStyle savesRowsStyle = new DataGridViewCellStyle();
            this.pGkRecords = new Panel();
            this.pTimeout = new Panel();
            this.txtTOA3 = new TextBox();
            this.txtTOB3 = new TextBox();
            this.txtTOB2 = new TextBox();
            this.txtTOA2 = new TextBox();
            this.Label9 = new Label();
            this.Label10 = new Label();
            this.txtTOA = new TextBox();
            this.txtTOB = new TextBox();
            this.dgvGKrecords = new DataGridView();
            this.DataGridViewTextBoxColumn37 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn38 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn39 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn40 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn41 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn42 = new DataGridViewTextBoxColumn();
            this.pGkRecordsTop = new Panel();
            this.lblGkRecordsHeader = new Label();
            this.GroupBox1 = new GroupBox();
            this.lblLivescoreLog = new Label();
            this.Panel3 = new Panel();
            this.pSavesTop = new Panel();
            this.btnLockGkSaves = new Button();
            this.lblSavesHeader = new Label();
            this.Panel1 = new Panel();
            this.dgvGameSummary = new DataGridView();
            this.Column31 = new DataGridViewTextBoxColumn();
            this.Column32 = new DataGridViewTextBoxColumn();
            this.Column33 = new DataGridViewTextBoxColumn();
            this.Column34 = new DataGridViewTextBoxColumn();
            this.Column35 = new DataGridViewTextBoxColumn();
            this.Column36 = new DataGridViewTextBoxColumn();
            this.pGameSummaryTop = new Panel();
            this.lblGameSummaryHeader = new Label();
            this.lblGkChangesHEader = new Label();
            this.gboxQuickSoG = new GroupBox();
            this.chkBAutoReset = new CheckBox();
            this.flpQuickSogPeriodButtons = new FlowLayoutPanel();
            this.Label41 = new Label();
            this.Label39 = new Label();
            this.numSogAway = new NumericUpDown();
            this.numSogHome = new NumericUpDown();
            this.panel2 = new Panel();
            this.btnGoalkeeperChangeWizard = new IconButton();
            this.panel4 = new Panel();
            this.butGenericHighlight = new IconButton();
            this.groupBox2 = new GroupBox();
            this.proProgress = new ProgressBar();
            this.dgvGKchanges = new e_grep.ui.Controls.GkChanges.GkChangeDataGridView();
            this.DataGridViewTextBoxColumn44 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn43 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn46 = new DataGridViewTextBoxColumn();
            this.dgvSaves = new GoalkeeperSavesDatagridView();
            this.DataGridViewTextBoxColumn31 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn32 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn33 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn34 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn35 = new DataGridViewTextBoxColumn();
            this.DataGridViewTextBoxColumn36 = new DataGridViewTextBoxColumn();
            this.pGkRecords.SuspendLayout();
            this.pTimeout.SuspendLayout();
            ((ISupportInitialize)this.dgvGKrecords).BeginInit();
            this.pGkRecordsTop.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.Panel3.SuspendLayout();
            this.pSavesTop.SuspendLayout();
            this.Panel1.SuspendLayout();
            ((ISupportInitialize)this.dgvGameSummary).BeginInit();
            this.pGameSummaryTop.SuspendLayout();
            this.gboxQuickSoG.SuspendLayout();
            ((ISupportInitialize)this.numSogAway).BeginInit();
            ((ISupportInitialize)this.numSogHome).BeginInit();
            this.panel2.SuspendLayout();
            this.panel4.SuspendLayout();
            this.groupBox2.SuspendLayout();
            ((ISupportInitialize)this.dgvGKchanges).BeginInit();
            ((ISupportInitialize)this.dgvSaves).BeginInit();
            this.SuspendLayout();
            //
            // pGkRecords
            //
            this.pGkRecords.Controls.Add(this.pTimeout);
            this.pGkRecords.Controls.Add(this.dgvGKrecords);
            this.pGkRecords.Controls.Add(this.pGkRecordsTop);
            this.pGkRecords.Location = new Point(644, 0);
            this.pGkRecords.Name = "pGkRecords";
            this.pGkRecords.Size = new Size(221, 198);
            this.pGkRecords.TabIndex = 33;
            //
            // pTimeout
            //
            this.pTimeout.Controls.Add(this.txtTOA3);
            this.pTimeout.Controls.Add(this.txtTOB3);
            this.pTimeout.Controls.Add(this.txtTOB2);
            this.pTimeout.Controls.Add(this.txtTOA2);
            this.pTimeout.Controls.Add(this.Label9);
            this.pTimeout.Controls.Add(this.Label10);
            this.pTimeout.Controls.Add(this.txtTOA);
            this.pTimeout.Controls.Add(this.txtTOB);
            this.pTimeout.Dock = DockStyle.Top;
            this.pTimeout.Location = new Point(0, 114);
            this.pTimeout.Name = "pTimeout";
            this.pTimeout.Size = new Size(221, 87);
            this.pTimeout.TabIndex = 31;
            //
            // txtTOA3
            //
            this.txtTOA3.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOA3.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOA3.Location = new Point(70, 47);
            this.txtTOA3.Name = "txtTOA3";
            this.txtTOA3.Size = new Size(38, 21);
            this.txtTOA3.TabIndex = 26;
            this.txtTOA3.Enter += new System.EventHandler(this.txtTOA3_Enter);
            //
            // txtTOB3
            //
            this.txtTOB3.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOB3.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOB3.Location = new Point(175, 47);
            this.txtTOB3.Name = "txtTOB3";
            this.txtTOB3.Size = new Size(38, 21);
            this.txtTOB3.TabIndex = 25;
            this.txtTOB3.Enter += new System.EventHandler(this.txtTOB3_Enter);
            //
            // txtTOB2
            //
            this.txtTOB2.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOB2.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOB2.Location = new Point(175, 25);
            this.txtTOB2.Name = "txtTOB2";
            this.txtTOB2.Size = new Size(38, 21);
            this.txtTOB2.TabIndex = 24;
            this.txtTOB2.Enter += new System.EventHandler(this.txtTOB2_Enter);
            //
            // txtTOA2
            //
            this.txtTOA2.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOA2.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOA2.Location = new Point(70, 25);
            this.txtTOA2.Name = "txtTOA2";
            this.txtTOA2.Size = new Size(38, 21);
            this.txtTOA2.TabIndex = 23;
            this.txtTOA2.Enter += new System.EventHandler(this.txtTOA2_Enter);
            //
            // Label9
            //
            this.Label9.AutoSize = true;
            this.Label9.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label9.Location = new Point(3, 6);
            this.Label9.Name = "Label9";
            this.Label9.Size = new Size(59, 13);
            this.Label9.TabIndex = 17;
            this.Label9.Text = "Timeout A:";
            //
            // Label10
            //
            this.Label10.AutoSize = true;
            this.Label10.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label10.Location = new Point(115, 6);
            this.Label10.Name = "Label10";
            this.Label10.Size = new Size(58, 13);
            this.Label10.TabIndex = 18;
            this.Label10.Text = "Timeout B:";
            //
            // txtTOA
            //
            this.txtTOA.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOA.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOA.Location = new Point(70, 3);
            this.txtTOA.Name = "txtTOA";
            this.txtTOA.Size = new Size(38, 21);
            this.txtTOA.TabIndex = 21;
            this.txtTOA.TextChanged += new System.EventHandler(this.OnTimeoutTextboxChanged);
            this.txtTOA.Enter += new System.EventHandler(this.txtTOA_Enter);
            //
            // txtTOB
            //
            this.txtTOB.BorderStyle = BorderStyle.FixedSingle;
            this.txtTOB.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.txtTOB.Location = new Point(175, 3);
            this.txtTOB.Name = "txtTOB";
            this.txtTOB.Size = new Size(38, 21);
            this.txtTOB.TabIndex = 22;
            this.txtTOB.TextChanged += new System.EventHandler(this.OnTimeoutTextboxChanged);
            this.txtTOB.Enter += new System.EventHandler(this.txtTOB_Enter);
            //
            // dgvGKrecords
            //
            this.dgvGKrecords.AllowUserToAddRows = false;
            this.dgvGKrecords.AllowUserToDeleteRows = false;
            this.dgvGKrecords.AllowUserToResizeRows = false;
            gkRecordsAlternatingStyle.BackColor = Color.AliceBlue;
            gkRecordsAlternatingStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkRecordsAlternatingStyle.ForeColor = Color.Black;
            gkRecordsAlternatingStyle.NullValue = null;
            gkRecordsAlternatingStyle.SelectionBackColor = Color.SkyBlue;
            gkRecordsAlternatingStyle.SelectionForeColor = Color.Black;
            this.dgvGKrecords.AlternatingRowsDefaultCellStyle = gkRecordsAlternatingStyle;
            this.dgvGKrecords.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvGKrecords.BackgroundColor = Color.White;
            this.dgvGKrecords.BorderStyle = BorderStyle.None;
            this.dgvGKrecords.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvGKrecords.Columns.AddRange(new DataGridViewColumn[] {
                this.DataGridViewTextBoxColumn37,
                this.DataGridViewTextBoxColumn38,
                this.DataGridViewTextBoxColumn39,
                this.DataGridViewTextBoxColumn40,
                this.DataGridViewTextBoxColumn41,
                this.DataGridViewTextBoxColumn42});
            gkRecordsCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            gkRecordsCellStyle.BackColor = Color.White;
            gkRecordsCellStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkRecordsCellStyle.ForeColor = Color.Black;
            gkRecordsCellStyle.SelectionBackColor = Color.SkyBlue;
            gkRecordsCellStyle.SelectionForeColor = Color.Black;
            gkRecordsCellStyle.WrapMode = DataGridViewTriState.False;
            this.dgvGKrecords.DefaultCellStyle = gkRecordsCellStyle;
            this.dgvGKrecords.Dock = DockStyle.Top;
            this.dgvGKrecords.EditMode = DataGridViewEditMode.EditOnEnter;
            this.dgvGKrecords.Location = new Point(0, 21);
            this.dgvGKrecords.MultiSelect = false;
            this.dgvGKrecords.Name = "dgvGKrecords";
            this.dgvGKrecords.RowHeadersVisible = false;
            gkRecordsRowsStyle.BackColor = Color.White;
            gkRecordsRowsStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkRecordsRowsStyle.ForeColor = Color.Black;
            gkRecordsRowsStyle.SelectionBackColor = Color.SkyBlue;
            gkRecordsRowsStyle.SelectionForeColor = Color.Black;
            this.dgvGKrecords.RowsDefaultCellStyle = gkRecordsRowsStyle;
            this.dgvGKrecords.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            this.dgvGKrecords.Size = new Size(221, 93);
            this.dgvGKrecords.TabIndex = 9;
            this.dgvGKrecords.MouseUp += new MouseEventHandler(this.dgvGKrecords_MouseUp);
            //
            // DataGridViewTextBoxColumn37
            //
            this.DataGridViewTextBoxColumn37.HeaderText = "GKA";
            this.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37";
            this.DataGridViewTextBoxColumn37.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn37.ToolTipText = "Goalkeeper A";
            //
            // DataGridViewTextBoxColumn38
            //
            this.DataGridViewTextBoxColumn38.HeaderText = "MIP";
            this.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38";
            this.DataGridViewTextBoxColumn38.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn38.ToolTipText = "Minutes in play [mmss]";
            //
            // DataGridViewTextBoxColumn39
            //
            this.DataGridViewTextBoxColumn39.HeaderText = "GA";
            this.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39";
            this.DataGridViewTextBoxColumn39.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn39.ToolTipText = "Goals against";
            //
            // DataGridViewTextBoxColumn40
            //
            this.DataGridViewTextBoxColumn40.HeaderText = "GKB";
            this.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40";
            this.DataGridViewTextBoxColumn40.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn40.ToolTipText = "Goalkeeper B";
            //
            // DataGridViewTextBoxColumn41
            //
            this.DataGridViewTextBoxColumn41.HeaderText = "MIP";
            this.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41";
            this.DataGridViewTextBoxColumn41.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn41.ToolTipText = "Minutes in play [mmss]";
            //
            // DataGridViewTextBoxColumn42
            //
            this.DataGridViewTextBoxColumn42.HeaderText = "GA";
            this.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42";
            this.DataGridViewTextBoxColumn42.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn42.ToolTipText = "Goals against";
            //
            // pGkRecordsTop
            //
            this.pGkRecordsTop.Controls.Add(this.lblGkRecordsHeader);
            this.pGkRecordsTop.Dock = DockStyle.Top;
            this.pGkRecordsTop.Location = new Point(0, 0);
            this.pGkRecordsTop.Name = "pGkRecordsTop";
            this.pGkRecordsTop.Size = new Size(221, 21);
            this.pGkRecordsTop.TabIndex = 32;
            //
            // lblGkRecordsHeader
            //
            this.lblGkRecordsHeader.Dock = DockStyle.Left;
            this.lblGkRecordsHeader.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.lblGkRecordsHeader.Location = new Point(0, 0);
            this.lblGkRecordsHeader.Name = "lblGkRecordsHeader";
            this.lblGkRecordsHeader.Size = new Size(188, 21);
            this.lblGkRecordsHeader.TabIndex = 13;
            this.lblGkRecordsHeader.Text = "Goalkeepers records";
            this.lblGkRecordsHeader.TextAlign = ContentAlignment.MiddleLeft;
            //
            // GroupBox1
            //
            this.GroupBox1.Controls.Add(this.lblLivescoreLog);
            this.GroupBox1.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.GroupBox1.Location = new Point(1030, 3);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new Size(109, 85);
            this.GroupBox1.TabIndex = 34;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Livescore";
            //
            // lblLivescoreLog
            //
            this.lblLivescoreLog.Dock = DockStyle.Fill;
            this.lblLivescoreLog.Location = new Point(3, 17);
            this.lblLivescoreLog.Name = "lblLivescoreLog";
            this.lblLivescoreLog.Size = new Size(103, 65);
            this.lblLivescoreLog.TabIndex = 0;
            //
            // Panel3
            //
            this.Panel3.Controls.Add(this.dgvSaves);
            this.Panel3.Controls.Add(this.pSavesTop);
            this.Panel3.Location = new Point(385, 3);
            this.Panel3.Name = "Panel3";
            this.Panel3.Size = new Size(253, 183);
            this.Panel3.TabIndex = 35;
            //
            // pSavesTop
            //
            this.pSavesTop.Controls.Add(this.btnLockGkSaves);
            this.pSavesTop.Controls.Add(this.lblSavesHeader);
            this.pSavesTop.Dock = DockStyle.Top;
            this.pSavesTop.Location = new Point(0, 0);
            this.pSavesTop.Name = "pSavesTop";
            this.pSavesTop.Size = new Size(253, 18);
            this.pSavesTop.TabIndex = 13;
            //
            // btnLockGkSaves
            //
            this.btnLockGkSaves.Dock = DockStyle.Right;
            this.btnLockGkSaves.FlatAppearance.BorderSize = 0;
            this.btnLockGkSaves.FlatAppearance.MouseOverBackColor = Color.Yellow;
            this.btnLockGkSaves.FlatStyle = FlatStyle.Flat;
            this.btnLockGkSaves.ImageIndex = 10;
            this.btnLockGkSaves.Location = new Point(203, 0);
            this.btnLockGkSaves.Name = "btnLockGkSaves";
            this.btnLockGkSaves.Size = new Size(50, 18);
            this.btnLockGkSaves.TabIndex = 13;
            this.btnLockGkSaves.UseVisualStyleBackColor = true;
            //
            // lblSavesHeader
            //
            this.lblSavesHeader.Dock = DockStyle.Left;
            this.lblSavesHeader.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.lblSavesHeader.Location = new Point(0, 0);
            this.lblSavesHeader.Name = "lblSavesHeader";
            this.lblSavesHeader.Size = new Size(170, 18);
            this.lblSavesHeader.TabIndex = 12;
            this.lblSavesHeader.Text = "Saves";
            this.lblSavesHeader.TextAlign = ContentAlignment.MiddleLeft;
            //
            // Panel1
            //
            this.Panel1.Controls.Add(this.dgvGameSummary);
            this.Panel1.Controls.Add(this.pGameSummaryTop);
            this.Panel1.Location = new Point(3, 3);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new Size(376, 183);
            this.Panel1.TabIndex = 35;
            //
            // dgvGameSummary
            //
            this.dgvGameSummary.AllowUserToAddRows = false;
            this.dgvGameSummary.AllowUserToDeleteRows = false;
            this.dgvGameSummary.AllowUserToResizeRows = false;
            summaryAlternatingStyle.BackColor = Color.AliceBlue;
            summaryAlternatingStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            summaryAlternatingStyle.ForeColor = Color.Black;
            summaryAlternatingStyle.NullValue = null;
            summaryAlternatingStyle.SelectionBackColor = Color.SkyBlue;
            summaryAlternatingStyle.SelectionForeColor = Color.Black;
            this.dgvGameSummary.AlternatingRowsDefaultCellStyle = summaryAlternatingStyle;
            this.dgvGameSummary.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvGameSummary.BackgroundColor = Color.White;
            this.dgvGameSummary.BorderStyle = BorderStyle.None;
            this.dgvGameSummary.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvGameSummary.Columns.AddRange(new DataGridViewColumn[] {
                this.Column31,
                this.Column32,
                this.Column33,
                this.Column34,
                this.Column35,
                this.Column36});
            summaryCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            summaryCellStyle.BackColor = Color.White;
            summaryCellStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            summaryCellStyle.ForeColor = Color.Black;
            summaryCellStyle.SelectionBackColor = Color.SkyBlue;
            summaryCellStyle.SelectionForeColor = Color.Black;
            summaryCellStyle.WrapMode = DataGridViewTriState.False;
            this.dgvGameSummary.DefaultCellStyle = summaryCellStyle;
            this.dgvGameSummary.Dock = DockStyle.Fill;
            this.dgvGameSummary.EditMode = DataGridViewEditMode.EditOnEnter;
            this.dgvGameSummary.Location = new Point(0, 18);
            this.dgvGameSummary.MultiSelect = false;
            this.dgvGameSummary.Name = "dgvGameSummary";
            this.dgvGameSummary.RowHeadersVisible = false;
            summaryRowsStyle.BackColor = Color.White;
            summaryRowsStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            summaryRowsStyle.ForeColor = Color.Black;
            summaryRowsStyle.SelectionBackColor = Color.SkyBlue;
            summaryRowsStyle.SelectionForeColor = Color.Black;
            this.dgvGameSummary.RowsDefaultCellStyle = summaryRowsStyle;
            this.dgvGameSummary.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            this.dgvGameSummary.Size = new Size(376, 165);
            this.dgvGameSummary.TabIndex = 2;
            //
            // Column31
            //
            this.Column31.HeaderText = "Period";
            this.Column31.Name = "Column31";
            this.Column31.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column31.ToolTipText = "Period";
            //
            // Column32
            //
            goalsColumnStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            this.Column32.DefaultCellStyle = goalsColumnStyle;
            this.Column32.HeaderText = "G A:B";
            this.Column32.Name = "Column32";
            this.Column32.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column32.ToolTipText = "Goals A:B";
            //
            // Column33
            //
            sogColumnStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            this.Column33.DefaultCellStyle = sogColumnStyle;
            this.Column33.HeaderText = "SOG A:B";
            this.Column33.Name = "Column33";
            this.Column33.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column33.ToolTipText = "Shots on goal A:B";
            //
            // Column34
            //
            pimColumnStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            this.Column34.DefaultCellStyle = pimColumnStyle;
            this.Column34.HeaderText = "PIM A:B";
            this.Column34.Name = "Column34";
            this.Column34.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column34.ToolTipText = "Penalties in minutes A:B";
            //
            // Column35
            //
            ppgfColumnStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            this.Column35.DefaultCellStyle = ppgfColumnStyle;
            this.Column35.HeaderText = "PPGF A:B";
            this.Column35.Name = "Column35";
            this.Column35.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column35.ToolTipText = "PowerPlay goals for A:B";
            //
            // Column36
            //
            shgfColumnStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            this.Column36.DefaultCellStyle = shgfColumnStyle;
            this.Column36.HeaderText = "SHGF A:B";
            this.Column36.Name = "Column36";
            this.Column36.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.Column36.ToolTipText = "Short-handed goals for A:B";
            //
            // pGameSummaryTop
            //
            this.pGameSummaryTop.Controls.Add(this.lblGameSummaryHeader);
            this.pGameSummaryTop.Dock = DockStyle.Top;
            this.pGameSummaryTop.Location = new Point(0, 0);
            this.pGameSummaryTop.Name = "pGameSummaryTop";
            this.pGameSummaryTop.Size = new Size(376, 18);
            this.pGameSummaryTop.TabIndex = 12;
            //
            // lblGameSummaryHeader
            //
            this.lblGameSummaryHeader.Dock = DockStyle.Left;
            this.lblGameSummaryHeader.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.lblGameSummaryHeader.Location = new Point(0, 0);
            this.lblGameSummaryHeader.Name = "lblGameSummaryHeader";
            this.lblGameSummaryHeader.Size = new Size(236, 18);
            this.lblGameSummaryHeader.TabIndex = 11;
            this.lblGameSummaryHeader.Text = "Game summary";
            this.lblGameSummaryHeader.TextAlign = ContentAlignment.MiddleLeft;
            //
            // lblGkChangesHEader
            //
            this.lblGkChangesHEader.Dock = DockStyle.Top;
            this.lblGkChangesHEader.Font = new Font("Tahoma", 8.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.lblGkChangesHEader.Location = new Point(0, 0);
            this.lblGkChangesHEader.Name = "lblGkChangesHEader";
            this.lblGkChangesHEader.Size = new Size(153, 21);
            this.lblGkChangesHEader.TabIndex = 37;
            this.lblGkChangesHEader.Text = "Goalkeepers changes";
            this.lblGkChangesHEader.TextAlign = ContentAlignment.MiddleLeft;
            //
            // gboxQuickSoG
            //
            this.gboxQuickSoG.Controls.Add(this.chkBAutoReset);
            this.gboxQuickSoG.Controls.Add(this.flpQuickSogPeriodButtons);
            this.gboxQuickSoG.Controls.Add(this.Label41);
            this.gboxQuickSoG.Controls.Add(this.Label39);
            this.gboxQuickSoG.Controls.Add(this.numSogAway);
            this.gboxQuickSoG.Controls.Add(this.numSogHome);
            this.gboxQuickSoG.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.gboxQuickSoG.Location = new Point(1030, 88);
            this.gboxQuickSoG.Name = "gboxQuickSoG";
            this.gboxQuickSoG.Size = new Size(225, 104);
            this.gboxQuickSoG.TabIndex = 38;
            this.gboxQuickSoG.TabStop = false;
            this.gboxQuickSoG.Text = "Quick SoG";
            //
            // chkBAutoReset
            //
            this.chkBAutoReset.AutoSize = true;
            this.chkBAutoReset.Location = new Point(146, 29);
            this.chkBAutoReset.Name = "chkBAutoReset";
            this.chkBAutoReset.Size = new Size(80, 17);
            this.chkBAutoReset.TabIndex = 7;
            this.chkBAutoReset.Text = "Auto Reset";
            this.chkBAutoReset.UseVisualStyleBackColor = true;
            //
            // flpQuickSogPeriodButtons
            //
            this.flpQuickSogPeriodButtons.Dock = DockStyle.Bottom;
            this.flpQuickSogPeriodButtons.Location = new Point(3, 58);
            this.flpQuickSogPeriodButtons.Name = "flpQuickSogPeriodButtons";
            this.flpQuickSogPeriodButtons.Size = new Size(219, 43);
            this.flpQuickSogPeriodButtons.TabIndex = 6;
            //
            // Label41
            //
            this.Label41.AutoSize = true;
            this.Label41.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label41.ForeColor = Color.Gray;
            this.Label41.Location = new Point(84, 12);
            this.Label41.Name = "Label41";
            this.Label41.Size = new Size(43, 13);
            this.Label41.TabIndex = 5;
            this.Label41.Text = "TEAM B";
            //
            // Label39
            //
            this.Label39.AutoSize = true;
            this.Label39.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Label39.ForeColor = Color.Gray;
            this.Label39.Location = new Point(6, 12);
            this.Label39.Name = "Label39";
            this.Label39.Size = new Size(44, 13);
            this.Label39.TabIndex = 4;
            this.Label39.Text = "TEAM A";
            //
            // numSogAway
            //
            this.numSogAway.Font = new Font("Tahoma", 14.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.numSogAway.Location = new Point(79, 25);
            this.numSogAway.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
            this.numSogAway.Name = "numSogAway";
            this.numSogAway.Size = new Size(60, 30);
            this.numSogAway.TabIndex = 1;
            this.numSogAway.TextAlign = HorizontalAlignment.Center;
            //
            // numSogHome
            //
            this.numSogHome.Font = new Font("Tahoma", 14.25F, FontStyle.Bold, GraphicsUnit.Point, 0);
            this.numSogHome.Location = new Point(3, 25);
            this.numSogHome.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
            this.numSogHome.Name = "numSogHome";
            this.numSogHome.Size = new Size(60, 30);
            this.numSogHome.TabIndex = 0;
            this.numSogHome.TextAlign = HorizontalAlignment.Center;
            //
            // panel2
            //
            this.panel2.Controls.Add(this.btnGoalkeeperChangeWizard);
            this.panel2.Controls.Add(this.dgvGKchanges);
            this.panel2.Controls.Add(this.panel4);
            this.panel2.Location = new Point(871, 0);
            this.panel2.Name = "panel2";
            this.panel2.Size = new Size(153, 201);
            this.panel2.TabIndex = 40;
            //
            // btnGoalkeeperChangeWizard
            //
            this.btnGoalkeeperChangeWizard.BackColor = SystemColors.Control;
            this.btnGoalkeeperChangeWizard.Dock = DockStyle.Top;
            this.btnGoalkeeperChangeWizard.FlatAppearance.BorderColor = SystemColors.ControlDark;
            this.btnGoalkeeperChangeWizard.FlatAppearance.MouseDownBackColor = Color.Gold;
            this.btnGoalkeeperChangeWizard.FlatAppearance.MouseOverBackColor = Color.SkyBlue;
            this.btnGoalkeeperChangeWizard.FlatStyle = FlatStyle.Flat;
            this.btnGoalkeeperChangeWizard.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.btnGoalkeeperChangeWizard.IconChar = IconChar.Sync;
            this.btnGoalkeeperChangeWizard.IconColor = Color.Black;
            this.btnGoalkeeperChangeWizard.IconFont = IconFont.Auto;
            this.btnGoalkeeperChangeWizard.IconSize = 24;
            this.btnGoalkeeperChangeWizard.ImageAlign = ContentAlignment.TopCenter;
            this.btnGoalkeeperChangeWizard.Location = new Point(0, 146);
            this.btnGoalkeeperChangeWizard.Margin = new Padding(0);
            this.btnGoalkeeperChangeWizard.Name = "btnGoalkeeperChangeWizard";
            this.btnGoalkeeperChangeWizard.Size = new Size(153, 52);
            this.btnGoalkeeperChangeWizard.TabIndex = 41;
            this.btnGoalkeeperChangeWizard.Text = "Goalkeeper change";
            this.btnGoalkeeperChangeWizard.TextImageRelation = TextImageRelation.ImageAboveText;
            this.btnGoalkeeperChangeWizard.UseVisualStyleBackColor = false;
            this.btnGoalkeeperChangeWizard.Click += new System.EventHandler(this.btnGoalkeeperChangeWizard_Click);
            //
            // panel4
            //
            this.panel4.Controls.Add(this.lblGkChangesHEader);
            this.panel4.Dock = DockStyle.Top;
            this.panel4.Location = new Point(0, 0);
            this.panel4.Name = "panel4";
            this.panel4.Size = new Size(153, 21);
            this.panel4.TabIndex = 40;
            //
            // butGenericHighlight
            //
            this.butGenericHighlight.BackColor = SystemColors.Control;
            this.butGenericHighlight.Dock = DockStyle.Fill;
            this.butGenericHighlight.FlatAppearance.BorderColor = SystemColors.ControlDark;
            this.butGenericHighlight.FlatAppearance.MouseDownBackColor = Color.Gold;
            this.butGenericHighlight.FlatAppearance.MouseOverBackColor = Color.SkyBlue;
            this.butGenericHighlight.FlatStyle = FlatStyle.Flat;
            this.butGenericHighlight.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.butGenericHighlight.IconChar = IconChar.Highlighter;
            this.butGenericHighlight.IconColor = Color.Black;
            this.butGenericHighlight.IconFont = IconFont.Auto;
            this.butGenericHighlight.IconSize = 24;
            this.butGenericHighlight.Location = new Point(3, 17);
            this.butGenericHighlight.Margin = new Padding(0);
            this.butGenericHighlight.Name = "butGenericHighlight";
            this.butGenericHighlight.Size = new Size(105, 54);
            this.butGenericHighlight.TabIndex = 42;
            this.butGenericHighlight.Tag = "HIGHLIGHT";
            this.butGenericHighlight.Text = "Highlight markieren";
            this.butGenericHighlight.TextAlign = ContentAlignment.BottomCenter;
            this.butGenericHighlight.TextImageRelation = TextImageRelation.ImageAboveText;
            this.butGenericHighlight.UseVisualStyleBackColor = false;
            this.butGenericHighlight.Click += new System.EventHandler(this.butGenericHighlight_Click);
            //
            // groupBox2
            //
            this.groupBox2.Controls.Add(this.butGenericHighlight);
            this.groupBox2.Controls.Add(this.proProgress);
            this.groupBox2.Location = new Point(1145, 4);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new Size(111, 84);
            this.groupBox2.TabIndex = 43;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Highlights";
            //
            // proProgress
            //
            this.proProgress.Dock = DockStyle.Bottom;
            this.proProgress.Location = new Point(3, 71);
            this.proProgress.Maximum = 4;
            this.proProgress.Name = "proProgress";
            this.proProgress.Size = new Size(105, 10);
            this.proProgress.TabIndex = 67;
            this.proProgress.Value = 4;
            this.proProgress.Visible = false;
            //
            // dgvGKchanges
            //
            this.dgvGKchanges.AllowUserToAddRows = false;
            this.dgvGKchanges.AllowUserToDeleteRows = false;
            this.dgvGKchanges.AllowUserToResizeRows = false;
            gkChangesAlternatingStyle.BackColor = Color.AliceBlue;
            gkChangesAlternatingStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkChangesAlternatingStyle.ForeColor = Color.Black;
            gkChangesAlternatingStyle.NullValue = null;
            gkChangesAlternatingStyle.SelectionBackColor = Color.SkyBlue;
            gkChangesAlternatingStyle.SelectionForeColor = Color.Black;
            this.dgvGKchanges.AlternatingRowsDefaultCellStyle = gkChangesAlternatingStyle;
            this.dgvGKchanges.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvGKchanges.BackgroundColor = Color.White;
            this.dgvGKchanges.BorderStyle = BorderStyle.None;
            gkChangesHeaderStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
            gkChangesHeaderStyle.BackColor = SystemColors.Control;
            gkChangesHeaderStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkChangesHeaderStyle.ForeColor = Color.Black;
            gkChangesHeaderStyle.SelectionBackColor = Color.SkyBlue;
            gkChangesHeaderStyle.SelectionForeColor = Color.Black;
            gkChangesHeaderStyle.WrapMode = DataGridViewTriState.True;
            this.dgvGKchanges.ColumnHeadersDefaultCellStyle = gkChangesHeaderStyle;
            this.dgvGKchanges.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvGKchanges.Columns.AddRange(new DataGridViewColumn[] {
                this.DataGridViewTextBoxColumn44,
                this.DataGridViewTextBoxColumn43,
                this.DataGridViewTextBoxColumn46});
            gkChangesCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            gkChangesCellStyle.BackColor = Color.White;
            gkChangesCellStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkChangesCellStyle.ForeColor = Color.Black;
            gkChangesCellStyle.SelectionBackColor = Color.SkyBlue;
            gkChangesCellStyle.SelectionForeColor = Color.Black;
            gkChangesCellStyle.WrapMode = DataGridViewTriState.False;
            this.dgvGKchanges.DefaultCellStyle = gkChangesCellStyle;
            this.dgvGKchanges.Dock = DockStyle.Top;
            this.dgvGKchanges.EditMode = DataGridViewEditMode.EditOnEnter;
            this.dgvGKchanges.Location = new Point(0, 21);
            this.dgvGKchanges.Margin = new Padding(0);
            this.dgvGKchanges.MultiSelect = false;
            this.dgvGKchanges.Name = "dgvGKchanges";
            this.dgvGKchanges.RowHeadersVisible = false;
            gkChangesRowsStyle.BackColor = Color.White;
            gkChangesRowsStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            gkChangesRowsStyle.ForeColor = Color.Black;
            gkChangesRowsStyle.SelectionBackColor = Color.SkyBlue;
            gkChangesRowsStyle.SelectionForeColor = Color.Black;
            this.dgvGKchanges.RowsDefaultCellStyle = gkChangesRowsStyle;
            this.dgvGKchanges.ScrollBars = ScrollBars.Vertical;
            this.dgvGKchanges.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            this.dgvGKchanges.Size = new Size(153, 125);
            this.dgvGKchanges.TabIndex = 36;
            //
            // DataGridViewTextBoxColumn44
            //
            this.DataGridViewTextBoxColumn44.HeaderText = "Time";
            this.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44";
            this.DataGridViewTextBoxColumn44.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn44.ToolTipText = "Time [mmss]";
            //
            // DataGridViewTextBoxColumn43
            //
            this.DataGridViewTextBoxColumn43.HeaderText = "GKA";
            this.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43";
            this.DataGridViewTextBoxColumn43.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn43.ToolTipText = "Goalkeeper A";
            //
            // DataGridViewTextBoxColumn46
            //
            this.DataGridViewTextBoxColumn46.HeaderText = "GKB";
            this.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46";
            this.DataGridViewTextBoxColumn46.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn46.ToolTipText = "Goalkeeper B";
            //
            // dgvSaves
            //
            this.dgvSaves.AllowUserToAddRows = false;
            this.dgvSaves.AllowUserToDeleteRows = false;
            this.dgvSaves.AllowUserToResizeRows = false;
            savesAlternatingStyle.BackColor = Color.AliceBlue;
            savesAlternatingStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            savesAlternatingStyle.ForeColor = Color.Black;
            savesAlternatingStyle.NullValue = null;
            savesAlternatingStyle.SelectionBackColor = Color.SkyBlue;
            savesAlternatingStyle.SelectionForeColor = Color.Black;
            this.dgvSaves.AlternatingRowsDefaultCellStyle = savesAlternatingStyle;
            this.dgvSaves.AssignedGoalkeepers = null;
            this.dgvSaves.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvSaves.BackgroundColor = Color.White;
            this.dgvSaves.BorderStyle = BorderStyle.None;
            this.dgvSaves.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvSaves.Columns.AddRange(new DataGridViewColumn[] {
                this.DataGridViewTextBoxColumn31,
                this.DataGridViewTextBoxColumn32,
                this.DataGridViewTextBoxColumn33,
                this.DataGridViewTextBoxColumn34,
                this.DataGridViewTextBoxColumn35,
                this.DataGridViewTextBoxColumn36});
            savesCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
            savesCellStyle.BackColor = Color.White;
            savesCellStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            savesCellStyle.ForeColor = Color.Black;
            savesCellStyle.SelectionBackColor = Color.SkyBlue;
            savesCellStyle.SelectionForeColor = Color.Black;
            savesCellStyle.WrapMode = DataGridViewTriState.False;
            this.dgvSaves.DefaultCellStyle = savesCellStyle;
            this.dgvSaves.Dock = DockStyle.Fill;
            this.dgvSaves.EditMode = DataGridViewEditMode.EditOnEnter;
            this.dgvSaves.Location = new Point(0, 18);
            this.dgvSaves.MultiSelect = false;
            this.dgvSaves.Name = "dgvSaves";
            this.dgvSaves.RowHeadersVisible = false;
            savesRowsStyle.BackColor = Color.White;
            savesRowsStyle.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            savesRowsStyle.ForeColor = Color.Black;
            savesRowsStyle.SelectionBackColor = Color.SkyBlue;
            savesRowsStyle.SelectionForeColor = Color.Black;
            this.dgvSaves.RowsDefaultCellStyle = savesRowsStyle;
            this.dgvSaves.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            this.dgvSaves.Size = new Size(253, 165);
            this.dgvSaves.TabIndex = 8;
            this.dgvSaves.MouseUp += new MouseEventHandler(this.dgvSaves_MouseUp);
            //
            // DataGridViewTextBoxColumn31
            //
            this.DataGridViewTextBoxColumn31.HeaderText = "GKA1";
            this.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31";
            this.DataGridViewTextBoxColumn31.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn31.ToolTipText = "Goalkeeper A1";
            //
            // DataGridViewTextBoxColumn32
            //
            this.DataGridViewTextBoxColumn32.HeaderText = "GKA2";
            this.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32";
            this.DataGridViewTextBoxColumn32.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn32.ToolTipText = "Goalkeeper A2";
            //
            // DataGridViewTextBoxColumn33
            //
            this.DataGridViewTextBoxColumn33.HeaderText = "EGA";
            this.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33";
            this.DataGridViewTextBoxColumn33.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn33.ToolTipText = "Emergency Goalkeeper A";
            //
            // DataGridViewTextBoxColumn34
            //
            this.DataGridViewTextBoxColumn34.HeaderText = "GKB1";
            this.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34";
            this.DataGridViewTextBoxColumn34.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn34.ToolTipText = "Goalkeeper B1";
            //
            // DataGridViewTextBoxColumn35
            //
            this.DataGridViewTextBoxColumn35.HeaderText = "GKB2";
            this.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35";
            this.DataGridViewTextBoxColumn35.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn35.ToolTipText = "Goalkeeper B2";
            //
            // DataGridViewTextBoxColumn36
            //
            this.DataGridViewTextBoxColumn36.HeaderText = "EGB";
            this.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36";
            this.DataGridViewTextBoxColumn36.SortMode = DataGridViewColumnSortMode.NotSortable;
            this.DataGridViewTextBoxColumn36.ToolTipText = "Emergency Goalkeeper B";
            //
            // GameSummaryPanel
            //
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.GroupBox1);
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.gboxQuickSoG);
            this.Controls.Add(this.Panel3);
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.pGkRecords);
            this.Font = new Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, 0);
            this.Name = "GameSummaryPanel";
            this.Size = new Size(1261, 230);
            this.pGkRecords.ResumeLayout(false);
            this.pTimeout.ResumeLayout(false);
            this.pTimeout.PerformLayout();
            ((ISupportInitialize)this.dgvGKrecords).EndInit();
            this.pGkRecordsTop.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.Panel3.ResumeLayout(false);
            this.pSavesTop.ResumeLayout(false);
            this.Panel1.ResumeLayout(false);
            ((ISupportInitialize)this.dgvGameSummary).EndInit();
            this.pGameSummaryTop.ResumeLayout(false);
            this.gboxQuickSoG.ResumeLayout(false);
            this.gboxQuickSoG.PerformLayout();
            ((ISupportInitialize)this.numSogAway).EndInit();
            ((ISupportInitialize)this.numSogHome).EndInit();
            this.panel2.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            this.groupBox2.ResumeLayout(false);
            ((ISupportInitialize)this.dgvGKchanges).EndInit();
            ((ISupportInitialize)this.dgvSaves).EndInit();
            this.ResumeLayout(false);
        }
    }
}
