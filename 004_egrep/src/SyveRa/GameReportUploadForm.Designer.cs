namespace SyveRa
{
    partial class GameReportUploadForm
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(GameReportUploadForm));
            this.lisInfo = new System.Windows.Forms.ListBox();
            this.pButtons = new System.Windows.Forms.Panel();
            this.btnCancel = new FontAwesome.Sharp.IconButton();
            this.btnUpload = new FontAwesome.Sharp.IconButton();
            this.txtRedConfirmation = new System.Windows.Forms.TextBox();
            this.txtBlueConfirmation = new System.Windows.Forms.TextBox();
            this.pContainer = new System.Windows.Forms.Panel();
            this.pInfoBox = new System.Windows.Forms.Panel();
            this.lblServerMessages = new System.Windows.Forms.Label();
            this.lblGameStatusText = new System.Windows.Forms.Label();
            this.lblGameStatusHeader = new System.Windows.Forms.Label();
            this.lblAwayTeamText = new System.Windows.Forms.Label();
            this.lblAwayTeamHeader = new System.Windows.Forms.Label();
            this.lblHomeTeamText = new System.Windows.Forms.Label();
            this.lblHomeTeamHeader = new System.Windows.Forms.Label();
            this.lblGameNameText = new System.Windows.Forms.Label();
            this.lblGameNameHeader = new System.Windows.Forms.Label();
            this.lblHeader = new System.Windows.Forms.Label();
            this.pConfirmation = new System.Windows.Forms.Panel();
            this.label2 = new System.Windows.Forms.Label();
            this.label1 = new System.Windows.Forms.Label();
            this.pButtons.SuspendLayout();
            this.pContainer.SuspendLayout();
            this.pInfoBox.SuspendLayout();
            this.pConfirmation.SuspendLayout();
            this.SuspendLayout();
            // 
            // lisInfo
            // 
            this.lisInfo.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.lisInfo.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lisInfo.ForeColor = System.Drawing.Color.DimGray;
            this.lisInfo.FormattingEnabled = true;
            this.lisInfo.ItemHeight = 16;
            this.lisInfo.Location = new System.Drawing.Point(16, 201);
            this.lisInfo.Name = "lisInfo";
            this.lisInfo.Size = new System.Drawing.Size(746, 176);
            this.lisInfo.TabIndex = 2;
            // 
            // pButtons
            // 
            this.pButtons.Controls.Add(this.btnCancel);
            this.pButtons.Controls.Add(this.btnUpload);
            this.pButtons.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pButtons.Location = new System.Drawing.Point(0, 467);
            this.pButtons.Name = "pButtons";
            this.pButtons.Size = new System.Drawing.Size(777, 59);
            this.pButtons.TabIndex = 3;
            // 
            // btnCancel
            // 
            this.btnCancel.BackColor = System.Drawing.SystemColors.Control;
            this.btnCancel.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnCancel.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnCancel.IconChar = FontAwesome.Sharp.IconChar.Xmark;
            this.btnCancel.IconColor = System.Drawing.Color.Black;
            this.btnCancel.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnCancel.IconSize = 32;
            this.btnCancel.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnCancel.Location = new System.Drawing.Point(16, 6);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(215, 44);
            this.btnCancel.TabIndex = 57;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnCancel.UseVisualStyleBackColor = false;
            this.btnCancel.Click += new System.EventHandler(this.btnClose_Click);
            // 
            // btnUpload
            // 
            this.btnUpload.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.btnUpload.BackColor = System.Drawing.SystemColors.Control;
            this.btnUpload.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnUpload.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnUpload.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnUpload.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnUpload.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnUpload.IconChar = FontAwesome.Sharp.IconChar.Upload;
            this.btnUpload.IconColor = System.Drawing.Color.Black;
            this.btnUpload.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnUpload.IconSize = 32;
            this.btnUpload.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnUpload.Location = new System.Drawing.Point(559, 6);
            this.btnUpload.Name = "btnUpload";
            this.btnUpload.Size = new System.Drawing.Size(215, 44);
            this.btnUpload.TabIndex = 56;
            this.btnUpload.Text = "Upload";
            this.btnUpload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnUpload.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnUpload.UseVisualStyleBackColor = false;
            this.btnUpload.Click += new System.EventHandler(this.btnDoUpload_Click);
            // 
            // txtRedConfirmation
            // 
            this.txtRedConfirmation.BackColor = System.Drawing.Color.LightCoral;
            this.txtRedConfirmation.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtRedConfirmation.Location = new System.Drawing.Point(275, 25);
            this.txtRedConfirmation.Name = "txtRedConfirmation";
            this.txtRedConfirmation.PasswordChar = '*';
            this.txtRedConfirmation.Size = new System.Drawing.Size(215, 33);
            this.txtRedConfirmation.TabIndex = 1;
            this.txtRedConfirmation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // txtBlueConfirmation
            // 
            this.txtBlueConfirmation.BackColor = System.Drawing.Color.SkyBlue;
            this.txtBlueConfirmation.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtBlueConfirmation.Location = new System.Drawing.Point(16, 25);
            this.txtBlueConfirmation.Name = "txtBlueConfirmation";
            this.txtBlueConfirmation.PasswordChar = '*';
            this.txtBlueConfirmation.Size = new System.Drawing.Size(215, 33);
            this.txtBlueConfirmation.TabIndex = 0;
            this.txtBlueConfirmation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // pContainer
            // 
            this.pContainer.BackColor = System.Drawing.Color.White;
            this.pContainer.Controls.Add(this.pInfoBox);
            this.pContainer.Controls.Add(this.pConfirmation);
            this.pContainer.Controls.Add(this.pButtons);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(5, 25);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(777, 526);
            this.pContainer.TabIndex = 3;
            // 
            // pInfoBox
            // 
            this.pInfoBox.Controls.Add(this.lblServerMessages);
            this.pInfoBox.Controls.Add(this.lblGameStatusText);
            this.pInfoBox.Controls.Add(this.lblGameStatusHeader);
            this.pInfoBox.Controls.Add(this.lblAwayTeamText);
            this.pInfoBox.Controls.Add(this.lblAwayTeamHeader);
            this.pInfoBox.Controls.Add(this.lblHomeTeamText);
            this.pInfoBox.Controls.Add(this.lblHomeTeamHeader);
            this.pInfoBox.Controls.Add(this.lblGameNameText);
            this.pInfoBox.Controls.Add(this.lblGameNameHeader);
            this.pInfoBox.Controls.Add(this.lblHeader);
            this.pInfoBox.Controls.Add(this.lisInfo);
            this.pInfoBox.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pInfoBox.Location = new System.Drawing.Point(0, 0);
            this.pInfoBox.Name = "pInfoBox";
            this.pInfoBox.Size = new System.Drawing.Size(777, 389);
            this.pInfoBox.TabIndex = 5;
            // 
            // lblServerMessages
            // 
            this.lblServerMessages.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblServerMessages.Location = new System.Drawing.Point(13, 181);
            this.lblServerMessages.Name = "lblServerMessages";
            this.lblServerMessages.Size = new System.Drawing.Size(749, 19);
            this.lblServerMessages.TabIndex = 12;
            this.lblServerMessages.Text = "Server messages";
            // 
            // lblGameStatusText
            // 
            this.lblGameStatusText.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGameStatusText.ForeColor = System.Drawing.Color.Black;
            this.lblGameStatusText.Location = new System.Drawing.Point(13, 148);
            this.lblGameStatusText.Name = "lblGameStatusText";
            this.lblGameStatusText.Size = new System.Drawing.Size(746, 25);
            this.lblGameStatusText.TabIndex = 11;
            // 
            // lblGameStatusHeader
            // 
            this.lblGameStatusHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGameStatusHeader.Location = new System.Drawing.Point(13, 129);
            this.lblGameStatusHeader.Name = "lblGameStatusHeader";
            this.lblGameStatusHeader.Size = new System.Drawing.Size(443, 19);
            this.lblGameStatusHeader.TabIndex = 10;
            this.lblGameStatusHeader.Text = "Game status on server";
            // 
            // lblAwayTeamText
            // 
            this.lblAwayTeamText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblAwayTeamText.ForeColor = System.Drawing.Color.Black;
            this.lblAwayTeamText.Location = new System.Drawing.Point(462, 64);
            this.lblAwayTeamText.Name = "lblAwayTeamText";
            this.lblAwayTeamText.Size = new System.Drawing.Size(300, 54);
            this.lblAwayTeamText.TabIndex = 9;
            // 
            // lblAwayTeamHeader
            // 
            this.lblAwayTeamHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblAwayTeamHeader.Location = new System.Drawing.Point(462, 45);
            this.lblAwayTeamHeader.Name = "lblAwayTeamHeader";
            this.lblAwayTeamHeader.Size = new System.Drawing.Size(300, 19);
            this.lblAwayTeamHeader.TabIndex = 8;
            this.lblAwayTeamHeader.Text = "AWAY team name";
            // 
            // lblHomeTeamText
            // 
            this.lblHomeTeamText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblHomeTeamText.ForeColor = System.Drawing.Color.Black;
            this.lblHomeTeamText.Location = new System.Drawing.Point(156, 64);
            this.lblHomeTeamText.Name = "lblHomeTeamText";
            this.lblHomeTeamText.Size = new System.Drawing.Size(300, 54);
            this.lblHomeTeamText.TabIndex = 7;
            // 
            // lblHomeTeamHeader
            // 
            this.lblHomeTeamHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHomeTeamHeader.Location = new System.Drawing.Point(153, 45);
            this.lblHomeTeamHeader.Name = "lblHomeTeamHeader";
            this.lblHomeTeamHeader.Size = new System.Drawing.Size(303, 19);
            this.lblHomeTeamHeader.TabIndex = 6;
            this.lblHomeTeamHeader.Text = "HOME team name";
            // 
            // lblGameNameText
            // 
            this.lblGameNameText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.lblGameNameText.ForeColor = System.Drawing.Color.Black;
            this.lblGameNameText.Location = new System.Drawing.Point(16, 64);
            this.lblGameNameText.Name = "lblGameNameText";
            this.lblGameNameText.Size = new System.Drawing.Size(133, 54);
            this.lblGameNameText.TabIndex = 5;
            // 
            // lblGameNameHeader
            // 
            this.lblGameNameHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblGameNameHeader.Location = new System.Drawing.Point(13, 45);
            this.lblGameNameHeader.Name = "lblGameNameHeader";
            this.lblGameNameHeader.Size = new System.Drawing.Size(137, 19);
            this.lblGameNameHeader.TabIndex = 4;
            this.lblGameNameHeader.Text = "GameNo.";
            // 
            // lblHeader
            // 
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(13, 6);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(350, 19);
            this.lblHeader.TabIndex = 3;
            this.lblHeader.Text = "Game report upload";
            // 
            // pConfirmation
            // 
            this.pConfirmation.Controls.Add(this.label2);
            this.pConfirmation.Controls.Add(this.label1);
            this.pConfirmation.Controls.Add(this.txtBlueConfirmation);
            this.pConfirmation.Controls.Add(this.txtRedConfirmation);
            this.pConfirmation.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pConfirmation.Location = new System.Drawing.Point(0, 389);
            this.pConfirmation.Name = "pConfirmation";
            this.pConfirmation.Size = new System.Drawing.Size(777, 78);
            this.pConfirmation.TabIndex = 6;
            this.pConfirmation.Visible = false;
            // 
            // label2
            // 
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label2.Location = new System.Drawing.Point(272, 6);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(251, 19);
            this.label2.TabIndex = 14;
            this.label2.Text = "Official code (RED)";
            this.label2.Visible = false;
            // 
            // label1
            // 
            this.label1.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label1.Location = new System.Drawing.Point(14, 6);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(251, 19);
            this.label1.TabIndex = 13;
            this.label1.Text = "Official code";
            // 
            // GameReportUploadForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.ClientSize = new System.Drawing.Size(787, 556);
            this.Controls.Add(this.pContainer);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "GameReportUploadForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "GameReport Upload";
            this.Shown += new System.EventHandler(this.GameReportUploadForm_Shown);
            this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.GameReportUploadForm_MouseDown);
            this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.GameReportUploadForm_MouseMove);
            this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.GameReportUploadForm_MouseUp);
            this.pButtons.ResumeLayout(false);
            this.pContainer.ResumeLayout(false);
            this.pInfoBox.ResumeLayout(false);
            this.pConfirmation.ResumeLayout(false);
            this.pConfirmation.PerformLayout();
            this.ResumeLayout(false);

        }

        private System.Windows.Forms.Panel pButtons;
        private System.Windows.Forms.TextBox txtRedConfirmation;
        private System.Windows.Forms.TextBox txtBlueConfirmation;
        private System.Windows.Forms.ListBox lisInfo;
        private System.Windows.Forms.Panel pInfoBox;
        private System.Windows.Forms.Panel pContainer;
        private System.Windows.Forms.Panel pConfirmation;
        private System.Windows.Forms.Label lblHeader;
        private FontAwesome.Sharp.IconButton btnUpload;
        private System.Windows.Forms.Label lblGameNameText;
        private System.Windows.Forms.Label lblGameNameHeader;
        private System.Windows.Forms.Label lblAwayTeamText;
        private System.Windows.Forms.Label lblAwayTeamHeader;
        private System.Windows.Forms.Label lblHomeTeamText;
        private System.Windows.Forms.Label lblHomeTeamHeader;
        private System.Windows.Forms.Label lblGameStatusText;
        private System.Windows.Forms.Label lblGameStatusHeader;
        private FontAwesome.Sharp.IconButton btnCancel;
        private System.Windows.Forms.Label lblServerMessages;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.Label label1;
    }
}
