Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PenaltyGridAway.Size = New System.Drawing.Size(561, 247)
        Me.PenaltyGridAway.TabIndex = 0
        '
        'pnlTeamBHeader
        '
        Me.pnlTeamBHeader.Controls.Add(Me.theadTeamB)
        Me.pnlTeamBHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTeamBHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlTeamBHeader.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pnlTeamBHeader.Name = "pnlTeamBHeader"
        Me.pnlTeamBHeader.Size = New System.Drawing.Size(1344, 17)
        Me.pnlTeamBHeader.TabIndex = 16
        '
        'theadTeamB
        '
        Me.theadTeamB.BackColor = System.Drawing.Color.LightSkyBlue
        Me.theadTeamB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.theadTeamB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.theadTeamB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.theadTeamB.Location = New System.Drawing.Point(0, 0)
        Me.theadTeamB.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.theadTeamB.Name = "theadTeamB"
        Me.theadTeamB.Size = New System.Drawing.Size(1344, 17)
        Me.theadTeamB.TabIndex = 14
        Me.theadTeamB.TeamBackColor = System.Drawing.Color.LightSkyBlue
        Me.theadTeamB.TeamForeColor = System.Drawing.SystemColors.ControlText
        Me.theadTeamB.Teamname = ""
        Me.theadTeamB.TeamShortcode = "TEAM B:"
        '
        'pBottomDock
        '
        Me.pBottomDock.BackColor = System.Drawing.SystemColors.Control
        Me.pBottomDock.Controls.Add(Me.tabBottom)
        Me.pBottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pBottomDock.Location = New System.Drawing.Point(0, 611)
        Me.pBottomDock.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pBottomDock.Name = "pBottomDock"
        Me.pBottomDock.Size = New System.Drawing.Size(1584, 250)
        Me.pBottomDock.TabIndex = 27
        '
        'tabRight
        '
        Me.tabRight.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.tabRight.Controls.Add(Me.tabGameInfo)
        Me.tabRight.Controls.Add(Me.tabTiming)
        Me.tabRight.Controls.Add(Me.tabDataBoard)
        Me.tabRight.Controls.Add(Me.tabSetPeriod)
        Me.tabRight.Controls.Add(Me.tabEGA)
        Me.tabRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.tabRight.ImageList = Me.imlFontAwesome16
        Me.tabRight.Location = New System.Drawing.Point(1344, 72)
        Me.tabRight.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabRight.Multiline = True
        Me.tabRight.Name = "tabRight"
        Me.tabRight.SelectedIndex = 0
        Me.tabRight.Size = New System.Drawing.Size(240, 539)
        Me.tabRight.TabIndex = 28
        '
        'tabGameInfo
        '
        Me.tabGameInfo.Controls.Add(Me.Label6)
        Me.tabGameInfo.Controls.Add(Me.lblTalveno)
        Me.tabGameInfo.Controls.Add(Me.mcalGameDate)
        Me.tabGameInfo.Controls.Add(Me.txtVeranstalter)
        Me.tabGameInfo.Controls.Add(Me.btnEasyAccessSidebar)
        Me.tabGameInfo.Controls.Add(Me.lblVeranstalter)
        Me.tabGameInfo.Controls.Add(Me.txtAlterklasse)
        Me.tabGameInfo.Controls.Add(Me.lblAltersklasse)
        Me.tabGameInfo.Controls.Add(Me.lblTeamBShort)
        Me.tabGameInfo.Controls.Add(Me.lblTeamAShort)
        Me.tabGameInfo.Controls.Add(Me.chkDirectImport)
        Me.tabGameInfo.Controls.Add(Me.numPeriod)
        Me.tabGameInfo.Controls.Add(Me.txtClock)
        Me.tabGameInfo.Controls.Add(Me.txtGameSpectators)
        Me.tabGameInfo.Controls.Add(Me.Label3)
        Me.tabGameInfo.Controls.Add(Me.txtGameDate)
        Me.tabGameInfo.Controls.Add(Me.txtGameStart)
        Me.tabGameInfo.Controls.Add(Me.txtGameNo)
        Me.tabGameInfo.Controls.Add(Me.Label4)
        Me.tabGameInfo.Controls.Add(Me.txtEventName)
        Me.tabGameInfo.Controls.Add(Me.Label1)
        Me.tabGameInfo.Controls.Add(Me.txtVenueName)
        Me.tabGameInfo.Controls.Add(Me.Label2)
        Me.tabGameInfo.Controls.Add(Me.Label5)
        Me.tabGameInfo.ImageKey = "home_solid16.png"
        Me.tabGameInfo.Location = New System.Drawing.Point(4, 4)
        Me.tabGameInfo.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabGameInfo.Name = "tabGameInfo"
        Me.tabGameInfo.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabGameInfo.Size = New System.Drawing.Size(212, 531)
        Me.tabGameInfo.TabIndex = 1
        Me.tabGameInfo.Text = "Game Info"
        Me.tabGameInfo.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 100)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "GameNo:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTalveno
        '
        Me.lblTalveno.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTalveno.Image = CType(resources.GetObject("lblTalveno.Image"), System.Drawing.Image)
        Me.lblTalveno.Location = New System.Drawing.Point(2, 4)
        Me.lblTalveno.Name = "lblTalveno"
        Me.lblTalveno.Size = New System.Drawing.Size(208, 27)
        Me.lblTalveno.TabIndex = 37
        '
        'mcalGameDate
        '
        Me.mcalGameDate.Location = New System.Drawing.Point(6, 363)
        Me.mcalGameDate.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.mcalGameDate.Name = "mcalGameDate"
        Me.mcalGameDate.TabIndex = 18
        Me.mcalGameDate.Visible = False
        '
        'txtVeranstalter
        '
        Me.txtVeranstalter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVeranstalter.Location = New System.Drawing.Point(9, 432)
        Me.txtVeranstalter.Name = "txtVeranstalter"
        Me.txtVeranstalter.Size = New System.Drawing.Size(195, 23)
        Me.txtVeranstalter.TabIndex = 36
        '
        'btnEasyAccessSidebar
        '
        Me.btnEasyAccessSidebar.BackColor = System.Drawing.SystemColors.Control
        Me.btnEasyAccessSidebar.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnEasyAccessSidebar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnEasyAccessSidebar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnEasyAccessSidebar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEasyAccessSidebar.IconChar = FontAwesome.Sharp.IconChar.BookOpenReader
        Me.btnEasyAccessSidebar.IconColor = System.Drawing.Color.Black
        Me.btnEasyAccessSidebar.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.btnEasyAccessSidebar.IconSize = 32
        Me.btnEasyAccessSidebar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEasyAccessSidebar.Location = New System.Drawing.Point(8, 43)
        Me.btnEasyAccessSidebar.Name = "btnEasyAccessSidebar"
        Me.btnEasyAccessSidebar.Size = New System.Drawing.Size(195, 48)
        Me.btnEasyAccessSidebar.TabIndex = 48
        Me.btnEasyAccessSidebar.Text = "Easy access (F10)"
        Me.btnEasyAccessSidebar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEasyAccessSidebar.UseVisualStyleBackColor = False
        '
        'lblVeranstalter
        '
        Me.lblVeranstalter.AutoSize = True
        Me.lblVeranstalter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVeranstalter.Location = New System.Drawing.Point(6, 413)
        Me.lblVeranstalter.Name = "lblVeranstalter"
        Me.lblVeranstalter.Size = New System.Drawing.Size(90, 16)
        Me.lblVeranstalter.TabIndex = 35
        Me.lblVeranstalter.Text = "Veranstalter"
        '
        'txtAlterklasse
        '
        Me.txtAlterklasse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlterklasse.Location = New System.Drawing.Point(9, 382)
        Me.txtAlterklasse.Name = "txtAlterklasse"
        Me.txtAlterklasse.Size = New System.Drawing.Size(195, 23)
        Me.txtAlterklasse.TabIndex = 34
        '
        'lblAltersklasse
        '
        Me.lblAltersklasse.AutoSize = True
        Me.lblAltersklasse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAltersklasse.Location = New System.Drawing.Point(6, 363)
        Me.lblAltersklasse.Name = "lblAltersklasse"
        Me.lblAltersklasse.Size = New System.Drawing.Size(87, 16)
        Me.lblAltersklasse.TabIndex = 33
        Me.lblAltersklasse.Text = "Altersklasse"
        '
        'lblTeamBShort
        '
        Me.lblTeamBShort.Location = New System.Drawing.Point(66, 525)
        Me.lblTeamBShort.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTeamBShort.Name = "lblTeamBShort"
        Me.lblTeamBShort.Size = New System.Drawing.Size(52, 16)
        Me.lblTeamBShort.TabIndex = 29
        Me.lblTeamBShort.Text = "AWAY"
        Me.lblTeamBShort.Visible = False
        '
        'lblTeamAShort
        '
        Me.lblTeamAShort.Location = New System.Drawing.Point(9, 525)
        Me.lblTeamAShort.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTeamAShort.Name = "lblTeamAShort"
        Me.lblTeamAShort.Size = New System.Drawing.Size(52, 16)
        Me.lblTeamAShort.TabIndex = 28
        Me.lblTeamAShort.Text = "HOME"
        Me.lblTeamAShort.Visible = False
        '
        'chkDirectImport
        '
        Me.chkDirectImport.AutoSize = True
        Me.chkDirectImport.Location = New System.Drawing.Point(9, 480)
        Me.chkDirectImport.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.chkDirectImport.Name = "chkDirectImport"
        Me.chkDirectImport.Size = New System.Drawing.Size(85, 17)
        Me.chkDirectImport.TabIndex = 27
        Me.chkDirectImport.Text = "directImport"
        Me.chkDirectImport.UseVisualStyleBackColor = True
        Me.chkDirectImport.Visible = False
        '
        'numPeriod
        '
        Me.numPeriod.Location = New System.Drawing.Point(98, 483)
        Me.numPeriod.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.numPeriod.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numPeriod.Name = "numPeriod"
        Me.numPeriod.Size = New System.Drawing.Size(38, 21)
        Me.numPeriod.TabIndex = 26
        Me.numPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPeriod.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txtClock
        '
        Me.txtClock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtClock.ContextMenuStrip = Me.ContextMenuStrip2
        Me.txtClock.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClock.Location = New System.Drawing.Point(142, 481)
        Me.txtClock.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtClock.Name = "txtClock"
        Me.txtClock.Size = New System.Drawing.Size(42, 23)
        Me.txtClock.TabIndex = 24
        Me.txtClock.Text = "00:00"
        Me.txtClock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmGKrecordsAuto})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(201, 26)
        '
        'tsmGKrecordsAuto
        '
        Me.tsmGKrecordsAuto.Image = CType(resources.GetObject("tsmGKrecordsAuto.Image"), System.Drawing.Image)
        Me.tsmGKrecordsAuto.Name = "tsmGKrecordsAuto"
        Me.tsmGKrecordsAuto.Size = New System.Drawing.Size(200, 22)
        Me.tsmGKrecordsAuto.Text = "Auto-write GK records"
        '
        'txtGameSpectators
        '
        Me.txtGameSpectators.BackColor = System.Drawing.Color.White
        Me.txtGameSpectators.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameSpectators.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameSpectators.Location = New System.Drawing.Point(8, 288)
        Me.txtGameSpectators.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameSpectators.Name = "txtGameSpectators"
        Me.txtGameSpectators.Size = New System.Drawing.Size(195, 23)
        Me.txtGameSpectators.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 315)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGameDate
        '
        Me.txtGameDate.BackColor = System.Drawing.Color.White
        Me.txtGameDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameDate.Location = New System.Drawing.Point(8, 332)
        Me.txtGameDate.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameDate.Name = "txtGameDate"
        Me.txtGameDate.ReadOnly = True
        Me.txtGameDate.Size = New System.Drawing.Size(195, 23)
        Me.txtGameDate.TabIndex = 17
        '
        'txtGameStart
        '
        Me.txtGameStart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameStart.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameStart.Location = New System.Drawing.Point(9, 244)
        Me.txtGameStart.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameStart.Name = "txtGameStart"
        Me.txtGameStart.Size = New System.Drawing.Size(195, 23)
        Me.txtGameStart.TabIndex = 19
        '
        'txtGameNo
        '
        Me.txtGameNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameNo.Enabled = False
        Me.txtGameNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameNo.Location = New System.Drawing.Point(9, 116)
        Me.txtGameNo.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameNo.Name = "txtGameNo"
        Me.txtGameNo.Size = New System.Drawing.Size(195, 23)
        Me.txtGameNo.TabIndex = 23
        Me.txtGameNo.Text = "EF25"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 227)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 16)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Start:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventName
        '
        Me.txtEventName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEventName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEventName.Location = New System.Drawing.Point(9, 158)
        Me.txtEventName.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(195, 23)
        Me.txtEventName.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 142)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Event:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVenueName
        '
        Me.txtVenueName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVenueName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVenueName.Location = New System.Drawing.Point(9, 200)
        Me.txtVenueName.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtVenueName.Name = "txtVenueName"
        Me.txtVenueName.Size = New System.Drawing.Size(195, 23)
        Me.txtVenueName.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 184)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Venue:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 272)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Spectators:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabTiming
        '
        Me.tabTiming.Controls.Add(Me.lblDoubleClickInfo)
        Me.tabTiming.Controls.Add(Me.lblManualTimingHeader)
        Me.tabTiming.Controls.Add(Me.StopwatchTimingController1)
        Me.tabTiming.ImageKey = "stopwatch_solid16.png"
        Me.tabTiming.Location = New System.Drawing.Point(4, 4)
        Me.tabTiming.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabTiming.Name = "tabTiming"
        Me.tabTiming.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabTiming.Size = New System.Drawing.Size(213, 531)
        Me.tabTiming.TabIndex = 3
        Me.tabTiming.Text = "Manual Timing"
        Me.tabTiming.UseVisualStyleBackColor = True
        '
        'lblDoubleClickInfo
        '
        Me.lblDoubleClickInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDoubleClickInfo.Location = New System.Drawing.Point(2, 354)
        Me.lblDoubleClickInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDoubleClickInfo.Name = "lblDoubleClickInfo"
        Me.lblDoubleClickInfo.Size = New System.Drawing.Size(209, 14)
        Me.lblDoubleClickInfo.TabIndex = 3
        Me.lblDoubleClickInfo.Text = "QUICK TIMING / CTRL-DOUBLECLICK"
        '
        'lblManualTimingHeader
        '
        Me.lblManualTimingHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblManualTimingHeader.Location = New System.Drawing.Point(2, 341)
        Me.lblManualTimingHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblManualTimingHeader.Name = "lblManualTimingHeader"
        Me.lblManualTimingHeader.Size = New System.Drawing.Size(209, 14)
        Me.lblManualTimingHeader.TabIndex = 2
        Me.lblManualTimingHeader.Text = "QUICK TIMING / CTRL-DOUBLECLICK"
        '
        'StopwatchTimingController1
        '
        Me.StopwatchTimingController1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StopwatchTimingController1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopwatchTimingController1.Location = New System.Drawing.Point(2, 4)
        Me.StopwatchTimingController1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.StopwatchTimingController1.Name = "StopwatchTimingController1"
        Me.StopwatchTimingController1.Provider = Nothing
        Me.StopwatchTimingController1.Size = New System.Drawing.Size(209, 337)
        Me.StopwatchTimingController1.TabIndex = 1
        '
        'tabDataBoard
        '
        Me.tabDataBoard.Controls.Add(Me.gboxBeaconConnection)
        Me.tabDataBoard.Controls.Add(Me.GroupBox9)
        Me.tabDataBoard.ImageKey = "expand-arrows-alt_solid16.png"
        Me.tabDataBoard.Location = New System.Drawing.Point(4, 4)
        Me.tabDataBoard.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabDataBoard.Name = "tabDataBoard"
        Me.tabDataBoard.Size = New System.Drawing.Size(213, 531)
        Me.tabDataBoard.TabIndex = 2
        Me.tabDataBoard.Text = "data:board"
        Me.tabDataBoard.UseVisualStyleBackColor = True
        '
        'gboxBeaconConnection
        '
        Me.gboxBeaconConnection.Controls.Add(Me.pTopTimeOnIce)
        Me.gboxBeaconConnection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxBeaconConnection.Location = New System.Drawing.Point(0, 253)
        Me.gboxBeaconConnection.Name = "gboxBeaconConnection"
        Me.gboxBeaconConnection.Size = New System.Drawing.Size(213, 278)
        Me.gboxBeaconConnection.TabIndex = 7
        Me.gboxBeaconConnection.TabStop = False
        Me.gboxBeaconConnection.Text = "Beacon"
        '
        'pTopTimeOnIce
        '
        Me.pTopTimeOnIce.Controls.Add(Me.lblToiHomeHeader)
        Me.pTopTimeOnIce.Controls.Add(Me.txtBeaconTime)
        Me.pTopTimeOnIce.Controls.Add(Me.Label44)
        Me.pTopTimeOnIce.Controls.Add(Me.lblToiAwayHeader)
        Me.pTopTimeOnIce.Controls.Add(Me.txtBeaconPeriod)
        Me.pTopTimeOnIce.Controls.Add(Me.txtAbsoluteTime)
        Me.pTopTimeOnIce.Controls.Add(Me.lblToiAway)
        Me.pTopTimeOnIce.Controls.Add(Me.Label45)
        Me.pTopTimeOnIce.Controls.Add(Me.lblToiHome)
        Me.pTopTimeOnIce.Controls.Add(Me.Label46)
        Me.pTopTimeOnIce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pTopTimeOnIce.Location = New System.Drawing.Point(3, 17)
        Me.pTopTimeOnIce.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pTopTimeOnIce.Name = "pTopTimeOnIce"
        Me.pTopTimeOnIce.Size = New System.Drawing.Size(207, 258)
        Me.pTopTimeOnIce.TabIndex = 45
        '
        'lblToiHomeHeader
        '
        Me.lblToiHomeHeader.AutoSize = True
        Me.lblToiHomeHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToiHomeHeader.Location = New System.Drawing.Point(2, 6)
        Me.lblToiHomeHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblToiHomeHeader.Name = "lblToiHomeHeader"
        Me.lblToiHomeHeader.Size = New System.Drawing.Size(105, 13)
        Me.lblToiHomeHeader.TabIndex = 39
        Me.lblToiHomeHeader.Text = "HOME Players on ice"
        Me.lblToiHomeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBeaconTime
        '
        Me.txtBeaconTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBeaconTime.ContextMenuStrip = Me.ContextMenuStrip5
        Me.txtBeaconTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeaconTime.ForeColor = System.Drawing.Color.Black
        Me.txtBeaconTime.Location = New System.Drawing.Point(6, 116)
        Me.txtBeaconTime.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtBeaconTime.Name = "txtBeaconTime"
        Me.txtBeaconTime.Size = New System.Drawing.Size(82, 27)
        Me.txtBeaconTime.TabIndex = 31
        Me.txtBeaconTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(6, 103)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(42, 13)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "Beacon"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToiAwayHeader
        '
        Me.lblToiAwayHeader.AutoSize = True
        Me.lblToiAwayHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToiAwayHeader.Location = New System.Drawing.Point(6, 57)
        Me.lblToiAwayHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblToiAwayHeader.Name = "lblToiAwayHeader"
        Me.lblToiAwayHeader.Size = New System.Drawing.Size(106, 13)
        Me.lblToiAwayHeader.TabIndex = 40
        Me.lblToiAwayHeader.Text = "AWAY Players on ice"
        Me.lblToiAwayHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBeaconPeriod
        '
        Me.txtBeaconPeriod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBeaconPeriod.ContextMenuStrip = Me.ContextMenuStrip5
        Me.txtBeaconPeriod.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeaconPeriod.ForeColor = System.Drawing.Color.Black
        Me.txtBeaconPeriod.Location = New System.Drawing.Point(95, 116)
        Me.txtBeaconPeriod.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtBeaconPeriod.Name = "txtBeaconPeriod"
        Me.txtBeaconPeriod.Size = New System.Drawing.Size(61, 27)
        Me.txtBeaconPeriod.TabIndex = 33
        Me.txtBeaconPeriod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAbsoluteTime
        '
        Me.txtAbsoluteTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAbsoluteTime.ContextMenuStrip = Me.ContextMenuStrip5
        Me.txtAbsoluteTime.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbsoluteTime.ForeColor = System.Drawing.Color.Black
        Me.txtAbsoluteTime.Location = New System.Drawing.Point(9, 160)
        Me.txtAbsoluteTime.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtAbsoluteTime.Name = "txtAbsoluteTime"
        Me.txtAbsoluteTime.Size = New System.Drawing.Size(82, 27)
        Me.txtAbsoluteTime.TabIndex = 34
        Me.txtAbsoluteTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblToiAway
        '
        Me.lblToiAway.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToiAway.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToiAway.Location = New System.Drawing.Point(6, 70)
        Me.lblToiAway.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblToiAway.Name = "lblToiAway"
        Me.lblToiAway.Size = New System.Drawing.Size(196, 30)
        Me.lblToiAway.TabIndex = 38
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(95, 103)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(37, 13)
        Me.Label45.TabIndex = 35
        Me.Label45.Text = "Period"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblToiHome
        '
        Me.lblToiHome.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToiHome.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToiHome.Location = New System.Drawing.Point(6, 19)
        Me.lblToiHome.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblToiHome.Name = "lblToiHome"
        Me.lblToiHome.Size = New System.Drawing.Size(196, 30)
        Me.lblToiHome.TabIndex = 37
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(6, 147)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(74, 13)
        Me.Label46.TabIndex = 36
        Me.Label46.Text = "Absolute Time"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.tsslPPC)
        Me.GroupBox9.Controls.Add(Me.lblDBgast)
        Me.GroupBox9.Controls.Add(Me.lblDBHeim)
        Me.GroupBox9.Controls.Add(Me.lblPenGast2)
        Me.GroupBox9.Controls.Add(Me.lblPenGast1)
        Me.GroupBox9.Controls.Add(Me.lblPenHeim2)
        Me.GroupBox9.Controls.Add(Me.lblPenHeim1)
        Me.GroupBox9.Controls.Add(Me.Button9)
        Me.GroupBox9.Controls.Add(Me.Button11)
        Me.GroupBox9.Controls.Add(Me.Button12)
        Me.GroupBox9.Controls.Add(Me.Button13)
        Me.GroupBox9.Controls.Add(Me.Button14)
        Me.GroupBox9.Controls.Add(Me.txtNewPen)
        Me.GroupBox9.Controls.Add(Me.lblDBperiod)
        Me.GroupBox9.Controls.Add(Me.lblDBmmss)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.btnStartStop)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(213, 253)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Spieluhr-Steuerung"
        '
        'tsslPPC
        '
        Me.tsslPPC.BackColor = System.Drawing.Color.Silver
        Me.tsslPPC.Font = New System.Drawing.Font("Tahoma", 7.75!)
        Me.tsslPPC.Location = New System.Drawing.Point(6, 106)
        Me.tsslPPC.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tsslPPC.Name = "tsslPPC"
        Me.tsslPPC.Size = New System.Drawing.Size(184, 35)
        Me.tsslPPC.TabIndex = 128
        Me.tsslPPC.Text = "5 vs 5"
        Me.tsslPPC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDBgast
        '
        Me.lblDBgast.Location = New System.Drawing.Point(97, 20)
        Me.lblDBgast.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblDBgast.Name = "lblDBgast"
        Me.lblDBgast.Size = New System.Drawing.Size(87, 21)
        Me.lblDBgast.TabIndex = 127
        Me.lblDBgast.Text = "GAST"
        '
        'lblDBHeim
        '
        Me.lblDBHeim.Location = New System.Drawing.Point(6, 20)
        Me.lblDBHeim.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.lblDBHeim.Name = "lblDBHeim"
        Me.lblDBHeim.Size = New System.Drawing.Size(87, 21)
        Me.lblDBHeim.TabIndex = 126
        Me.lblDBHeim.Text = "HEIM"
        '
        'lblPenGast2
        '
        Me.lblPenGast2.BackColor = System.Drawing.Color.LightGray
        Me.lblPenGast2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPenGast2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPenGast2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenGast2.Location = New System.Drawing.Point(54, 175)
        Me.lblPenGast2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPenGast2.Name = "lblPenGast2"
        Me.lblPenGast2.Size = New System.Drawing.Size(42, 23)
        Me.lblPenGast2.TabIndex = 124
        Me.lblPenGast2.Tag = "G2"
        Me.lblPenGast2.Text = "0:00"
        Me.lblPenGast2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPenGast1
        '
        Me.lblPenGast1.BackColor = System.Drawing.Color.LightGray
        Me.lblPenGast1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPenGast1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPenGast1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenGast1.Location = New System.Drawing.Point(54, 147)
        Me.lblPenGast1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPenGast1.Name = "lblPenGast1"
        Me.lblPenGast1.Size = New System.Drawing.Size(42, 23)
        Me.lblPenGast1.TabIndex = 123
        Me.lblPenGast1.Tag = "G1"
        Me.lblPenGast1.Text = "0:00"
        Me.lblPenGast1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPenHeim2
        '
        Me.lblPenHeim2.BackColor = System.Drawing.Color.LightGray
        Me.lblPenHeim2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPenHeim2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPenHeim2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenHeim2.Location = New System.Drawing.Point(6, 175)
        Me.lblPenHeim2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPenHeim2.Name = "lblPenHeim2"
        Me.lblPenHeim2.Size = New System.Drawing.Size(42, 23)
        Me.lblPenHeim2.TabIndex = 122
        Me.lblPenHeim2.Tag = "H2"
        Me.lblPenHeim2.Text = "0:00"
        Me.lblPenHeim2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPenHeim1
        '
        Me.lblPenHeim1.BackColor = System.Drawing.Color.LightGray
        Me.lblPenHeim1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPenHeim1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPenHeim1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenHeim1.Location = New System.Drawing.Point(6, 147)
        Me.lblPenHeim1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPenHeim1.Name = "lblPenHeim1"
        Me.lblPenHeim1.Size = New System.Drawing.Size(42, 23)
        Me.lblPenHeim1.TabIndex = 121
        Me.lblPenHeim1.Tag = "H1"
        Me.lblPenHeim1.Text = "0:00"
        Me.lblPenHeim1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(148, 201)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(38, 22)
        Me.Button9.TabIndex = 120
        Me.Button9.Text = "10"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(6, 201)
        Me.Button11.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(26, 22)
        Me.Button11.TabIndex = 119
        Me.Button11.Text = "0"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(76, 201)
        Me.Button12.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 22)
        Me.Button12.TabIndex = 118
        Me.Button12.Text = "5"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(102, 201)
        Me.Button13.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(41, 22)
        Me.Button13.TabIndex = 117
        Me.Button13.Text = "2+2"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(37, 201)
        Me.Button14.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(26, 22)
        Me.Button14.TabIndex = 116
        Me.Button14.Text = "2"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'txtNewPen
        '
        Me.txtNewPen.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPen.Location = New System.Drawing.Point(102, 173)
        Me.txtNewPen.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNewPen.Name = "txtNewPen"
        Me.txtNewPen.Size = New System.Drawing.Size(84, 27)
        Me.txtNewPen.TabIndex = 115
        Me.txtNewPen.Text = "0200"
        Me.txtNewPen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDBperiod
        '
        Me.lblDBperiod.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBperiod.Location = New System.Drawing.Point(98, 74)
        Me.lblDBperiod.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDBperiod.Name = "lblDBperiod"
        Me.lblDBperiod.Size = New System.Drawing.Size(83, 25)
        Me.lblDBperiod.TabIndex = 114
        Me.lblDBperiod.Text = "-"
        Me.lblDBperiod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDBmmss
        '
        Me.lblDBmmss.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBmmss.Location = New System.Drawing.Point(98, 50)
        Me.lblDBmmss.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDBmmss.Name = "lblDBmmss"
        Me.lblDBmmss.Size = New System.Drawing.Size(83, 25)
        Me.lblDBmmss.TabIndex = 113
        Me.lblDBmmss.Text = "----"
        Me.lblDBmmss.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(143, 147)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(42, 23)
        Me.Label27.TabIndex = 112
        Me.Label27.Text = "FORW"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(102, 147)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 23)
        Me.Label26.TabIndex = 111
        Me.Label26.Text = "BACK"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStartStop
        '
        Me.btnStartStop.BackColor = System.Drawing.Color.Red
        Me.btnStartStop.ForeColor = System.Drawing.Color.White
        Me.btnStartStop.Location = New System.Drawing.Point(2, 44)
        Me.btnStartStop.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(90, 59)
        Me.btnStartStop.TabIndex = 110
        Me.btnStartStop.Text = "Start/Stop"
        Me.btnStartStop.UseVisualStyleBackColor = False
        '
        'tabSetPeriod
        '
        Me.tabSetPeriod.Controls.Add(Me.flpPeriodButtons)
        Me.tabSetPeriod.ImageKey = "ellipsis-h_solid16.png"
        Me.tabSetPeriod.Location = New System.Drawing.Point(4, 4)
        Me.tabSetPeriod.Name = "tabSetPeriod"
        Me.tabSetPeriod.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSetPeriod.Size = New System.Drawing.Size(212, 531)
        Me.tabSetPeriod.TabIndex = 4
        Me.tabSetPeriod.Text = "Set Period"
        Me.tabSetPeriod.UseVisualStyleBackColor = True
        '
        'flpPeriodButtons
        '
        Me.flpPeriodButtons.AutoScroll = True
        Me.flpPeriodButtons.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.flpPeriodButtons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpPeriodButtons.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpPeriodButtons.Location = New System.Drawing.Point(3, 3)
        Me.flpPeriodButtons.Name = "flpPeriodButtons"
        Me.flpPeriodButtons.Size = New System.Drawing.Size(206, 525)
        Me.flpPeriodButtons.TabIndex = 0
        Me.flpPeriodButtons.WrapContents = False
        '
        'tabEGA
        '
        Me.tabEGA.Controls.Add(Me.gboxGameAccessCode)
        Me.tabEGA.ImageKey = "network-wired_solid16.png"
        Me.tabEGA.Location = New System.Drawing.Point(4, 4)
        Me.tabEGA.Name = "tabEGA"
        Me.tabEGA.Size = New System.Drawing.Size(213, 531)
        Me.tabEGA.TabIndex = 5
        Me.tabEGA.Text = "EGREP Advanced"
        Me.tabEGA.UseVisualStyleBackColor = True
        '
        'gboxGameAccessCode
        '
        Me.gboxGameAccessCode.Controls.Add(Me.lblGameAccessCode)
        Me.gboxGameAccessCode.Location = New System.Drawing.Point(7, 8)
        Me.gboxGameAccessCode.Name = "gboxGameAccessCode"
        Me.gboxGameAccessCode.Size = New System.Drawing.Size(195, 48)
        Me.gboxGameAccessCode.TabIndex = 33
        Me.gboxGameAccessCode.TabStop = False
        Me.gboxGameAccessCode.Text = "Game Access Code (GAC)"
        Me.gboxGameAccessCode.Visible = False
        '
        'lblGameAccessCode
        '
        Me.lblGameAccessCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGameAccessCode.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGameAccessCode.Location = New System.Drawing.Point(3, 17)
        Me.lblGameAccessCode.Name = "lblGameAccessCode"
        Me.lblGameAccessCode.Size = New System.Drawing.Size(189, 28)
        Me.lblGameAccessCode.TabIndex = 31
        Me.lblGameAccessCode.Text = "ABCD"
        Me.lblGameAccessCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLastUpdate
        '
        Me.lblLastUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lblLastUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastUpdate.Location = New System.Drawing.Point(107, 34)
        Me.lblLastUpdate.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLastUpdate.Name = "lblLastUpdate"
        Me.lblLastUpdate.Size = New System.Drawing.Size(126, 14)
        Me.lblLastUpdate.TabIndex = 30
        Me.lblLastUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLiveTimeLabel
        '
        Me.lblLiveTimeLabel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiveTimeLabel.ForeColor = System.Drawing.Color.Gray
        Me.lblLiveTimeLabel.Location = New System.Drawing.Point(20, 36)
        Me.lblLiveTimeLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLiveTimeLabel.Name = "lblLiveTimeLabel"
        Me.lblLiveTimeLabel.Size = New System.Drawing.Size(56, 13)
        Me.lblLiveTimeLabel.TabIndex = 25
        Me.lblLiveTimeLabel.Text = "Live-Time"
        Me.lblLiveTimeLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UpdateController1
        '
        Me.UpdateController1.ApplicationId = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpdateController1.BypassProxyOnLocal = True
        Me.UpdateController1.ClientAccessKey = Nothing
        Me.UpdateController1.DisableAppLifeServerChecks = False
        Me.UpdateController1.PublicKeyToken = resources.GetString("UpdateController1.PublicKeyToken")
        Me.UpdateController1.UpdateLocation = "ftp://203.0.113.10/e-grep-update"
        Me.UpdateController1.UseHostAssemblyVersion = True
        '
        'timTimer
        '
        Me.timTimer.Enabled = True
        Me.timTimer.Interval = 60000
        '
        'timerInfo
        '
        Me.timerInfo.Interval = 1000
        '
        'panTop
        '
        Me.panTop.BackColor = System.Drawing.Color.White
        Me.panTop.Controls.Add(Me.pTopTimebar)
        Me.panTop.Controls.Add(Me.pTopOnline)
        Me.panTop.Controls.Add(Me.pScore)
        Me.panTop.Controls.Add(Me.pTopLivetime)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Location = New System.Drawing.Point(0, 24)
        Me.panTop.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(1584, 48)
        Me.panTop.TabIndex = 29
        '
        'pTopTimebar
        '
        Me.pTopTimebar.Controls.Add(Me.TimelineBar)
        Me.pTopTimebar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pTopTimebar.Location = New System.Drawing.Point(341, 0)
        Me.pTopTimebar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pTopTimebar.Name = "pTopTimebar"
        Me.pTopTimebar.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.pTopTimebar.Size = New System.Drawing.Size(813, 48)
        Me.pTopTimebar.TabIndex = 46
        '
        'TimelineBar
        '
        Me.TimelineBar.ActivePastPeriodColor = System.Drawing.Color.Red
        Me.TimelineBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TimelineBar.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimelineBar.InactiveBreakColor = System.Drawing.Color.Silver
        Me.TimelineBar.InactiveFuturePeriodColor = System.Drawing.Color.LightGray
        Me.TimelineBar.InactiveLabelColor = System.Drawing.Color.DimGray
        Me.TimelineBar.InactivePastPeriodColor = System.Drawing.Color.DimGray
        Me.TimelineBar.Location = New System.Drawing.Point(10, 0)
        Me.TimelineBar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.TimelineBar.Name = "TimelineBar"
        Me.TimelineBar.OvertimeCount = 1
        Me.TimelineBar.PeriodCount = 3
        Me.TimelineBar.ShootoutWidth = 40
        Me.TimelineBar.Size = New System.Drawing.Size(793, 48)
        Me.TimelineBar.StartEndWidth = 40
        Me.TimelineBar.TabIndex = 0
        Me.TimelineBar.Text = "Timeline1"
        '
        'pTopOnline
        '
        Me.pTopOnline.Controls.Add(Me.StatusIndicator1)
        Me.pTopOnline.Controls.Add(Me.lblErrorCheckPicture)
        Me.pTopOnline.Controls.Add(Me.lblErrorCheckText)
        Me.pTopOnline.Controls.Add(Me.lblUploadInfo)
        Me.pTopOnline.Dock = System.Windows.Forms.DockStyle.Left
        Me.pTopOnline.Location = New System.Drawing.Point(0, 0)
        Me.pTopOnline.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pTopOnline.Name = "pTopOnline"
        Me.pTopOnline.Size = New System.Drawing.Size(341, 48)
        Me.pTopOnline.TabIndex = 44
        '
        'StatusIndicator1
        '
        Me.StatusIndicator1.BackColor = System.Drawing.Color.White
        Me.StatusIndicator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusIndicator1.Location = New System.Drawing.Point(0, 0)
        Me.StatusIndicator1.Margin = New System.Windows.Forms.Padding(0)
        Me.StatusIndicator1.Name = "StatusIndicator1"
        Me.StatusIndicator1.Padding = New System.Windows.Forms.Padding(5, 1, 1, 1)
        Me.StatusIndicator1.Size = New System.Drawing.Size(141, 19)
        Me.StatusIndicator1.TabIndex = 41
        '
        'lblErrorCheckPicture
        '
        Me.lblErrorCheckPicture.ImageList = Me.ImageList1
        Me.lblErrorCheckPicture.Location = New System.Drawing.Point(2, 24)
        Me.lblErrorCheckPicture.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblErrorCheckPicture.Name = "lblErrorCheckPicture"
        Me.lblErrorCheckPicture.Size = New System.Drawing.Size(16, 17)
        Me.lblErrorCheckPicture.TabIndex = 30
        Me.lblErrorCheckPicture.Visible = False
        '
        'lblUploadInfo
        '
        Me.lblUploadInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblUploadInfo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadInfo.Location = New System.Drawing.Point(141, 0)
        Me.lblUploadInfo.Name = "lblUploadInfo"
        Me.lblUploadInfo.Padding = New System.Windows.Forms.Padding(1)
        Me.lblUploadInfo.Size = New System.Drawing.Size(200, 48)
        Me.lblUploadInfo.TabIndex = 43
        Me.lblUploadInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pScore
        '
        Me.pScore.Controls.Add(Me.lblCurrentScore)
        Me.pScore.Controls.Add(Me.lblScoreText)
        Me.pScore.Dock = System.Windows.Forms.DockStyle.Right
        Me.pScore.Location = New System.Drawing.Point(1154, 0)
        Me.pScore.Name = "pScore"
        Me.pScore.Size = New System.Drawing.Size(100, 48)
    End Sub

End Class
