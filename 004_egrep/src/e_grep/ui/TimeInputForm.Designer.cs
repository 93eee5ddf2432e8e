namespace e_grep.ui
{
    partial class TimeInputForm
    {
        /// <summary>
        /// Erforderliche Designervariable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary> 
        /// Verwendete Ressourcen bereinigen.
        /// </summary>
        /// <param name="disposing">True, wenn verwaltete Ressourcen gelöscht werden sollen; andernfalls False.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Vom Windows Form-Designer generierter Code

        /// <summary>
        /// Erforderliche Methode für die Designerunterstützung.
        /// Der Inhalt der Methode darf nicht mit dem Code-Editor geändert werden.
        /// </summary>
        private void InitializeComponent()
        {
            this.lblHeader = new System.Windows.Forms.Label();
            this.txtRelativeTime = new System.Windows.Forms.TextBox();
            this.lblRelativeUpcount = new System.Windows.Forms.Label();
            this.lblRelativeDowncount = new System.Windows.Forms.Label();
            this.lblRelativeArrowRight = new System.Windows.Forms.Label();
            this.lblRelativeArrowLeft = new System.Windows.Forms.Label();
            this.lisPeriod = new System.Windows.Forms.ListBox();
            this.label10 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.txtAbsoluteUp = new System.Windows.Forms.TextBox();
            this.lblAbsoluteUpcount = new System.Windows.Forms.Label();
            this.lblInfozeile = new System.Windows.Forms.Label();
            this.pContainer = new System.Windows.Forms.Panel();
            this.btnTwOk = new FontAwesome.Sharp.IconButton();
            this.btnTwAutoFillEndTime = new FontAwesome.Sharp.IconButton();
            this.btnTwAutoFillLivetime = new FontAwesome.Sharp.IconButton();
            this.btnTwCancel = new FontAwesome.Sharp.IconButton();
            this.lblAbsoluteTimeHeader = new System.Windows.Forms.Label();
            this.pAbsoluteTime = new System.Windows.Forms.Panel();
            this.lblPeriodHeader = new System.Windows.Forms.Label();
            this.pPeriod = new System.Windows.Forms.Panel();
            this.pRelativeTime = new System.Windows.Forms.Panel();
            this.lblRelativeTimeHeader = new System.Windows.Forms.Label();
            this.pContainer.SuspendLayout();
            this.pAbsoluteTime.SuspendLayout();
            this.pPeriod.SuspendLayout();
            this.pRelativeTime.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.lblHeader.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(0, 0);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(687, 26);
            this.lblHeader.TabIndex = 1;
            this.lblHeader.Text = "Zeiteingabe-Assistent";
            this.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtRelativeTime
            // 
            this.txtRelativeTime.BackColor = System.Drawing.Color.White;
            this.txtRelativeTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtRelativeTime.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtRelativeTime.Location = new System.Drawing.Point(25, 22);
            this.txtRelativeTime.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtRelativeTime.Name = "txtRelativeTime";
            this.txtRelativeTime.Size = new System.Drawing.Size(100, 40);
            this.txtRelativeTime.TabIndex = 1;
            this.txtRelativeTime.Text = "0000";
            this.txtRelativeTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.txtRelativeTime.TextChanged += new System.EventHandler(this.txtRelativeTime_TextChanged);
            // 
            // lblRelativeUpcount
            // 
            this.lblRelativeUpcount.ForeColor = System.Drawing.Color.Gray;
            this.lblRelativeUpcount.Location = new System.Drawing.Point(25, 5);
            this.lblRelativeUpcount.Name = "lblRelativeUpcount";
            this.lblRelativeUpcount.Size = new System.Drawing.Size(100, 17);
            this.lblRelativeUpcount.TabIndex = 2;
            this.lblRelativeUpcount.Text = "aufwärts";
            this.lblRelativeUpcount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblRelativeDowncount
            // 
            this.lblRelativeDowncount.ForeColor = System.Drawing.Color.Gray;
            this.lblRelativeDowncount.Location = new System.Drawing.Point(25, 61);
            this.lblRelativeDowncount.Name = "lblRelativeDowncount";
            this.lblRelativeDowncount.Size = new System.Drawing.Size(100, 17);
            this.lblRelativeDowncount.TabIndex = 3;
            this.lblRelativeDowncount.Text = "abwärts";
            this.lblRelativeDowncount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblRelativeArrowRight
            // 
            this.lblRelativeArrowRight.Image = ((System.Drawing.Image)(Icons.Arrow___Up));
            this.lblRelativeArrowRight.Location = new System.Drawing.Point(126, 22);
            this.lblRelativeArrowRight.Name = "lblRelativeArrowRight";
            this.lblRelativeArrowRight.Size = new System.Drawing.Size(23, 39);
            this.lblRelativeArrowRight.TabIndex = 5;
            // 
            // lblRelativeArrowLeft
            // 
            this.lblRelativeArrowLeft.Image = ((System.Drawing.Image)(Icons.Arrow___Down));
            this.lblRelativeArrowLeft.Location = new System.Drawing.Point(5, 21);
            this.lblRelativeArrowLeft.Name = "lblRelativeArrowLeft";
            this.lblRelativeArrowLeft.Size = new System.Drawing.Size(22, 40);
            this.lblRelativeArrowLeft.TabIndex = 7;
            // 
            // lisPeriod
            // 
            this.lisPeriod.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lisPeriod.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lisPeriod.FormattingEnabled = true;
            this.lisPeriod.IntegralHeight = false;
            this.lisPeriod.ItemHeight = 25;
            this.lisPeriod.Items.AddRange(new object[] {
            "1",
            "2",
            "3",
            "OT-1",
            "OT-2",
            "OT-3"});
            this.lisPeriod.Location = new System.Drawing.Point(0, 0);
            this.lisPeriod.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.lisPeriod.Name = "lisPeriod";
            this.lisPeriod.Size = new System.Drawing.Size(114, 211);
            this.lisPeriod.TabIndex = 1;
            this.lisPeriod.SelectedIndexChanged += new System.EventHandler(this.lisPeriod_SelectedIndexChanged);
            // 
            // label10
            // 
            this.label10.Image = ((System.Drawing.Image)(Icons.Arrow___Up));
            this.label10.Location = new System.Drawing.Point(138, 21);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(20, 41);
            this.label10.TabIndex = 8;
            // 
            // label8
            // 
            this.label8.Image = ((System.Drawing.Image)(Icons.Arrow___Up));
            this.label8.Location = new System.Drawing.Point(6, 21);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(20, 39);
            this.label8.TabIndex = 7;
            // 
            // txtAbsoluteUp
            // 
            this.txtAbsoluteUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.txtAbsoluteUp.Font = new System.Drawing.Font("Tahoma", 20.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtAbsoluteUp.ForeColor = System.Drawing.Color.Red;
            this.txtAbsoluteUp.Location = new System.Drawing.Point(32, 21);
            this.txtAbsoluteUp.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.txtAbsoluteUp.Name = "txtAbsoluteUp";
            this.txtAbsoluteUp.Size = new System.Drawing.Size(100, 40);
            this.txtAbsoluteUp.TabIndex = 2;
            this.txtAbsoluteUp.Text = "0000";
            this.txtAbsoluteUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // lblAbsoluteUpcount
            // 
            this.lblAbsoluteUpcount.ForeColor = System.Drawing.Color.Gray;
            this.lblAbsoluteUpcount.Location = new System.Drawing.Point(32, 5);
            this.lblAbsoluteUpcount.Name = "lblAbsoluteUpcount";
            this.lblAbsoluteUpcount.Size = new System.Drawing.Size(100, 17);
            this.lblAbsoluteUpcount.TabIndex = 6;
            this.lblAbsoluteUpcount.Text = "aufwärts";
            this.lblAbsoluteUpcount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // lblInfozeile
            // 
            this.lblInfozeile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblInfozeile.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblInfozeile.Location = new System.Drawing.Point(12, 278);
            this.lblInfozeile.Name = "lblInfozeile";
            this.lblInfozeile.Size = new System.Drawing.Size(665, 27);
            this.lblInfozeile.TabIndex = 30;
            this.lblInfozeile.Text = "Zeit im GELBEN Feld eingeben  |  ENTER/ESC = OK ";
            this.lblInfozeile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // pContainer
            // 
            this.pContainer.BackColor = System.Drawing.Color.White;
            this.pContainer.Controls.Add(this.btnTwOk);
            this.pContainer.Controls.Add(this.btnTwAutoFillEndTime);
            this.pContainer.Controls.Add(this.btnTwAutoFillLivetime);
            this.pContainer.Controls.Add(this.btnTwCancel);
            this.pContainer.Controls.Add(this.lblAbsoluteTimeHeader);
            this.pContainer.Controls.Add(this.pAbsoluteTime);
            this.pContainer.Controls.Add(this.lblPeriodHeader);
            this.pContainer.Controls.Add(this.pPeriod);
            this.pContainer.Controls.Add(this.pRelativeTime);
            this.pContainer.Controls.Add(this.lblRelativeTimeHeader);
            this.pContainer.Controls.Add(this.lblHeader);
            this.pContainer.Controls.Add(this.lblInfozeile);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(5, 25);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(687, 307);
            this.pContainer.TabIndex = 9;
            // 
            // btnTwOk
            // 
            this.btnTwOk.BackColor = System.Drawing.SystemColors.Control;
            this.btnTwOk.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnTwOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnTwOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnTwOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnTwOk.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnTwOk.IconChar = FontAwesome.Sharp.IconChar.Check;
            this.btnTwOk.IconColor = System.Drawing.Color.Black;
            this.btnTwOk.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnTwOk.IconSize = 32;
            this.btnTwOk.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnTwOk.Location = new System.Drawing.Point(502, 64);
            this.btnTwOk.Name = "btnTwOk";
            this.btnTwOk.Size = new System.Drawing.Size(175, 36);
            this.btnTwOk.TabIndex = 61;
            this.btnTwOk.Text = "OK";
            this.btnTwOk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnTwOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnTwOk.UseVisualStyleBackColor = false;
            this.btnTwOk.Click += new System.EventHandler(this.btnTwOk_Click);
            // 
            // btnTwAutoFillEndTime
            // 
            this.btnTwAutoFillEndTime.BackColor = System.Drawing.SystemColors.Control;
            this.btnTwAutoFillEndTime.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnTwAutoFillEndTime.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnTwAutoFillEndTime.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnTwAutoFillEndTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnTwAutoFillEndTime.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnTwAutoFillEndTime.IconChar = FontAwesome.Sharp.IconChar.History;
            this.btnTwAutoFillEndTime.IconColor = System.Drawing.Color.Navy;
            this.btnTwAutoFillEndTime.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnTwAutoFillEndTime.IconSize = 32;
            this.btnTwAutoFillEndTime.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnTwAutoFillEndTime.Location = new System.Drawing.Point(502, 148);
            this.btnTwAutoFillEndTime.Name = "btnTwAutoFillEndTime";
            this.btnTwAutoFillEndTime.Size = new System.Drawing.Size(175, 36);
            this.btnTwAutoFillEndTime.TabIndex = 60;
            this.btnTwAutoFillEndTime.Text = "Auto Fill End Time";
            this.btnTwAutoFillEndTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnTwAutoFillEndTime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnTwAutoFillEndTime.UseVisualStyleBackColor = false;
            this.btnTwAutoFillEndTime.Click += new System.EventHandler(this.btnAutoFill_Click);
            // 
            // btnTwAutoFillLivetime
            // 
            this.btnTwAutoFillLivetime.BackColor = System.Drawing.SystemColors.Control;
            this.btnTwAutoFillLivetime.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnTwAutoFillLivetime.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnTwAutoFillLivetime.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnTwAutoFillLivetime.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnTwAutoFillLivetime.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnTwAutoFillLivetime.IconChar = FontAwesome.Sharp.IconChar.Stopwatch;
            this.btnTwAutoFillLivetime.IconColor = System.Drawing.Color.Red;
            this.btnTwAutoFillLivetime.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnTwAutoFillLivetime.IconSize = 32;
            this.btnTwAutoFillLivetime.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnTwAutoFillLivetime.Location = new System.Drawing.Point(502, 106);
            this.btnTwAutoFillLivetime.Name = "btnTwAutoFillLivetime";
            this.btnTwAutoFillLivetime.Size = new System.Drawing.Size(175, 36);
            this.btnTwAutoFillLivetime.TabIndex = 59;
            this.btnTwAutoFillLivetime.Text = "Auto Fill Livetime";
            this.btnTwAutoFillLivetime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnTwAutoFillLivetime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnTwAutoFillLivetime.UseVisualStyleBackColor = false;
            this.btnTwAutoFillLivetime.Click += new System.EventHandler(this.Button1_Click);
            // 
            // btnTwCancel
            // 
            this.btnTwCancel.BackColor = System.Drawing.SystemColors.Control;
            this.btnTwCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnTwCancel.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnTwCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnTwCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnTwCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnTwCancel.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnTwCancel.IconChar = FontAwesome.Sharp.IconChar.Times;
            this.btnTwCancel.IconColor = System.Drawing.Color.Black;
            this.btnTwCancel.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnTwCancel.IconSize = 32;
            this.btnTwCancel.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnTwCancel.Location = new System.Drawing.Point(502, 235);
            this.btnTwCancel.Name = "btnTwCancel";
            this.btnTwCancel.Size = new System.Drawing.Size(175, 36);
            this.btnTwCancel.TabIndex = 58;
            this.btnTwCancel.Text = "Cancel";
            this.btnTwCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnTwCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnTwCancel.UseVisualStyleBackColor = false;
            this.btnTwCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // lblAbsoluteTimeHeader
            // 
            this.lblAbsoluteTimeHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblAbsoluteTimeHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAbsoluteTimeHeader.Location = new System.Drawing.Point(302, 41);
            this.lblAbsoluteTimeHeader.Name = "lblAbsoluteTimeHeader";
            this.lblAbsoluteTimeHeader.Size = new System.Drawing.Size(177, 20);
            this.lblAbsoluteTimeHeader.TabIndex = 55;
            this.lblAbsoluteTimeHeader.Text = "Absolute Zeit";
            this.lblAbsoluteTimeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pAbsoluteTime
            // 
            this.pAbsoluteTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pAbsoluteTime.Controls.Add(this.label10);
            this.pAbsoluteTime.Controls.Add(this.txtAbsoluteUp);
            this.pAbsoluteTime.Controls.Add(this.label8);
            this.pAbsoluteTime.Controls.Add(this.lblAbsoluteUpcount);
            this.pAbsoluteTime.Location = new System.Drawing.Point(302, 64);
            this.pAbsoluteTime.Name = "pAbsoluteTime";
            this.pAbsoluteTime.Size = new System.Drawing.Size(177, 211);
            this.pAbsoluteTime.TabIndex = 54;
            // 
            // lblPeriodHeader
            // 
            this.lblPeriodHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblPeriodHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblPeriodHeader.Location = new System.Drawing.Point(182, 41);
            this.lblPeriodHeader.Name = "lblPeriodHeader";
            this.lblPeriodHeader.Size = new System.Drawing.Size(114, 20);
            this.lblPeriodHeader.TabIndex = 53;
            this.lblPeriodHeader.Text = "Spielabschnitt";
            this.lblPeriodHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // pPeriod
            // 
            this.pPeriod.Controls.Add(this.lisPeriod);
            this.pPeriod.Location = new System.Drawing.Point(182, 64);
            this.pPeriod.Name = "pPeriod";
            this.pPeriod.Size = new System.Drawing.Size(114, 211);
            this.pPeriod.TabIndex = 52;
            // 
            // pRelativeTime
            // 
            this.pRelativeTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pRelativeTime.Controls.Add(this.txtRelativeTime);
            this.pRelativeTime.Controls.Add(this.lblRelativeArrowLeft);
            this.pRelativeTime.Controls.Add(this.lblRelativeUpcount);
            this.pRelativeTime.Controls.Add(this.lblRelativeArrowRight);
            this.pRelativeTime.Controls.Add(this.lblRelativeDowncount);
            this.pRelativeTime.Location = new System.Drawing.Point(12, 64);
            this.pRelativeTime.Name = "pRelativeTime";
            this.pRelativeTime.Size = new System.Drawing.Size(164, 211);
            this.pRelativeTime.TabIndex = 51;
            // 
            // lblRelativeTimeHeader
            // 
            this.lblRelativeTimeHeader.BackColor = System.Drawing.Color.Transparent;
            this.lblRelativeTimeHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRelativeTimeHeader.Location = new System.Drawing.Point(12, 41);
            this.lblRelativeTimeHeader.Name = "lblRelativeTimeHeader";
            this.lblRelativeTimeHeader.Size = new System.Drawing.Size(164, 20);
            this.lblRelativeTimeHeader.TabIndex = 50;
            this.lblRelativeTimeHeader.Text = "Relative Zeit";
            this.lblRelativeTimeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // TimeInputForm
            // 
            this.AcceptButton = this.btnTwOk;
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.CancelButton = this.btnTwCancel;
            this.ClientSize = new System.Drawing.Size(697, 337);
            this.Controls.Add(this.pContainer);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.KeyPreview = true;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "TimeInputForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "TimeInputForm";
            this.KeyUp += new System.Windows.Forms.KeyEventHandler(this.TimeInputForm_KeyUp);
            this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.TimeInputForm_MouseDown);
            this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.TimeInputForm_MouseMove);
            this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.TimeInputForm_MouseUp);
            this.pContainer.ResumeLayout(false);
            this.pAbsoluteTime.ResumeLayout(false);
            this.pAbsoluteTime.PerformLayout();
            this.pPeriod.ResumeLayout(false);
            this.pRelativeTime.ResumeLayout(false);
            this.pRelativeTime.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        private System.Windows.Forms.Label lblHeader;
        internal System.Windows.Forms.TextBox txtRelativeTime;
        internal System.Windows.Forms.Label lblRelativeUpcount;
        internal System.Windows.Forms.Label lblRelativeDowncount;
        internal System.Windows.Forms.ListBox lisPeriod;
        internal System.Windows.Forms.TextBox txtAbsoluteUp;
        internal System.Windows.Forms.Label lblAbsoluteUpcount;
        internal System.Windows.Forms.Label lblInfozeile;
        private System.Windows.Forms.Label lblRelativeArrowLeft;
        private System.Windows.Forms.Label lblRelativeArrowRight;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.Panel pContainer;
        internal System.Windows.Forms.Label lblAbsoluteTimeHeader;
        private System.Windows.Forms.Panel pAbsoluteTime;
        internal System.Windows.Forms.Label lblPeriodHeader;
        private System.Windows.Forms.Panel pPeriod;
        private System.Windows.Forms.Panel pRelativeTime;
        internal System.Windows.Forms.Label lblRelativeTimeHeader;
        private FontAwesome.Sharp.IconButton btnTwAutoFillLivetime;
        private FontAwesome.Sharp.IconButton btnTwCancel;
        private FontAwesome.Sharp.IconButton btnTwOk;
        private FontAwesome.Sharp.IconButton btnTwAutoFillEndTime;
    }
}
