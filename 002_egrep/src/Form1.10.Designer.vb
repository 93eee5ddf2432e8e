Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'tabPageAnnouncer
        '
        Me.tabPageAnnouncer.Controls.Add(Me.wwwAnnouncerText)
        Me.tabPageAnnouncer.Controls.Add(Me.pAnnouncerRight)
        Me.tabPageAnnouncer.ImageKey = "bullhorn_solid16.png"
        Me.tabPageAnnouncer.Location = New System.Drawing.Point(4, 25)
        Me.tabPageAnnouncer.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabPageAnnouncer.Name = "tabPageAnnouncer"
        Me.tabPageAnnouncer.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabPageAnnouncer.Size = New System.Drawing.Size(1576, 221)
        Me.tabPageAnnouncer.TabIndex = 4
        Me.tabPageAnnouncer.Text = "Announcer"
        Me.tabPageAnnouncer.UseVisualStyleBackColor = True
        '
        'wwwAnnouncerText
        '
        Me.wwwAnnouncerText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wwwAnnouncerText.Location = New System.Drawing.Point(2, 4)
        Me.wwwAnnouncerText.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwAnnouncerText.Name = "wwwAnnouncerText"
        Me.wwwAnnouncerText.Size = New System.Drawing.Size(1422, 213)
        Me.wwwAnnouncerText.TabIndex = 0
        '
        'pAnnouncerRight
        '
        Me.pAnnouncerRight.Controls.Add(Me.lblAnnouncerFontSize)
        Me.pAnnouncerRight.Controls.Add(Me.numAccouncerFontSize)
        Me.pAnnouncerRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pAnnouncerRight.Location = New System.Drawing.Point(1424, 4)
        Me.pAnnouncerRight.Name = "pAnnouncerRight"
        Me.pAnnouncerRight.Size = New System.Drawing.Size(150, 213)
        Me.pAnnouncerRight.TabIndex = 1
        '
        'lblAnnouncerFontSize
        '
        Me.lblAnnouncerFontSize.AutoSize = True
        Me.lblAnnouncerFontSize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnouncerFontSize.Location = New System.Drawing.Point(8, 10)
        Me.lblAnnouncerFontSize.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAnnouncerFontSize.Name = "lblAnnouncerFontSize"
        Me.lblAnnouncerFontSize.TabIndex = 0
        Me.lblAnnouncerFontSize.Text = "Font size"
        '
        'numAccouncerFontSize
        '
        Me.numAccouncerFontSize.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAccouncerFontSize.Location = New System.Drawing.Point(8, 28)
        Me.numAccouncerFontSize.Maximum = New Decimal(New Integer() {48, 0, 0, 0})
        Me.numAccouncerFontSize.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.numAccouncerFontSize.Name = "numAccouncerFontSize"
        Me.numAccouncerFontSize.Size = New System.Drawing.Size(60, 23)
        Me.numAccouncerFontSize.TabIndex = 1
        Me.numAccouncerFontSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAccouncerFontSize.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'tabTimingBeacon
        '
        Me.tabTimingBeacon.Controls.Add(Me.chkAutoInsertBeaconTime)
        Me.tabTimingBeacon.Controls.Add(Me.lisLog)
        Me.tabTimingBeacon.Controls.Add(Me.gboxWSstats)
        Me.tabTimingBeacon.Controls.Add(Me.lblStatus)
        Me.tabTimingBeacon.Controls.Add(Me.proMessage)
        Me.tabTimingBeacon.Controls.Add(Me.Label16)
        Me.tabTimingBeacon.Controls.Add(Me.txtMyName)
        Me.tabTimingBeacon.Controls.Add(Me.Label13)
        Me.tabTimingBeacon.Controls.Add(Me.lstUsers)
        Me.tabTimingBeacon.Controls.Add(Me.Label14)
        Me.tabTimingBeacon.Controls.Add(Me.Label15)
        Me.tabTimingBeacon.Controls.Add(Me.txtServer)
        Me.tabTimingBeacon.Controls.Add(Me.nudPort)
        Me.tabTimingBeacon.Controls.Add(Me.cmdSend)
        Me.tabTimingBeacon.Controls.Add(Me.cmdConnect)
        Me.tabTimingBeacon.ImageKey = "broadcast-tower_solid16.png"
        Me.tabTimingBeacon.Location = New System.Drawing.Point(4, 25)
        Me.tabTimingBeacon.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabTimingBeacon.Name = "tabTimingBeacon"
        Me.tabTimingBeacon.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabTimingBeacon.Size = New System.Drawing.Size(1576, 221)
        Me.tabTimingBeacon.TabIndex = 5
        Me.tabTimingBeacon.Text = "Timing Beacon"
        Me.tabTimingBeacon.UseVisualStyleBackColor = True
        '
        'chkAutoInsertBeaconTime
        '
        Me.chkAutoInsertBeaconTime.AutoSize = True
        Me.chkAutoInsertBeaconTime.Location = New System.Drawing.Point(12, 186)
        Me.chkAutoInsertBeaconTime.Name = "chkAutoInsertBeaconTime"
        Me.chkAutoInsertBeaconTime.Size = New System.Drawing.Size(178, 17)
        Me.chkAutoInsertBeaconTime.TabIndex = 14
        Me.chkAutoInsertBeaconTime.Text = "Insert beacon time automatically"
        Me.chkAutoInsertBeaconTime.UseVisualStyleBackColor = True
        '
        'lisLog
        '
        Me.lisLog.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lisLog.FormattingEnabled = True
        Me.lisLog.HorizontalScrollbar = True
        Me.lisLog.Location = New System.Drawing.Point(560, 10)
        Me.lisLog.Name = "lisLog"
        Me.lisLog.Size = New System.Drawing.Size(600, 199)
        Me.lisLog.TabIndex = 13
        '
        'gboxWSstats
        '
        Me.gboxWSstats.Location = New System.Drawing.Point(1170, 4)
        Me.gboxWSstats.Name = "gboxWSstats"
        Me.gboxWSstats.Size = New System.Drawing.Size(200, 205)
        Me.gboxWSstats.TabIndex = 12
        Me.gboxWSstats.TabStop = False
        Me.gboxWSstats.Text = "Statistics"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 130)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(77, 13)
        Me.lblStatus.TabIndex = 11
        Me.lblStatus.Text = "Status: Closed"
        '
        'proMessage
        '
        Me.proMessage.Location = New System.Drawing.Point(12, 152)
        Me.proMessage.Name = "proMessage"
        Me.proMessage.Size = New System.Drawing.Size(260, 18)
        Me.proMessage.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 94)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "My name"
        '
        'txtMyName
        '
        Me.txtMyName.Location = New System.Drawing.Point(80, 90)
        Me.txtMyName.Name = "txtMyName"
        Me.txtMyName.Size = New System.Drawing.Size(192, 21)
        Me.txtMyName.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(290, 10)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Users"
        '
        'lstUsers
        '
        Me.lstUsers.FormattingEnabled = True
        Me.lstUsers.Location = New System.Drawing.Point(290, 28)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.Size = New System.Drawing.Size(250, 173)
        Me.lstUsers.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 16)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Server"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(12, 44)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Port"
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(80, 12)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(192, 21)
        Me.txtServer.TabIndex = 3
        Me.txtServer.Text = "localhost"
        '
        'nudPort
        '
        Me.nudPort.Location = New System.Drawing.Point(80, 40)
        Me.nudPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudPort.Name = "nudPort"
        Me.nudPort.Size = New System.Drawing.Size(80, 21)
        Me.nudPort.TabIndex = 2
        Me.nudPort.Value = New Decimal(New Integer() {25025, 0, 0, 0})
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(172, 64)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(100, 25)
        Me.cmdSend.TabIndex = 1
        Me.cmdSend.Text = "Login"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(172, 38)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(100, 25)
        Me.cmdConnect.TabIndex = 0
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'tabFarben
        '
        Me.tabFarben.Controls.Add(Me.TeamColorChooser1)
        Me.tabFarben.ImageKey = "palette_solid16.png"
        Me.tabFarben.Location = New System.Drawing.Point(4, 25)
        Me.tabFarben.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabFarben.Name = "tabFarben"
        Me.tabFarben.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabFarben.Size = New System.Drawing.Size(1576, 221)
        Me.tabFarben.TabIndex = 6
        Me.tabFarben.Text = "Colours"
        Me.tabFarben.UseVisualStyleBackColor = True
        '
        'TeamColorChooser1
        '
        Me.TeamColorChooser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TeamColorChooser1.Location = New System.Drawing.Point(2, 4)
        Me.TeamColorChooser1.Name = "TeamColorChooser1"
        Me.TeamColorChooser1.Size = New System.Drawing.Size(1572, 213)
        Me.TeamColorChooser1.TabIndex = 0
        '
        'tabStats
        '
        Me.tabStats.Controls.Add(Me.dgvStats)
        Me.tabStats.Controls.Add(Me.btnReloadStats)
        Me.tabStats.ImageKey = "chart-bar_solid16.png"
        Me.tabStats.Location = New System.Drawing.Point(4, 25)
        Me.tabStats.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabStats.Name = "tabStats"
        Me.tabStats.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabStats.Size = New System.Drawing.Size(1576, 221)
        Me.tabStats.TabIndex = 7
        Me.tabStats.Text = "Stats"
        Me.tabStats.UseVisualStyleBackColor = True
        '
        'btnReloadStats
        '
        Me.btnReloadStats.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReloadStats.Location = New System.Drawing.Point(1474, 4)
        Me.btnReloadStats.Name = "btnReloadStats"
        Me.btnReloadStats.Size = New System.Drawing.Size(100, 213)
        Me.btnReloadStats.TabIndex = 1
        Me.btnReloadStats.Text = "Reload"
        Me.btnReloadStats.UseVisualStyleBackColor = True
        '
        'dgvStats
        '
        Me.dgvStats.AllowUserToAddRows = False
        Me.dgvStats.AllowUserToDeleteRows = False
        Me.dgvStats.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStats.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.column4, Me.Column2, Me.Column3})
        Me.dgvStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStats.Location = New System.Drawing.Point(2, 4)
        Me.dgvStats.Name = "dgvStats"
        Me.dgvStats.ReadOnly = True
        Me.dgvStats.RowHeadersVisible = False
        Me.dgvStats.Size = New System.Drawing.Size(1472, 213)
        Me.dgvStats.TabIndex = 0
        '
        'column4
        '
        Me.column4.HeaderText = "Stat"
        Me.column4.Name = "column4"
        Me.column4.ReadOnly = True
        Me.column4.Width = 250
        '
        'Column2
        '
        Me.Column2.HeaderText = "Home"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 150
        '
        'Column3
        '
        Me.Column3.HeaderText = "Away"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 150
        '
        'tabErrorCheckLog
        '
        Me.tabErrorCheckLog.Controls.Add(Me.lisErrorCheckLog)
        Me.tabErrorCheckLog.ImageKey = "exclamation-triangle_solid16.png"
        Me.tabErrorCheckLog.Location = New System.Drawing.Point(4, 25)
        Me.tabErrorCheckLog.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabErrorCheckLog.Name = "tabErrorCheckLog"
        Me.tabErrorCheckLog.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabErrorCheckLog.Size = New System.Drawing.Size(1576, 221)
        Me.tabErrorCheckLog.TabIndex = 8
        Me.tabErrorCheckLog.Text = "Error check"
        Me.tabErrorCheckLog.UseVisualStyleBackColor = True
        '
        'lisErrorCheckLog
        '
        Me.lisErrorCheckLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lisErrorCheckLog.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lisErrorCheckLog.FormattingEnabled = True
        Me.lisErrorCheckLog.HorizontalScrollbar = True
        Me.lisErrorCheckLog.ItemHeight = 16
        Me.lisErrorCheckLog.Location = New System.Drawing.Point(2, 4)
        Me.lisErrorCheckLog.Name = "lisErrorCheckLog"
        Me.lisErrorCheckLog.Size = New System.Drawing.Size(1572, 213)
        Me.lisErrorCheckLog.TabIndex = 0
        '
        'tabRefSignature
        '
        Me.tabRefSignature.Controls.Add(Me.ucRefereeConfirmation)
        Me.tabRefSignature.ImageKey = "signature_solid16.png"
        Me.tabRefSignature.Location = New System.Drawing.Point(4, 25)
        Me.tabRefSignature.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabRefSignature.Name = "tabRefSignature"
        Me.tabRefSignature.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabRefSignature.Size = New System.Drawing.Size(1576, 221)
        Me.tabRefSignature.TabIndex = 9
        Me.tabRefSignature.Tag = "REFCONFIRM"
        Me.tabRefSignature.Text = "Referee signature"
        Me.tabRefSignature.UseVisualStyleBackColor = True
        '
        'ucRefereeConfirmation
        '
        Me.ucRefereeConfirmation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucRefereeConfirmation.Location = New System.Drawing.Point(2, 4)
        Me.ucRefereeConfirmation.Name = "ucRefereeConfirmation"
        Me.ucRefereeConfirmation.Size = New System.Drawing.Size(1572, 213)
        Me.ucRefereeConfirmation.TabIndex = 0
        '
        'imlFontAwesome16
        '
        Me.imlFontAwesome16.ImageStream = CType(resources.GetObject("imlFontAwesome16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlFontAwesome16.TransparentColor = System.Drawing.Color.Transparent
        imlFontAwesome16.Images.SetKeyName(0, "address-book_regular16.png")
        imlFontAwesome16.Images.SetKeyName(1, "address-card_regular16.png")
        imlFontAwesome16.Images.SetKeyName(2, "angry_regular16.png")
        imlFontAwesome16.Images.SetKeyName(3, "arrow-alt-circle-down_regular16.png")
        imlFontAwesome16.Images.SetKeyName(4, "arrow-alt-circle-left_regular16.png")
        imlFontAwesome16.Images.SetKeyName(5, "arrow-alt-circle-right_regular16.png")
        imlFontAwesome16.Images.SetKeyName(6, "arrow-alt-circle-up_regular16.png")
        imlFontAwesome16.Images.SetKeyName(7, "bell_regular16.png")
        imlFontAwesome16.Images.SetKeyName(8, "bell-slash_regular16.png")
        imlFontAwesome16.Images.SetKeyName(9, "bookmark_regular16.png")
        imlFontAwesome16.Images.SetKeyName(10, "building_regular16.png")
        imlFontAwesome16.Images.SetKeyName(11, "calendar_regular16.png")
        imlFontAwesome16.Images.SetKeyName(12, "calendar-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(13, "calendar-check_regular16.png")
        imlFontAwesome16.Images.SetKeyName(14, "calendar-minus_regular16.png")
        imlFontAwesome16.Images.SetKeyName(15, "calendar-plus_regular16.png")
        imlFontAwesome16.Images.SetKeyName(16, "calendar-times_regular16.png")
        imlFontAwesome16.Images.SetKeyName(17, "caret-square-down_regular16.png")
        imlFontAwesome16.Images.SetKeyName(18, "caret-square-left_regular16.png")
        imlFontAwesome16.Images.SetKeyName(19, "caret-square-right_regular16.png")
        imlFontAwesome16.Images.SetKeyName(20, "caret-square-up_regular16.png")
        imlFontAwesome16.Images.SetKeyName(21, "chart-bar_regular16.png")
        imlFontAwesome16.Images.SetKeyName(22, "check-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(23, "check-square_regular16.png")
        imlFontAwesome16.Images.SetKeyName(24, "circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(25, "clipboard_regular16.png")
        imlFontAwesome16.Images.SetKeyName(26, "clock_regular16.png")
        imlFontAwesome16.Images.SetKeyName(27, "clone_regular16.png")
        imlFontAwesome16.Images.SetKeyName(28, "closed-captioning_regular16.png")
        imlFontAwesome16.Images.SetKeyName(29, "comment_regular16.png")
        imlFontAwesome16.Images.SetKeyName(30, "comment-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(31, "comment-dots_regular16.png")
        imlFontAwesome16.Images.SetKeyName(32, "comments_regular16.png")
        imlFontAwesome16.Images.SetKeyName(33, "compass_regular16.png")
        imlFontAwesome16.Images.SetKeyName(34, "copy_regular16.png")
        imlFontAwesome16.Images.SetKeyName(35, "copyright_regular16.png")
        imlFontAwesome16.Images.SetKeyName(36, "credit-card_regular16.png")
        imlFontAwesome16.Images.SetKeyName(37, "dizzy_regular16.png")
        imlFontAwesome16.Images.SetKeyName(38, "dot-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(39, "edit_regular16.png")
        imlFontAwesome16.Images.SetKeyName(40, "envelope_regular16.png")
        imlFontAwesome16.Images.SetKeyName(41, "envelope-open_regular16.png")
        imlFontAwesome16.Images.SetKeyName(42, "eye_regular16.png")
        imlFontAwesome16.Images.SetKeyName(43, "eye-slash_regular16.png")
        imlFontAwesome16.Images.SetKeyName(44, "file_regular16.png")
        imlFontAwesome16.Images.SetKeyName(45, "file-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(46, "file-archive_regular16.png")
        imlFontAwesome16.Images.SetKeyName(47, "file-audio_regular16.png")
        imlFontAwesome16.Images.SetKeyName(48, "file-code_regular16.png")
        imlFontAwesome16.Images.SetKeyName(49, "file-excel_regular16.png")
        imlFontAwesome16.Images.SetKeyName(50, "file-image_regular16.png")
        imlFontAwesome16.Images.SetKeyName(51, "file-pdf_regular16.png")
        imlFontAwesome16.Images.SetKeyName(52, "file-powerpoint_regular16.png")
        imlFontAwesome16.Images.SetKeyName(53, "file-video_regular16.png")
        imlFontAwesome16.Images.SetKeyName(54, "file-word_regular16.png")
        imlFontAwesome16.Images.SetKeyName(55, "flag_regular16.png")
        imlFontAwesome16.Images.SetKeyName(56, "flushed_regular16.png")
        imlFontAwesome16.Images.SetKeyName(57, "folder_regular16.png")
        imlFontAwesome16.Images.SetKeyName(58, "folder-open_regular16.png")
        imlFontAwesome16.Images.SetKeyName(59, "font-awesome-logo-full_regular16.png")
        imlFontAwesome16.Images.SetKeyName(60, "frown_regular16.png")
        imlFontAwesome16.Images.SetKeyName(61, "frown-open_regular16.png")
        imlFontAwesome16.Images.SetKeyName(62, "futbol_regular16.png")
        imlFontAwesome16.Images.SetKeyName(63, "gem_regular16.png")
        imlFontAwesome16.Images.SetKeyName(64, "grimace_regular16.png")
        imlFontAwesome16.Images.SetKeyName(65, "grin_regular16.png")
        imlFontAwesome16.Images.SetKeyName(66, "grin-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(67, "grin-beam_regular16.png")
        imlFontAwesome16.Images.SetKeyName(68, "grin-beam-sweat_regular16.png")
        imlFontAwesome16.Images.SetKeyName(69, "grin-hearts_regular16.png")
        imlFontAwesome16.Images.SetKeyName(70, "grin-squint_regular16.png")
        imlFontAwesome16.Images.SetKeyName(71, "grin-squint-tears_regular16.png")
        imlFontAwesome16.Images.SetKeyName(72, "grin-stars_regular16.png")
        imlFontAwesome16.Images.SetKeyName(73, "grin-tears_regular16.png")
        imlFontAwesome16.Images.SetKeyName(74, "grin-tongue_regular16.png")
        imlFontAwesome16.Images.SetKeyName(75, "grin-tongue-squint_regular16.png")
        imlFontAwesome16.Images.SetKeyName(76, "grin-tongue-wink_regular16.png")
        imlFontAwesome16.Images.SetKeyName(77, "grin-wink_regular16.png")
        imlFontAwesome16.Images.SetKeyName(78, "hand-lizard_regular16.png")
        imlFontAwesome16.Images.SetKeyName(79, "hand-paper_regular16.png")
        imlFontAwesome16.Images.SetKeyName(80, "hand-peace_regular16.png")
        imlFontAwesome16.Images.SetKeyName(81, "hand-point-down_regular16.png")
        imlFontAwesome16.Images.SetKeyName(82, "hand-pointer_regular16.png")
        imlFontAwesome16.Images.SetKeyName(83, "hand-point-left_regular16.png")
        imlFontAwesome16.Images.SetKeyName(84, "hand-point-right_regular16.png")
        imlFontAwesome16.Images.SetKeyName(85, "hand-point-up_regular16.png")
        imlFontAwesome16.Images.SetKeyName(86, "hand-rock_regular16.png")
        imlFontAwesome16.Images.SetKeyName(87, "hand-scissors_regular16.png")
        imlFontAwesome16.Images.SetKeyName(88, "handshake_regular16.png")
        imlFontAwesome16.Images.SetKeyName(89, "hand-spock_regular16.png")
        imlFontAwesome16.Images.SetKeyName(90, "hdd_regular16.png")
        imlFontAwesome16.Images.SetKeyName(91, "heart_regular16.png")
        imlFontAwesome16.Images.SetKeyName(92, "hospital_regular16.png")
        imlFontAwesome16.Images.SetKeyName(93, "hourglass_regular16.png")
        imlFontAwesome16.Images.SetKeyName(94, "id-badge_regular16.png")
        imlFontAwesome16.Images.SetKeyName(95, "id-card_regular16.png")
        imlFontAwesome16.Images.SetKeyName(96, "image_regular16.png")
        imlFontAwesome16.Images.SetKeyName(97, "images_regular16.png")
        imlFontAwesome16.Images.SetKeyName(98, "keyboard_regular16.png")
        imlFontAwesome16.Images.SetKeyName(99, "kiss_regular16.png")
        imlFontAwesome16.Images.SetKeyName(100, "kiss-beam_regular16.png")
        imlFontAwesome16.Images.SetKeyName(101, "kiss-wink-heart_regular16.png")
        imlFontAwesome16.Images.SetKeyName(102, "laugh_regular16.png")
        imlFontAwesome16.Images.SetKeyName(103, "laugh-beam_regular16.png")
        imlFontAwesome16.Images.SetKeyName(104, "laugh-squint_regular16.png")
        imlFontAwesome16.Images.SetKeyName(105, "laugh-wink_regular16.png")
        imlFontAwesome16.Images.SetKeyName(106, "lemon_regular16.png")
        imlFontAwesome16.Images.SetKeyName(107, "life-ring_regular16.png")
        imlFontAwesome16.Images.SetKeyName(108, "lightbulb_regular16.png")
        imlFontAwesome16.Images.SetKeyName(109, "list-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(110, "map_regular16.png")
        imlFontAwesome16.Images.SetKeyName(111, "meh_regular16.png")
        imlFontAwesome16.Images.SetKeyName(112, "meh-blank_regular16.png")
        imlFontAwesome16.Images.SetKeyName(113, "meh-rolling-eyes_regular16.png")
        imlFontAwesome16.Images.SetKeyName(114, "minus-square_regular16.png")
        imlFontAwesome16.Images.SetKeyName(115, "money-bill-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(116, "moon_regular16.png")
        imlFontAwesome16.Images.SetKeyName(117, "newspaper_regular16.png")
        imlFontAwesome16.Images.SetKeyName(118, "object-group_regular16.png")
        imlFontAwesome16.Images.SetKeyName(119, "object-ungroup_regular16.png")
        imlFontAwesome16.Images.SetKeyName(120, "paper-plane_regular16.png")
        imlFontAwesome16.Images.SetKeyName(121, "pause-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(122, "play-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(123, "plus-square_regular16.png")
        imlFontAwesome16.Images.SetKeyName(124, "question-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(125, "registered_regular16.png")
        imlFontAwesome16.Images.SetKeyName(126, "sad-cry_regular16.png")
        imlFontAwesome16.Images.SetKeyName(127, "sad-tear_regular16.png")
        imlFontAwesome16.Images.SetKeyName(128, "save_regular16.png")
        imlFontAwesome16.Images.SetKeyName(129, "share-square_regular16.png")
        imlFontAwesome16.Images.SetKeyName(130, "smile_regular16.png")
        imlFontAwesome16.Images.SetKeyName(131, "smile-beam_regular16.png")
        imlFontAwesome16.Images.SetKeyName(132, "smile-wink_regular16.png")
        imlFontAwesome16.Images.SetKeyName(133, "snowflake_regular16.png")
        imlFontAwesome16.Images.SetKeyName(134, "square_regular16.png")
        imlFontAwesome16.Images.SetKeyName(135, "star_regular16.png")
        imlFontAwesome16.Images.SetKeyName(136, "star-half_regular16.png")
        imlFontAwesome16.Images.SetKeyName(137, "sticky-note_regular16.png")
        imlFontAwesome16.Images.SetKeyName(138, "stop-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(139, "sun_regular16.png")
        imlFontAwesome16.Images.SetKeyName(140, "surprise_regular16.png")
        imlFontAwesome16.Images.SetKeyName(141, "thumbs-down_regular16.png")
        imlFontAwesome16.Images.SetKeyName(142, "thumbs-up_regular16.png")
        imlFontAwesome16.Images.SetKeyName(143, "times-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(144, "tired_regular16.png")
        imlFontAwesome16.Images.SetKeyName(145, "trash-alt_regular16.png")
        imlFontAwesome16.Images.SetKeyName(146, "user_regular16.png")
        imlFontAwesome16.Images.SetKeyName(147, "user-circle_regular16.png")
        imlFontAwesome16.Images.SetKeyName(148, "window-close_regular16.png")
        imlFontAwesome16.Images.SetKeyName(149, "window-maximize_regular16.png")
        imlFontAwesome16.Images.SetKeyName(150, "window-minimize_regular16.png")
        imlFontAwesome16.Images.SetKeyName(151, "window-restore_regular16.png")
        imlFontAwesome16.Images.SetKeyName(152, "ad_solid16.png")
        imlFontAwesome16.Images.SetKeyName(153, "address-book_solid16.png")
        imlFontAwesome16.Images.SetKeyName(154, "address-card_solid16.png")
        imlFontAwesome16.Images.SetKeyName(155, "adjust_solid16.png")
        imlFontAwesome16.Images.SetKeyName(156, "air-freshener_solid16.png")
        imlFontAwesome16.Images.SetKeyName(157, "align-center_solid16.png")
        imlFontAwesome16.Images.SetKeyName(158, "align-justify_solid16.png")
        imlFontAwesome16.Images.SetKeyName(159, "align-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(160, "align-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(161, "allergies_solid16.png")
        imlFontAwesome16.Images.SetKeyName(162, "ambulance_solid16.png")
        imlFontAwesome16.Images.SetKeyName(163, "american-sign-language-interpreting_solid16.png")
        imlFontAwesome16.Images.SetKeyName(164, "anchor_solid16.png")
        imlFontAwesome16.Images.SetKeyName(165, "angle-double-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(166, "angle-double-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(167, "angle-double-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(168, "angle-double-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(169, "angle-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(170, "angle-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(171, "angle-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(172, "angle-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(173, "angry_solid16.png")
        imlFontAwesome16.Images.SetKeyName(174, "ankh_solid16.png")
        imlFontAwesome16.Images.SetKeyName(175, "apple-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(176, "archive_solid16.png")
        imlFontAwesome16.Images.SetKeyName(177, "archway_solid16.png")
        imlFontAwesome16.Images.SetKeyName(178, "arrow-alt-circle-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(179, "arrow-alt-circle-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(180, "arrow-alt-circle-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(181, "arrow-alt-circle-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(182, "arrow-circle-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(183, "arrow-circle-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(184, "arrow-circle-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(185, "arrow-circle-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(186, "arrow-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(187, "arrow-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(188, "arrow-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(189, "arrows-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(190, "arrows-alt-h_solid16.png")
        imlFontAwesome16.Images.SetKeyName(191, "arrows-alt-v_solid16.png")
        imlFontAwesome16.Images.SetKeyName(192, "arrow-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(193, "assistive-listening-systems_solid16.png")
        imlFontAwesome16.Images.SetKeyName(194, "asterisk_solid16.png")
        imlFontAwesome16.Images.SetKeyName(195, "at_solid16.png")
        imlFontAwesome16.Images.SetKeyName(196, "atlas_solid16.png")
        imlFontAwesome16.Images.SetKeyName(197, "atom_solid16.png")
        imlFontAwesome16.Images.SetKeyName(198, "audio-description_solid16.png")
        imlFontAwesome16.Images.SetKeyName(199, "award_solid16.png")
        imlFontAwesome16.Images.SetKeyName(200, "baby_solid16.png")
        imlFontAwesome16.Images.SetKeyName(201, "baby-carriage_solid16.png")
        imlFontAwesome16.Images.SetKeyName(202, "backspace_solid16.png")
        imlFontAwesome16.Images.SetKeyName(203, "backward_solid16.png")
        imlFontAwesome16.Images.SetKeyName(204, "bacon_solid16.png")
        imlFontAwesome16.Images.SetKeyName(205, "bacteria_solid16.png")
        imlFontAwesome16.Images.SetKeyName(206, "bacterium_solid16.png")
        imlFontAwesome16.Images.SetKeyName(207, "bahai_solid16.png")
        imlFontAwesome16.Images.SetKeyName(208, "balance-scale_solid16.png")
        imlFontAwesome16.Images.SetKeyName(209, "balance-scale-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(210, "balance-scale-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(211, "ban_solid16.png")
        imlFontAwesome16.Images.SetKeyName(212, "band-aid_solid16.png")
        imlFontAwesome16.Images.SetKeyName(213, "barcode_solid16.png")
        imlFontAwesome16.Images.SetKeyName(214, "bars_solid16.png")
        imlFontAwesome16.Images.SetKeyName(215, "baseball-ball_solid16.png")
        imlFontAwesome16.Images.SetKeyName(216, "basketball-ball_solid16.png")
        imlFontAwesome16.Images.SetKeyName(217, "bath_solid16.png")
        imlFontAwesome16.Images.SetKeyName(218, "battery-empty_solid16.png")
        imlFontAwesome16.Images.SetKeyName(219, "battery-full_solid16.png")
        imlFontAwesome16.Images.SetKeyName(220, "battery-half_solid16.png")
        imlFontAwesome16.Images.SetKeyName(221, "battery-quarter_solid16.png")
        imlFontAwesome16.Images.SetKeyName(222, "battery-three-quarters_solid16.png")
        imlFontAwesome16.Images.SetKeyName(223, "bed_solid16.png")
        imlFontAwesome16.Images.SetKeyName(224, "beer_solid16.png")
        imlFontAwesome16.Images.SetKeyName(225, "bell_solid16.png")
        imlFontAwesome16.Images.SetKeyName(226, "bell-slash_solid16.png")
        imlFontAwesome16.Images.SetKeyName(227, "bezier-curve_solid16.png")
        imlFontAwesome16.Images.SetKeyName(228, "bible_solid16.png")
        imlFontAwesome16.Images.SetKeyName(229, "bicycle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(230, "biking_solid16.png")
        imlFontAwesome16.Images.SetKeyName(231, "binoculars_solid16.png")
        imlFontAwesome16.Images.SetKeyName(232, "biohazard_solid16.png")
        imlFontAwesome16.Images.SetKeyName(233, "birthday-cake_solid16.png")
        imlFontAwesome16.Images.SetKeyName(234, "blender_solid16.png")
        imlFontAwesome16.Images.SetKeyName(235, "blender-phone_solid16.png")
        imlFontAwesome16.Images.SetKeyName(236, "blind_solid16.png")
        imlFontAwesome16.Images.SetKeyName(237, "blog_solid16.png")
        imlFontAwesome16.Images.SetKeyName(238, "bold_solid16.png")
        imlFontAwesome16.Images.SetKeyName(239, "bolt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(240, "bomb_solid16.png")
        imlFontAwesome16.Images.SetKeyName(241, "bone_solid16.png")
        imlFontAwesome16.Images.SetKeyName(242, "bong_solid16.png")
        imlFontAwesome16.Images.SetKeyName(243, "book_solid16.png")
        imlFontAwesome16.Images.SetKeyName(244, "book-dead_solid16.png")
        imlFontAwesome16.Images.SetKeyName(245, "bookmark_solid16.png")
        imlFontAwesome16.Images.SetKeyName(246, "book-medical_solid16.png")
        imlFontAwesome16.Images.SetKeyName(247, "book-open_solid16.png")
        imlFontAwesome16.Images.SetKeyName(248, "book-reader_solid16.png")
        imlFontAwesome16.Images.SetKeyName(249, "border-all_solid16.png")
        imlFontAwesome16.Images.SetKeyName(250, "border-none_solid16.png")
        imlFontAwesome16.Images.SetKeyName(251, "border-style_solid16.png")
        imlFontAwesome16.Images.SetKeyName(252, "bowling-ball_solid16.png")
        imlFontAwesome16.Images.SetKeyName(253, "box_solid16.png")
        imlFontAwesome16.Images.SetKeyName(254, "boxes_solid16.png")
        imlFontAwesome16.Images.SetKeyName(255, "box-open_solid16.png")
        imlFontAwesome16.Images.SetKeyName(256, "box-tissue_solid16.png")
        imlFontAwesome16.Images.SetKeyName(257, "braille_solid16.png")
        imlFontAwesome16.Images.SetKeyName(258, "brain_solid16.png")
        imlFontAwesome16.Images.SetKeyName(259, "bread-slice_solid16.png")
        imlFontAwesome16.Images.SetKeyName(260, "briefcase_solid16.png")
        imlFontAwesome16.Images.SetKeyName(261, "briefcase-medical_solid16.png")
        imlFontAwesome16.Images.SetKeyName(262, "broadcast-tower_solid16.png")
        imlFontAwesome16.Images.SetKeyName(263, "broom_solid16.png")
        imlFontAwesome16.Images.SetKeyName(264, "brush_solid16.png")
        imlFontAwesome16.Images.SetKeyName(265, "bug_solid16.png")
        imlFontAwesome16.Images.SetKeyName(266, "building_solid16.png")
        imlFontAwesome16.Images.SetKeyName(267, "bullhorn_solid16.png")
        imlFontAwesome16.Images.SetKeyName(268, "bullseye_solid16.png")
        imlFontAwesome16.Images.SetKeyName(269, "burn_solid16.png")
        imlFontAwesome16.Images.SetKeyName(270, "bus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(271, "bus-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(272, "business-time_solid16.png")
        imlFontAwesome16.Images.SetKeyName(273, "calculator_solid16.png")
        imlFontAwesome16.Images.SetKeyName(274, "calendar_solid16.png")
        imlFontAwesome16.Images.SetKeyName(275, "calendar-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(276, "calendar-check_solid16.png")
        imlFontAwesome16.Images.SetKeyName(277, "calendar-day_solid16.png")
        imlFontAwesome16.Images.SetKeyName(278, "calendar-minus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(279, "calendar-plus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(280, "calendar-times_solid16.png")
        imlFontAwesome16.Images.SetKeyName(281, "calendar-week_solid16.png")
        imlFontAwesome16.Images.SetKeyName(282, "camera_solid16.png")
        imlFontAwesome16.Images.SetKeyName(283, "camera-retro_solid16.png")
        imlFontAwesome16.Images.SetKeyName(284, "campground_solid16.png")
        imlFontAwesome16.Images.SetKeyName(285, "candy-cane_solid16.png")
        imlFontAwesome16.Images.SetKeyName(286, "cannabis_solid16.png")
        imlFontAwesome16.Images.SetKeyName(287, "capsules_solid16.png")
        imlFontAwesome16.Images.SetKeyName(288, "car_solid16.png")
        imlFontAwesome16.Images.SetKeyName(289, "car-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(290, "caravan_solid16.png")
        imlFontAwesome16.Images.SetKeyName(291, "car-battery_solid16.png")
        imlFontAwesome16.Images.SetKeyName(292, "car-crash_solid16.png")
        imlFontAwesome16.Images.SetKeyName(293, "caret-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(294, "caret-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(295, "caret-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(296, "caret-square-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(297, "caret-square-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(298, "caret-square-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(299, "caret-square-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(300, "caret-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(301, "carrot_solid16.png")
        imlFontAwesome16.Images.SetKeyName(302, "car-side_solid16.png")
        imlFontAwesome16.Images.SetKeyName(303, "cart-arrow-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(304, "cart-plus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(305, "cash-register_solid16.png")
        imlFontAwesome16.Images.SetKeyName(306, "cat_solid16.png")
        imlFontAwesome16.Images.SetKeyName(307, "certificate_solid16.png")
        imlFontAwesome16.Images.SetKeyName(308, "chair_solid16.png")
        imlFontAwesome16.Images.SetKeyName(309, "chalkboard_solid16.png")
        imlFontAwesome16.Images.SetKeyName(310, "chalkboard-teacher_solid16.png")
        imlFontAwesome16.Images.SetKeyName(311, "charging-station_solid16.png")
        imlFontAwesome16.Images.SetKeyName(312, "chart-area_solid16.png")
        imlFontAwesome16.Images.SetKeyName(313, "chart-bar_solid16.png")
        imlFontAwesome16.Images.SetKeyName(314, "chart-line_solid16.png")
        imlFontAwesome16.Images.SetKeyName(315, "chart-pie_solid16.png")
        imlFontAwesome16.Images.SetKeyName(316, "check_solid16.png")
        imlFontAwesome16.Images.SetKeyName(317, "check-circle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(318, "check-double_solid16.png")
        imlFontAwesome16.Images.SetKeyName(319, "check-square_solid16.png")
        imlFontAwesome16.Images.SetKeyName(320, "cheese_solid16.png")
        imlFontAwesome16.Images.SetKeyName(321, "chess_solid16.png")
        imlFontAwesome16.Images.SetKeyName(322, "chess-bishop_solid16.png")
        imlFontAwesome16.Images.SetKeyName(323, "chess-board_solid16.png")
        imlFontAwesome16.Images.SetKeyName(324, "chess-king_solid16.png")
        imlFontAwesome16.Images.SetKeyName(325, "chess-knight_solid16.png")
        imlFontAwesome16.Images.SetKeyName(326, "chess-pawn_solid16.png")
        imlFontAwesome16.Images.SetKeyName(327, "chess-queen_solid16.png")
        imlFontAwesome16.Images.SetKeyName(328, "chess-rook_solid16.png")
        imlFontAwesome16.Images.SetKeyName(329, "chevron-circle-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(330, "chevron-circle-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(331, "chevron-circle-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(332, "chevron-circle-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(333, "chevron-down_solid16.png")
        imlFontAwesome16.Images.SetKeyName(334, "chevron-left_solid16.png")
        imlFontAwesome16.Images.SetKeyName(335, "chevron-right_solid16.png")
        imlFontAwesome16.Images.SetKeyName(336, "chevron-up_solid16.png")
        imlFontAwesome16.Images.SetKeyName(337, "child_solid16.png")
        imlFontAwesome16.Images.SetKeyName(338, "church_solid16.png")
        imlFontAwesome16.Images.SetKeyName(339, "circle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(340, "circle-notch_solid16.png")
        imlFontAwesome16.Images.SetKeyName(341, "city_solid16.png")
        imlFontAwesome16.Images.SetKeyName(342, "clinic-medical_solid16.png")
        imlFontAwesome16.Images.SetKeyName(343, "clipboard_solid16.png")
        imlFontAwesome16.Images.SetKeyName(344, "clipboard-check_solid16.png")
        imlFontAwesome16.Images.SetKeyName(345, "clipboard-list_solid16.png")
        imlFontAwesome16.Images.SetKeyName(346, "clock_solid16.png")
        imlFontAwesome16.Images.SetKeyName(347, "clone_solid16.png")
        imlFontAwesome16.Images.SetKeyName(348, "closed-captioning_solid16.png")
        imlFontAwesome16.Images.SetKeyName(349, "cloud_solid16.png")
        imlFontAwesome16.Images.SetKeyName(350, "cloud-download-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(351, "cloud-meatball_solid16.png")
        imlFontAwesome16.Images.SetKeyName(352, "cloud-moon_solid16.png")
        imlFontAwesome16.Images.SetKeyName(353, "cloud-moon-rain_solid16.png")
        imlFontAwesome16.Images.SetKeyName(354, "cloud-rain_solid16.png")
        imlFontAwesome16.Images.SetKeyName(355, "cloud-showers-heavy_solid16.png")
        imlFontAwesome16.Images.SetKeyName(356, "cloud-sun_solid16.png")
        imlFontAwesome16.Images.SetKeyName(357, "cloud-sun-rain_solid16.png")
        imlFontAwesome16.Images.SetKeyName(358, "cloud-upload-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(359, "cocktail_solid16.png")
        imlFontAwesome16.Images.SetKeyName(360, "code_solid16.png")
        imlFontAwesome16.Images.SetKeyName(361, "code-branch_solid16.png")
        imlFontAwesome16.Images.SetKeyName(362, "coffee_solid16.png")
        imlFontAwesome16.Images.SetKeyName(363, "cog_solid16.png")
        imlFontAwesome16.Images.SetKeyName(364, "cogs_solid16.png")
        imlFontAwesome16.Images.SetKeyName(365, "coins_solid16.png")
        imlFontAwesome16.Images.SetKeyName(366, "columns_solid16.png")
        imlFontAwesome16.Images.SetKeyName(367, "comment_solid16.png")
        imlFontAwesome16.Images.SetKeyName(368, "comment-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(369, "comment-dollar_solid16.png")
        imlFontAwesome16.Images.SetKeyName(370, "comment-dots_solid16.png")
        imlFontAwesome16.Images.SetKeyName(371, "comment-medical_solid16.png")
        imlFontAwesome16.Images.SetKeyName(372, "comments_solid16.png")
        imlFontAwesome16.Images.SetKeyName(373, "comments-dollar_solid16.png")
        imlFontAwesome16.Images.SetKeyName(374, "comment-slash_solid16.png")
        imlFontAwesome16.Images.SetKeyName(375, "compact-disc_solid16.png")
        imlFontAwesome16.Images.SetKeyName(376, "compass_solid16.png")
        imlFontAwesome16.Images.SetKeyName(377, "compress_solid16.png")
        imlFontAwesome16.Images.SetKeyName(378, "compress-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(379, "compress-arrows-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(380, "concierge-bell_solid16.png")
        imlFontAwesome16.Images.SetKeyName(381, "cookie_solid16.png")
        imlFontAwesome16.Images.SetKeyName(382, "cookie-bite_solid16.png")
        imlFontAwesome16.Images.SetKeyName(383, "copy_solid16.png")
        imlFontAwesome16.Images.SetKeyName(384, "copyright_solid16.png")
        imlFontAwesome16.Images.SetKeyName(385, "couch_solid16.png")
        imlFontAwesome16.Images.SetKeyName(386, "credit-card_solid16.png")
        imlFontAwesome16.Images.SetKeyName(387, "crop_solid16.png")
        imlFontAwesome16.Images.SetKeyName(388, "crop-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(389, "cross_solid16.png")
        imlFontAwesome16.Images.SetKeyName(390, "crosshairs_solid16.png")
        imlFontAwesome16.Images.SetKeyName(391, "crow_solid16.png")
        imlFontAwesome16.Images.SetKeyName(392, "crown_solid16.png")
        imlFontAwesome16.Images.SetKeyName(393, "crutch_solid16.png")
        imlFontAwesome16.Images.SetKeyName(394, "cube_solid16.png")
        imlFontAwesome16.Images.SetKeyName(395, "cubes_solid16.png")
        imlFontAwesome16.Images.SetKeyName(396, "cut_solid16.png")
        imlFontAwesome16.Images.SetKeyName(397, "database_solid16.png")
        imlFontAwesome16.Images.SetKeyName(398, "deaf_solid16.png")
        imlFontAwesome16.Images.SetKeyName(399, "democrat_solid16.png")
        imlFontAwesome16.Images.SetKeyName(400, "desktop_solid16.png")
        imlFontAwesome16.Images.SetKeyName(401, "dharmachakra_solid16.png")
        imlFontAwesome16.Images.SetKeyName(402, "diagnoses_solid16.png")
        imlFontAwesome16.Images.SetKeyName(403, "dice_solid16.png")
        imlFontAwesome16.Images.SetKeyName(404, "dice-d20_solid16.png")
        imlFontAwesome16.Images.SetKeyName(405, "dice-d6_solid16.png")
        imlFontAwesome16.Images.SetKeyName(406, "dice-five_solid16.png")
        imlFontAwesome16.Images.SetKeyName(407, "dice-four_solid16.png")
        imlFontAwesome16.Images.SetKeyName(408, "dice-one_solid16.png")
        imlFontAwesome16.Images.SetKeyName(409, "dice-six_solid16.png")
        imlFontAwesome16.Images.SetKeyName(410, "dice-three_solid16.png")
        imlFontAwesome16.Images.SetKeyName(411, "dice-two_solid16.png")
        imlFontAwesome16.Images.SetKeyName(412, "digital-tachograph_solid16.png")
        imlFontAwesome16.Images.SetKeyName(413, "directions_solid16.png")
        imlFontAwesome16.Images.SetKeyName(414, "disease_solid16.png")
        imlFontAwesome16.Images.SetKeyName(415, "divide_solid16.png")
        imlFontAwesome16.Images.SetKeyName(416, "dizzy_solid16.png")
        imlFontAwesome16.Images.SetKeyName(417, "dna_solid16.png")
        imlFontAwesome16.Images.SetKeyName(418, "dog_solid16.png")
        imlFontAwesome16.Images.SetKeyName(419, "dollar-sign_solid16.png")
        imlFontAwesome16.Images.SetKeyName(420, "dolly_solid16.png")
        imlFontAwesome16.Images.SetKeyName(421, "dolly-flatbed_solid16.png")
        imlFontAwesome16.Images.SetKeyName(422, "donate_solid16.png")
        imlFontAwesome16.Images.SetKeyName(423, "door-closed_solid16.png")
        imlFontAwesome16.Images.SetKeyName(424, "door-open_solid16.png")
        imlFontAwesome16.Images.SetKeyName(425, "dot-circle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(426, "dove_solid16.png")
        imlFontAwesome16.Images.SetKeyName(427, "download_solid16.png")
        imlFontAwesome16.Images.SetKeyName(428, "drafting-compass_solid16.png")
        imlFontAwesome16.Images.SetKeyName(429, "dragon_solid16.png")
        imlFontAwesome16.Images.SetKeyName(430, "draw-polygon_solid16.png")
        imlFontAwesome16.Images.SetKeyName(431, "drum_solid16.png")
        imlFontAwesome16.Images.SetKeyName(432, "drum-steelpan_solid16.png")
        imlFontAwesome16.Images.SetKeyName(433, "drumstick-bite_solid16.png")
        imlFontAwesome16.Images.SetKeyName(434, "dumbbell_solid16.png")
        imlFontAwesome16.Images.SetKeyName(435, "dumpster_solid16.png")
        imlFontAwesome16.Images.SetKeyName(436, "dumpster-fire_solid16.png")
        imlFontAwesome16.Images.SetKeyName(437, "dungeon_solid16.png")
        imlFontAwesome16.Images.SetKeyName(438, "edit_solid16.png")
        imlFontAwesome16.Images.SetKeyName(439, "egg_solid16.png")
        imlFontAwesome16.Images.SetKeyName(440, "eject_solid16.png")
        imlFontAwesome16.Images.SetKeyName(441, "ellipsis-h_solid16.png")
        imlFontAwesome16.Images.SetKeyName(442, "ellipsis-v_solid16.png")
        imlFontAwesome16.Images.SetKeyName(443, "envelope_solid16.png")
        imlFontAwesome16.Images.SetKeyName(444, "envelope-open_solid16.png")
        imlFontAwesome16.Images.SetKeyName(445, "envelope-open-text_solid16.png")
        imlFontAwesome16.Images.SetKeyName(446, "envelope-square_solid16.png")
        imlFontAwesome16.Images.SetKeyName(447, "equals_solid16.png")
        imlFontAwesome16.Images.SetKeyName(448, "eraser_solid16.png")
        imlFontAwesome16.Images.SetKeyName(449, "ethernet_solid16.png")
        imlFontAwesome16.Images.SetKeyName(450, "euro-sign_solid16.png")
        imlFontAwesome16.Images.SetKeyName(451, "exchange-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(452, "exclamation_solid16.png")
        imlFontAwesome16.Images.SetKeyName(453, "exclamation-circle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(454, "exclamation-triangle_solid16.png")
        imlFontAwesome16.Images.SetKeyName(455, "expand_solid16.png")
        imlFontAwesome16.Images.SetKeyName(456, "expand-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(457, "expand-arrows-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(458, "external-link-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(459, "external-link-square-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(460, "eye_solid16.png")
        imlFontAwesome16.Images.SetKeyName(461, "eye-dropper_solid16.png")
        imlFontAwesome16.Images.SetKeyName(462, "eye-slash_solid16.png")
        imlFontAwesome16.Images.SetKeyName(463, "fan_solid16.png")
        imlFontAwesome16.Images.SetKeyName(464, "fast-backward_solid16.png")
        imlFontAwesome16.Images.SetKeyName(465, "fast-forward_solid16.png")
        imlFontAwesome16.Images.SetKeyName(466, "faucet_solid16.png")
        imlFontAwesome16.Images.SetKeyName(467, "fax_solid16.png")
        imlFontAwesome16.Images.SetKeyName(468, "feather_solid16.png")
        imlFontAwesome16.Images.SetKeyName(469, "feather-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(470, "female_solid16.png")
        imlFontAwesome16.Images.SetKeyName(471, "fighter-jet_solid16.png")
        imlFontAwesome16.Images.SetKeyName(472, "file_solid16.png")
        imlFontAwesome16.Images.SetKeyName(473, "file-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(474, "file-archive_solid16.png")
        imlFontAwesome16.Images.SetKeyName(475, "file-audio_solid16.png")
        imlFontAwesome16.Images.SetKeyName(476, "file-code_solid16.png")
        imlFontAwesome16.Images.SetKeyName(477, "file-contract_solid16.png")
        imlFontAwesome16.Images.SetKeyName(478, "file-csv_solid16.png")
        imlFontAwesome16.Images.SetKeyName(479, "file-download_solid16.png")
        imlFontAwesome16.Images.SetKeyName(480, "file-excel_solid16.png")
        imlFontAwesome16.Images.SetKeyName(481, "file-export_solid16.png")
        imlFontAwesome16.Images.SetKeyName(482, "file-image_solid16.png")
        imlFontAwesome16.Images.SetKeyName(483, "file-import_solid16.png")
        imlFontAwesome16.Images.SetKeyName(484, "file-invoice_solid16.png")
        imlFontAwesome16.Images.SetKeyName(485, "file-invoice-dollar_solid16.png")
        imlFontAwesome16.Images.SetKeyName(486, "file-medical_solid16.png")
        imlFontAwesome16.Images.SetKeyName(487, "file-medical-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(488, "file-pdf_solid16.png")
        imlFontAwesome16.Images.SetKeyName(489, "file-powerpoint_solid16.png")
        imlFontAwesome16.Images.SetKeyName(490, "file-prescription_solid16.png")
        imlFontAwesome16.Images.SetKeyName(491, "file-signature_solid16.png")
        imlFontAwesome16.Images.SetKeyName(492, "file-upload_solid16.png")
        imlFontAwesome16.Images.SetKeyName(493, "file-video_solid16.png")
        imlFontAwesome16.Images.SetKeyName(494, "file-word_solid16.png")
        imlFontAwesome16.Images.SetKeyName(495, "fill_solid16.png")
        imlFontAwesome16.Images.SetKeyName(496, "fill-drip_solid16.png")
        imlFontAwesome16.Images.SetKeyName(497, "film_solid16.png")
        imlFontAwesome16.Images.SetKeyName(498, "filter_solid16.png")
        imlFontAwesome16.Images.SetKeyName(499, "fingerprint_solid16.png")
        imlFontAwesome16.Images.SetKeyName(500, "fire_solid16.png")
        imlFontAwesome16.Images.SetKeyName(501, "fire-alt_solid16.png")
        imlFontAwesome16.Images.SetKeyName(502, "fire-extinguisher_solid16.png")
        imlFontAwesome16.Images.SetKeyName(503, "first-aid_solid16.png")
        imlFontAwesome16.Images.SetKeyName(504, "fish_solid16.png")
        imlFontAwesome16.Images.SetKeyName(505, "fist-raised_solid16.png")
        imlFontAwesome16.Images.SetKeyName(506, "flag_solid16.png")
        imlFontAwesome16.Images.SetKeyName(507, "flag-checkered_solid16.png")
        imlFontAwesome16.Images.SetKeyName(508, "flag-usa_solid16.png")
        imlFontAwesome16.Images.SetKeyName(509, "flask_solid16.png")
        imlFontAwesome16.Images.SetKeyName(510, "flushed_solid16.png")
        imlFontAwesome16.Images.SetKeyName(511, "folder_solid16.png")
        imlFontAwesome16.Images.SetKeyName(512, "folder-minus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(513, "folder-open_solid16.png")
        imlFontAwesome16.Images.SetKeyName(514, "folder-plus_solid16.png")
        imlFontAwesome16.Images.SetKeyName(515, "font_solid16.png")
    End Sub

End Class
