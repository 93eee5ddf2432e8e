namespace SyveRa
{
    partial class ConnectToBeaconForm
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
            this.lblHeader = new System.Windows.Forms.Label();
            this.txtServerName = new System.Windows.Forms.TextBox();
            this.numServerPort = new System.Windows.Forms.NumericUpDown();
            this.lblBeaconIp = new System.Windows.Forms.Label();
            this.lblBeaconPort = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblBeaconPassword = new System.Windows.Forms.Label();
            this.txtBeaconPassword = new System.Windows.Forms.TextBox();
            this.lblUsername = new System.Windows.Forms.Label();
            this.txtMyUsername = new System.Windows.Forms.TextBox();
            this.pContainer = new System.Windows.Forms.Panel();
            this.btnCancelBeacon = new FontAwesome.Sharp.IconButton();
            this.btnConnectToBeacon = new FontAwesome.Sharp.IconButton();
            this.btnConnectToBeaconAndSave = new FontAwesome.Sharp.IconButton();
            ((System.ComponentModel.ISupportInitialize)(this.numServerPort)).BeginInit();
            this.panel1.SuspendLayout();
            this.pContainer.SuspendLayout();
            this.SuspendLayout();
            // 
            // lblHeader
            // 
            this.lblHeader.BackColor = System.Drawing.Color.White;
            this.lblHeader.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblHeader.Location = new System.Drawing.Point(9, 11);
            this.lblHeader.Name = "lblHeader";
            this.lblHeader.Size = new System.Drawing.Size(435, 21);
            this.lblHeader.TabIndex = 0;
            this.lblHeader.Text = "Connect to timing beacon";
            // 
            // txtServerName
            // 
            this.txtServerName.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtServerName.Location = new System.Drawing.Point(12, 71);
            this.txtServerName.Name = "txtServerName";
            this.txtServerName.Size = new System.Drawing.Size(286, 27);
            this.txtServerName.TabIndex = 1;
            // 
            // numServerPort
            // 
            this.numServerPort.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.numServerPort.Location = new System.Drawing.Point(314, 71);
            this.numServerPort.Maximum = new decimal(new int[] {
            65635,
            0,
            0,
            0});
            this.numServerPort.Name = "numServerPort";
            this.numServerPort.Size = new System.Drawing.Size(120, 27);
            this.numServerPort.TabIndex = 2;
            this.numServerPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.numServerPort.Value = new decimal(new int[] {
            25035,
            0,
            0,
            0});
            // 
            // lblBeaconIp
            // 
            this.lblBeaconIp.AutoSize = true;
            this.lblBeaconIp.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBeaconIp.ForeColor = System.Drawing.Color.Black;
            this.lblBeaconIp.Location = new System.Drawing.Point(9, 52);
            this.lblBeaconIp.Name = "lblBeaconIp";
            this.lblBeaconIp.Size = new System.Drawing.Size(132, 16);
            this.lblBeaconIp.TabIndex = 3;
            this.lblBeaconIp.Text = "Beacon IP-Address";
            // 
            // lblBeaconPort
            // 
            this.lblBeaconPort.AutoSize = true;
            this.lblBeaconPort.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBeaconPort.ForeColor = System.Drawing.Color.Black;
            this.lblBeaconPort.Location = new System.Drawing.Point(311, 52);
            this.lblBeaconPort.Name = "lblBeaconPort";
            this.lblBeaconPort.Size = new System.Drawing.Size(87, 16);
            this.lblBeaconPort.TabIndex = 4;
            this.lblBeaconPort.Text = "Beacon port";
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.btnConnectToBeaconAndSave);
            this.panel1.Controls.Add(this.btnConnectToBeacon);
            this.panel1.Controls.Add(this.btnCancelBeacon);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel1.Location = new System.Drawing.Point(0, 184);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(496, 58);
            this.panel1.TabIndex = 5;
            // 
            // lblBeaconPassword
            // 
            this.lblBeaconPassword.AutoSize = true;
            this.lblBeaconPassword.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblBeaconPassword.ForeColor = System.Drawing.Color.Black;
            this.lblBeaconPassword.Location = new System.Drawing.Point(311, 101);
            this.lblBeaconPassword.Name = "lblBeaconPassword";
            this.lblBeaconPassword.Size = new System.Drawing.Size(122, 16);
            this.lblBeaconPassword.TabIndex = 7;
            this.lblBeaconPassword.Text = "Beacon Password";
            // 
            // txtBeaconPassword
            // 
            this.txtBeaconPassword.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtBeaconPassword.Location = new System.Drawing.Point(314, 120);
            this.txtBeaconPassword.Name = "txtBeaconPassword";
            this.txtBeaconPassword.Size = new System.Drawing.Size(120, 27);
            this.txtBeaconPassword.TabIndex = 4;
            // 
            // lblUsername
            // 
            this.lblUsername.AutoSize = true;
            this.lblUsername.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblUsername.ForeColor = System.Drawing.Color.Black;
            this.lblUsername.Location = new System.Drawing.Point(9, 101);
            this.lblUsername.Name = "lblUsername";
            this.lblUsername.Size = new System.Drawing.Size(95, 16);
            this.lblUsername.TabIndex = 9;
            this.lblUsername.Text = "My Username";
            // 
            // txtMyUsername
            // 
            this.txtMyUsername.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtMyUsername.Location = new System.Drawing.Point(12, 120);
            this.txtMyUsername.Name = "txtMyUsername";
            this.txtMyUsername.Size = new System.Drawing.Size(286, 27);
            this.txtMyUsername.TabIndex = 3;
            // 
            // pContainer
            // 
            this.pContainer.BackColor = System.Drawing.Color.White;
            this.pContainer.Controls.Add(this.panel1);
            this.pContainer.Controls.Add(this.lblHeader);
            this.pContainer.Controls.Add(this.lblUsername);
            this.pContainer.Controls.Add(this.lblBeaconIp);
            this.pContainer.Controls.Add(this.txtMyUsername);
            this.pContainer.Controls.Add(this.txtServerName);
            this.pContainer.Controls.Add(this.lblBeaconPassword);
            this.pContainer.Controls.Add(this.numServerPort);
            this.pContainer.Controls.Add(this.txtBeaconPassword);
            this.pContainer.Controls.Add(this.lblBeaconPort);
            this.pContainer.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pContainer.Location = new System.Drawing.Point(5, 25);
            this.pContainer.Name = "pContainer";
            this.pContainer.Size = new System.Drawing.Size(496, 242);
            this.pContainer.TabIndex = 10;
            // 
            // btnCancelBeacon
            // 
            this.btnCancelBeacon.BackColor = System.Drawing.SystemColors.Control;
            this.btnCancelBeacon.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnCancelBeacon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnCancelBeacon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnCancelBeacon.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnCancelBeacon.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnCancelBeacon.IconChar = FontAwesome.Sharp.IconChar.Times;
            this.btnCancelBeacon.IconColor = System.Drawing.Color.Black;
            this.btnCancelBeacon.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnCancelBeacon.IconSize = 32;
            this.btnCancelBeacon.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnCancelBeacon.Location = new System.Drawing.Point(332, 5);
            this.btnCancelBeacon.Name = "btnCancelBeacon";
            this.btnCancelBeacon.Size = new System.Drawing.Size(160, 44);
            this.btnCancelBeacon.TabIndex = 54;
            this.btnCancelBeacon.Text = "Close window";
            this.btnCancelBeacon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnCancelBeacon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnCancelBeacon.UseVisualStyleBackColor = false;
            this.btnCancelBeacon.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // btnConnectToBeacon
            // 
            this.btnConnectToBeacon.BackColor = System.Drawing.SystemColors.Control;
            this.btnConnectToBeacon.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnConnectToBeacon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnConnectToBeacon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnConnectToBeacon.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnConnectToBeacon.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnConnectToBeacon.IconChar = FontAwesome.Sharp.IconChar.Link;
            this.btnConnectToBeacon.IconColor = System.Drawing.Color.Black;
            this.btnConnectToBeacon.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnConnectToBeacon.IconSize = 32;
            this.btnConnectToBeacon.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnConnectToBeacon.Location = new System.Drawing.Point(12, 5);
            this.btnConnectToBeacon.Name = "btnConnectToBeacon";
            this.btnConnectToBeacon.Size = new System.Drawing.Size(150, 44);
            this.btnConnectToBeacon.TabIndex = 55;
            this.btnConnectToBeacon.Text = "Connect";
            this.btnConnectToBeacon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnConnectToBeacon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnConnectToBeacon.UseVisualStyleBackColor = false;
            this.btnConnectToBeacon.Click += new System.EventHandler(this.btnConnect_Click);
            // 
            // btnConnectToBeaconAndSave
            // 
            this.btnConnectToBeaconAndSave.BackColor = System.Drawing.SystemColors.Control;
            this.btnConnectToBeaconAndSave.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark;
            this.btnConnectToBeaconAndSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold;
            this.btnConnectToBeaconAndSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue;
            this.btnConnectToBeaconAndSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnConnectToBeaconAndSave.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnConnectToBeaconAndSave.IconChar = FontAwesome.Sharp.IconChar.Save;
            this.btnConnectToBeaconAndSave.IconColor = System.Drawing.Color.Black;
            this.btnConnectToBeaconAndSave.IconFont = FontAwesome.Sharp.IconFont.Auto;
            this.btnConnectToBeaconAndSave.IconSize = 32;
            this.btnConnectToBeaconAndSave.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
            this.btnConnectToBeaconAndSave.Location = new System.Drawing.Point(172, 5);
            this.btnConnectToBeaconAndSave.Name = "btnConnectToBeaconAndSave";
            this.btnConnectToBeaconAndSave.Size = new System.Drawing.Size(150, 44);
            this.btnConnectToBeaconAndSave.TabIndex = 56;
            this.btnConnectToBeaconAndSave.Text = "Connect and save";
            this.btnConnectToBeaconAndSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnConnectToBeaconAndSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btnConnectToBeaconAndSave.UseVisualStyleBackColor = false;
            this.btnConnectToBeaconAndSave.Click += new System.EventHandler(this.btnConnectAndSave_Click);
            // 
            // ConnectToBeaconForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 16F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.SkyBlue;
            this.ClientSize = new System.Drawing.Size(506, 272);
            this.Controls.Add(this.pContainer);
            this.DoubleBuffered = true;
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.Name = "ConnectToBeaconForm";
            this.Padding = new System.Windows.Forms.Padding(5, 25, 5, 5);
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "ConnectToBeacon";
            this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.ConnectToBeaconForm_MouseDown);
            this.MouseMove += new System.Windows.Forms.MouseEventHandler(this.ConnectToBeaconForm_MouseMove);
            this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.ConnectToBeaconForm_MouseUp);
            ((System.ComponentModel.ISupportInitialize)(this.numServerPort)).EndInit();
            this.panel1.ResumeLayout(false);
            this.pContainer.ResumeLayout(false);
            this.pContainer.PerformLayout();
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Label lblHeader;
        private System.Windows.Forms.TextBox txtServerName;
        private System.Windows.Forms.NumericUpDown numServerPort;
        private System.Windows.Forms.Label lblBeaconIp;
        private System.Windows.Forms.Label lblBeaconPort;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label lblBeaconPassword;
        private System.Windows.Forms.TextBox txtBeaconPassword;
        private System.Windows.Forms.Label lblUsername;
        private System.Windows.Forms.TextBox txtMyUsername;
        private System.Windows.Forms.Panel pContainer;
        private FontAwesome.Sharp.IconButton btnConnectToBeaconAndSave;
        private FontAwesome.Sharp.IconButton btnConnectToBeacon;
        private FontAwesome.Sharp.IconButton btnCancelBeacon;
    }
}
