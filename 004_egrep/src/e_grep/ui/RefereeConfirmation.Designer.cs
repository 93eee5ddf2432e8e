namespace e_grep.ui
{
    partial class RefereeConfirmation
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

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.btnRefresh = new FontAwesome.Sharp.IconButton();
            this.lblGameStatusText = new System.Windows.Forms.Label();
            this.lblGameStatusHeader = new System.Windows.Forms.Label();
            this.lblRequestedChanges = new System.Windows.Forms.Label();
            this.dgvRequestedChanges = new System.Windows.Forms.DataGridView();
            this.lblUploadVersion = new System.Windows.Forms.Label();
            this.lblUploadVersionText = new System.Windows.Forms.Label();
            this.panGrrInfo = new System.Windows.Forms.Panel();
            this.proProgress = new System.Windows.Forms.ProgressBar();
            ((System.ComponentModel.ISupportInitialize)(this.dgvRequestedChanges)).BeginInit();
            this.panGrrInfo.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnRefresh
            // 
            this.btnRefresh.BackColor = System.Drawing.SystemColors.Control;
            this.btnRefresh.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnRefresh.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnRefresh.IconChar = FontAwesome.Sharp.IconChar.SyncAlt;
            this.btnRefresh.IconColor = System.Drawing.Color.Black;
            this.btnRefresh.IconFont = FontAwesome.Sharp.IconFont.Solid;
            this.btnRefresh.IconSize = 24;
            this.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnRefresh.Location = new System.Drawing.Point(703, 4);
            this.btnRefresh.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.btnRefresh.Name = "btnRefresh";
            this.btnRefresh.Size = new System.Drawing.Size(147, 80);
            this.btnRefresh.TabIndex = 55;
            this.btnRefresh.Text = "Refresh";
            this.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnRefresh.UseVisualStyleBackColor = false;
            this.btnRefresh.Click += new System.EventHandler(this.btnRefresh_Click);
            // 
            // lblGameStatusText
            // 
            this.lblGameStatusText.BackColor = System.Drawing.Color.White;
            this.lblGameStatusText.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGameStatusText.ForeColor = System.Drawing.Color.Black;
            this.lblGameStatusText.Location = new System.Drawing.Point(195, 4);
            this.lblGameStatusText.Name = "lblGameStatusText";
            this.lblGameStatusText.Size = new System.Drawing.Size(501, 28);
            this.lblGameStatusText.TabIndex = 57;
            this.lblGameStatusText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblGameStatusHeader
            // 
            this.lblGameStatusHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGameStatusHeader.Location = new System.Drawing.Point(3, 4);
            this.lblGameStatusHeader.Name = "lblGameStatusHeader";
            this.lblGameStatusHeader.Size = new System.Drawing.Size(197, 28);
            this.lblGameStatusHeader.TabIndex = 56;
            this.lblGameStatusHeader.Text = "Game status on server";
            this.lblGameStatusHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblRequestedChanges
            // 
            this.lblRequestedChanges.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblRequestedChanges.Location = new System.Drawing.Point(3, 43);
            this.lblRequestedChanges.Name = "lblRequestedChanges";
            this.lblRequestedChanges.Size = new System.Drawing.Size(443, 19);
            this.lblRequestedChanges.TabIndex = 58;
            this.lblRequestedChanges.Text = "Requested changes";
            // 
            // dgvRequestedChanges
            // 
            this.dgvRequestedChanges.AllowUserToAddRows = false;
            this.dgvRequestedChanges.AllowUserToDeleteRows = false;
            this.dgvRequestedChanges.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.dgvRequestedChanges.BackgroundColor = System.Drawing.SystemColors.Control;
            this.dgvRequestedChanges.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.dgvRequestedChanges.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.dgvRequestedChanges.Location = new System.Drawing.Point(0, 65);
            this.dgvRequestedChanges.Name = "dgvRequestedChanges";
            this.dgvRequestedChanges.ReadOnly = true;
            this.dgvRequestedChanges.RowHeadersVisible = false;
            this.dgvRequestedChanges.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.dgvRequestedChanges.Size = new System.Drawing.Size(696, 221);
            this.dgvRequestedChanges.TabIndex = 62;
            // 
            // lblUploadVersion
            // 
            this.lblUploadVersion.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblUploadVersion.Location = new System.Drawing.Point(3, 5);
            this.lblUploadVersion.Name = "lblUploadVersion";
            this.lblUploadVersion.Size = new System.Drawing.Size(162, 28);
            this.lblUploadVersion.TabIndex = 63;
            this.lblUploadVersion.Text = "Upload version";
            this.lblUploadVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lblUploadVersionText
            // 
            this.lblUploadVersionText.BackColor = System.Drawing.Color.White;
            this.lblUploadVersionText.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblUploadVersionText.ForeColor = System.Drawing.Color.Black;
            this.lblUploadVersionText.Location = new System.Drawing.Point(195, 5);
            this.lblUploadVersionText.Name = "lblUploadVersionText";
            this.lblUploadVersionText.Size = new System.Drawing.Size(485, 28);
            this.lblUploadVersionText.TabIndex = 64;
            this.lblUploadVersionText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // panGrrInfo
            // 
            this.panGrrInfo.Controls.Add(this.lblUploadVersion);
            this.panGrrInfo.Controls.Add(this.dgvRequestedChanges);
            this.panGrrInfo.Controls.Add(this.lblUploadVersionText);
            this.panGrrInfo.Controls.Add(this.lblRequestedChanges);
            this.panGrrInfo.Location = new System.Drawing.Point(0, 35);
            this.panGrrInfo.Name = "panGrrInfo";
            this.panGrrInfo.Size = new System.Drawing.Size(696, 286);
            this.panGrrInfo.TabIndex = 65;
            this.panGrrInfo.Visible = false;
            // 
            // proProgress
            // 
            this.proProgress.Location = new System.Drawing.Point(703, 87);
            this.proProgress.Maximum = 10;
            this.proProgress.Name = "proProgress";
            this.proProgress.Size = new System.Drawing.Size(147, 10);
            this.proProgress.TabIndex = 66;
            this.proProgress.Value = 10;
            this.proProgress.Visible = false;
            // 
            // RefereeConfirmation
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.Controls.Add(this.proProgress);
            this.Controls.Add(this.panGrrInfo);
            this.Controls.Add(this.lblGameStatusText);
            this.Controls.Add(this.lblGameStatusHeader);
            this.Controls.Add(this.btnRefresh);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Margin = new System.Windows.Forms.Padding(4, 4, 4, 4);
            this.Name = "RefereeConfirmation";
            this.Size = new System.Drawing.Size(968, 324);
            ((System.ComponentModel.ISupportInitialize)(this.dgvRequestedChanges)).EndInit();
            this.panGrrInfo.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        #endregion

        private FontAwesome.Sharp.IconButton btnRefresh;
        private System.Windows.Forms.Label lblGameStatusText;
        private System.Windows.Forms.Label lblGameStatusHeader;
        private System.Windows.Forms.Label lblRequestedChanges;
        private System.Windows.Forms.DataGridView dgvRequestedChanges;
        private System.Windows.Forms.Label lblUploadVersion;
        private System.Windows.Forms.Label lblUploadVersionText;
        private System.Windows.Forms.Panel panGrrInfo;
        private System.Windows.Forms.ProgressBar proProgress;
    }
}
