Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pScore.TabIndex = 1
        Me.lblCurrentScore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCurrentScore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentScore.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentScore.Location = New System.Drawing.Point(0, 0)
        Me.lblCurrentScore.Name = "lblCurrentScore"
        Me.lblCurrentScore.Size = New System.Drawing.Size(100, 33)
        Me.lblCurrentScore.TabIndex = 42
        Me.lblCurrentScore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblScoreText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblScoreText.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScoreText.ForeColor = System.Drawing.Color.Gray
        Me.lblScoreText.Location = New System.Drawing.Point(0, 33)
        Me.lblScoreText.Name = "lblScoreText"
        Me.lblScoreText.Size = New System.Drawing.Size(100, 15)
        Me.lblScoreText.TabIndex = 43
        Me.lblScoreText.Text = "Score"
        Me.lblScoreText.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pTopLivetime
        '
        Me.pTopLivetime.Controls.Add(Me.btnSupplementaryReportsTopBar)
        Me.pTopLivetime.Controls.Add(Me.btnIncreaseLivetime)
        Me.pTopLivetime.Controls.Add(Me.btnEasyAccessTopbar)
        Me.pTopLivetime.Controls.Add(Me.lblLivetimeValue)
        Me.pTopLivetime.Controls.Add(Me.btnSetPeriod)
        Me.pTopLivetime.Controls.Add(Me.txtManualLivetime)
        Me.pTopLivetime.Controls.Add(Me.lblLastUpdate)
        Me.pTopLivetime.Controls.Add(Me.lblLiveTimeLabel)
        Me.pTopLivetime.Dock = System.Windows.Forms.DockStyle.Right
        Me.pTopLivetime.Location = New System.Drawing.Point(1254, 0)
        Me.pTopLivetime.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pTopLivetime.Name = "pTopLivetime"
        Me.pTopLivetime.Size = New System.Drawing.Size(330, 48)
        Me.pTopLivetime.TabIndex = 43
        '
        'btnSupplementaryReportsTopBar
        '
        Me.btnSupplementaryReportsTopBar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnSupplementaryReportsTopBar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnSupplementaryReportsTopBar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupplementaryReportsTopBar.IconChar = CType(63070, FontAwesome.Sharp.IconChar)
        Me.btnSupplementaryReportsTopBar.IconColor = System.Drawing.Color.Black
        Me.btnSupplementaryReportsTopBar.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.btnSupplementaryReportsTopBar.IconSize = 28
        Me.btnSupplementaryReportsTopBar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSupplementaryReportsTopBar.Location = New System.Drawing.Point(237, 1)
        Me.btnSupplementaryReportsTopBar.Name = "btnSupplementaryReportsTopBar"
        Me.btnSupplementaryReportsTopBar.Size = New System.Drawing.Size(42, 32)
        Me.btnSupplementaryReportsTopBar.TabIndex = 48
        Me.btnSupplementaryReportsTopBar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSupplementaryReportsTopBar.UseVisualStyleBackColor = True
        '
        'btnIncreaseLivetime
        '
        Me.btnIncreaseLivetime.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnIncreaseLivetime.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnIncreaseLivetime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIncreaseLivetime.IconChar = CType(62194, FontAwesome.Sharp.IconChar)
        Me.btnIncreaseLivetime.IconColor = System.Drawing.Color.Black
        Me.btnIncreaseLivetime.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.btnIncreaseLivetime.IconSize = 28
        Me.btnIncreaseLivetime.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnIncreaseLivetime.Location = New System.Drawing.Point(144, 1)
        Me.btnIncreaseLivetime.Name = "btnIncreaseLivetime"
        Me.btnIncreaseLivetime.Size = New System.Drawing.Size(42, 32)
        Me.btnIncreaseLivetime.TabIndex = 47
        Me.btnIncreaseLivetime.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnIncreaseLivetime.UseVisualStyleBackColor = True
        '
        'btnEasyAccessTopbar
        '
        Me.btnEasyAccessTopbar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnEasyAccessTopbar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnEasyAccessTopbar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEasyAccessTopbar.IconChar = CType(62938, FontAwesome.Sharp.IconChar)
        Me.btnEasyAccessTopbar.IconColor = System.Drawing.Color.Black
        Me.btnEasyAccessTopbar.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.btnEasyAccessTopbar.IconSize = 28
        Me.btnEasyAccessTopbar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEasyAccessTopbar.Location = New System.Drawing.Point(282, 1)
        Me.btnEasyAccessTopbar.Name = "btnEasyAccessTopbar"
        Me.btnEasyAccessTopbar.Size = New System.Drawing.Size(42, 32)
        Me.btnEasyAccessTopbar.TabIndex = 46
        Me.btnEasyAccessTopbar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnEasyAccessTopbar.UseVisualStyleBackColor = True
        '
        'lblLivetimeValue
        '
        Me.lblLivetimeValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLivetimeValue.ContextMenuStrip = Me.ContextMenuStrip5
        Me.lblLivetimeValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLivetimeValue.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLivetimeValue.Location = New System.Drawing.Point(0, 0)
        Me.lblLivetimeValue.Name = "lblLivetimeValue"
        Me.lblLivetimeValue.Size = New System.Drawing.Size(135, 33)
        Me.lblLivetimeValue.TabIndex = 45
        Me.lblLivetimeValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSetPeriod
        '
        Me.btnSetPeriod.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnSetPeriod.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnSetPeriod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSetPeriod.IconChar = CType(61643, FontAwesome.Sharp.IconChar)
        Me.btnSetPeriod.IconColor = System.Drawing.Color.Black
        Me.btnSetPeriod.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.btnSetPeriod.IconSize = 28
        Me.btnSetPeriod.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSetPeriod.Location = New System.Drawing.Point(192, 1)
        Me.btnSetPeriod.Name = "btnSetPeriod"
        Me.btnSetPeriod.Size = New System.Drawing.Size(42, 32)
        Me.btnSetPeriod.TabIndex = 44
        Me.btnSetPeriod.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSetPeriod.UseVisualStyleBackColor = True
        '
        'txtManualLivetime
        '
        Me.txtManualLivetime.BackColor = System.Drawing.Color.LightBlue
        Me.txtManualLivetime.Location = New System.Drawing.Point(282, 19)
        Me.txtManualLivetime.Name = "txtManualLivetime"
        Me.txtManualLivetime.Size = New System.Drawing.Size(100, 21)
        Me.txtManualLivetime.TabIndex = 44
        Me.txtManualLivetime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'wskClient
        '
        Me.wskClient.BufferSize = 8192
        Me.wskClient.LegacySupport = False
        Me.wskClient.LocalPort = 25026
        Me.wskClient.MaxPendingConnections = 1
        Me.wskClient.Protocol = Winsock_Orcas.WinsockProtocol.Tcp
        Me.wskClient.RemoteHost = "localhost"
        Me.wskClient.RemotePort = 25025
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1584, 861)
        Me.Controls.Add(Me.pPELROMEX)
        Me.Controls.Add(Me.tabRight)
        Me.Controls.Add(Me.pBottomDock)
        Me.Controls.Add(Me.panTop)
        Me.Controls.Add(Me.mnuMainMenu)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuMainMenu
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.MinimumSize = New System.Drawing.Size(1024, 580)
        Me.Name = "Form1"
        Me.Text = "e-grep | electronic game report"
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.mnuMainMenu.ResumeLayout(False)
        Me.mnuMainMenu.PerformLayout()
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.tabBottom.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.tabGameOfficials.ResumeLayout(False)
        Me.tabComments.ResumeLayout(False)
        Me.tabComments.PerformLayout()
        Me.pRealTimes.ResumeLayout(False)
        Me.pRealTimes.PerformLayout()
        Me.tabGameWinningShots.ResumeLayout(False)
        Me.pShotsFaceoffsSummary.ResumeLayout(False)
        CType(Me.dgvGWS2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPageAnnouncer.ResumeLayout(False)
        Me.pAnnouncerRight.ResumeLayout(False)
        Me.pAnnouncerRight.PerformLayout()
        CType(Me.numAccouncerFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTimingBeacon.ResumeLayout(False)
        Me.tabTimingBeacon.PerformLayout()
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFarben.ResumeLayout(False)
        Me.tabStats.ResumeLayout(False)
        CType(Me.dgvStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabErrorCheckLog.ResumeLayout(False)
        Me.tabRefSignature.ResumeLayout(False)
        Me.pPELROMEX.ResumeLayout(False)
        Me.splcTeams.Panel1.ResumeLayout(False)
        Me.splcTeams.Panel2.ResumeLayout(False)
        CType(Me.splcTeams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splcTeams.ResumeLayout(False)
        Me.pnlTeamA.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.spcGoPeHome.Panel1.ResumeLayout(False)
        Me.spcGoPeHome.Panel2.ResumeLayout(False)
        CType(Me.spcGoPeHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcGoPeHome.ResumeLayout(False)
        Me.pnlTeamAHeader.ResumeLayout(False)
        Me.pnlTeamB.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.spcGoPeAway.Panel1.ResumeLayout(False)
        Me.spcGoPeAway.Panel2.ResumeLayout(False)
        CType(Me.spcGoPeAway, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcGoPeAway.ResumeLayout(False)
        Me.pnlTeamBHeader.ResumeLayout(False)
        Me.pBottomDock.ResumeLayout(False)
        Me.tabRight.ResumeLayout(False)
        Me.tabGameInfo.ResumeLayout(False)
        Me.tabGameInfo.PerformLayout()
        CType(Me.numPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.tabTiming.ResumeLayout(False)
        Me.tabDataBoard.ResumeLayout(False)
        Me.gboxBeaconConnection.ResumeLayout(False)
        Me.pTopTimeOnIce.ResumeLayout(False)
        Me.pTopTimeOnIce.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tabSetPeriod.ResumeLayout(False)
        Me.tabEGA.ResumeLayout(False)
        Me.gboxGameAccessCode.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        Me.pTopTimebar.ResumeLayout(False)
        Me.pTopOnline.ResumeLayout(False)
        Me.pScore.ResumeLayout(False)
        Me.pTopLivetime.ResumeLayout(False)
        Me.pTopLivetime.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
