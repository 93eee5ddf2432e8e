Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.InfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.info_circle_solid16
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'dlgOpen
        '
        Me.dlgOpen.SupportMultiDottedExtensions = True
        '
        'dlgSave
        '
        Me.dlgSave.SupportMultiDottedExtensions = True
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AufwärmphasevorDemSpielToolStripMenuItem, Me.KurzVorSpielbeginnToolStripMenuItem, Me.ToolStripSeparator8, Me.Beginn1HälfteDrittelViertelToolStripMenuItem, Me.Beginn2HälfteDrittelViertelToolStripMenuItem, Me.Beginn3DrittelViertelToolStripMenuItem, Me.Beginn4ViertelToolStripMenuItem, Me.BeginnOvertimeToolStripMenuItem, Me.BeginnPenaltyschießenToolStripMenuItem, Me.ToolStripSeparator4, Me.Ende1HälfteDrittelViertelToolStripMenuItem, Me.Ende2HälfteDrittelViertelToolStripMenuItem, Me.Ende3DrittelViertelToolStripMenuItem, Me.Ende4ViertelToolStripMenuItem, Me.EndeOvertimeToolStripMenuItem, Me.EndeDesSpielsToolStripMenuItem, Me.ToolStripSeparator5, Me.AusserordentlicheUnterbrechungToolStripMenuItem, Me.ToolStripSeparator9, Me.ToolStripMenuItem2})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(265, 380)
        '
        'AufwärmphasevorDemSpielToolStripMenuItem
        '
        Me.AufwärmphasevorDemSpielToolStripMenuItem.Name = "AufwärmphasevorDemSpielToolStripMenuItem"
        Me.AufwärmphasevorDemSpielToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.AufwärmphasevorDemSpielToolStripMenuItem.Text = "Aufwärmphase"
        '
        'KurzVorSpielbeginnToolStripMenuItem
        '
        Me.KurzVorSpielbeginnToolStripMenuItem.Name = "KurzVorSpielbeginnToolStripMenuItem"
        Me.KurzVorSpielbeginnToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.KurzVorSpielbeginnToolStripMenuItem.Text = "Kurz vor Spielbeginn"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(261, 6)
        '
        'Beginn1HälfteDrittelViertelToolStripMenuItem
        '
        Me.Beginn1HälfteDrittelViertelToolStripMenuItem.Name = "Beginn1HälfteDrittelViertelToolStripMenuItem"
        Me.Beginn1HälfteDrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Beginn1HälfteDrittelViertelToolStripMenuItem.Tag = "START-1"
        Me.Beginn1HälfteDrittelViertelToolStripMenuItem.Text = "Beginn 1.Hälfte/Drittel/Viertel"
        '
        'Beginn2HälfteDrittelViertelToolStripMenuItem
        '
        Me.Beginn2HälfteDrittelViertelToolStripMenuItem.Name = "Beginn2HälfteDrittelViertelToolStripMenuItem"
        Me.Beginn2HälfteDrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Beginn2HälfteDrittelViertelToolStripMenuItem.Text = "Beginn 2.Hälfte/Drittel/Viertel"
        '
        'Beginn3DrittelViertelToolStripMenuItem
        '
        Me.Beginn3DrittelViertelToolStripMenuItem.Name = "Beginn3DrittelViertelToolStripMenuItem"
        Me.Beginn3DrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Beginn3DrittelViertelToolStripMenuItem.Text = "Beginn 3.Drittel/Viertel"
        '
        'Beginn4ViertelToolStripMenuItem
        '
        Me.Beginn4ViertelToolStripMenuItem.Name = "Beginn4ViertelToolStripMenuItem"
        Me.Beginn4ViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Beginn4ViertelToolStripMenuItem.Text = "Beginn 4.Viertel"
        '
        'BeginnOvertimeToolStripMenuItem
        '
        Me.BeginnOvertimeToolStripMenuItem.Name = "BeginnOvertimeToolStripMenuItem"
        Me.BeginnOvertimeToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.BeginnOvertimeToolStripMenuItem.Text = "Beginn Overtime"
        '
        'BeginnPenaltyschießenToolStripMenuItem
        '
        Me.BeginnPenaltyschießenToolStripMenuItem.Name = "BeginnPenaltyschießenToolStripMenuItem"
        Me.BeginnPenaltyschießenToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.BeginnPenaltyschießenToolStripMenuItem.Text = "Beginn Penaltyschießen"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(261, 6)
        '
        'Ende1HälfteDrittelViertelToolStripMenuItem
        '
        Me.Ende1HälfteDrittelViertelToolStripMenuItem.Name = "Ende1HälfteDrittelViertelToolStripMenuItem"
        Me.Ende1HälfteDrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Ende1HälfteDrittelViertelToolStripMenuItem.Text = "Ende 1.Hälfte/Drittel/Viertel"
        '
        'Ende2HälfteDrittelViertelToolStripMenuItem
        '
        Me.Ende2HälfteDrittelViertelToolStripMenuItem.Name = "Ende2HälfteDrittelViertelToolStripMenuItem"
        Me.Ende2HälfteDrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Ende2HälfteDrittelViertelToolStripMenuItem.Text = "Ende 2.Hälfte/Drittel/Viertel"
        '
        'Ende3DrittelViertelToolStripMenuItem
        '
        Me.Ende3DrittelViertelToolStripMenuItem.Name = "Ende3DrittelViertelToolStripMenuItem"
        Me.Ende3DrittelViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Ende3DrittelViertelToolStripMenuItem.Text = "Ende 3.Drittel/Viertel"
        '
        'Ende4ViertelToolStripMenuItem
        '
        Me.Ende4ViertelToolStripMenuItem.Name = "Ende4ViertelToolStripMenuItem"
        Me.Ende4ViertelToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.Ende4ViertelToolStripMenuItem.Text = "Ende 4.Viertel"
        '
        'EndeOvertimeToolStripMenuItem
        '
        Me.EndeOvertimeToolStripMenuItem.Name = "EndeOvertimeToolStripMenuItem"
        Me.EndeOvertimeToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.EndeOvertimeToolStripMenuItem.Text = "Ende Overtime"
        '
        'EndeDesSpielsToolStripMenuItem
        '
        Me.EndeDesSpielsToolStripMenuItem.Name = "EndeDesSpielsToolStripMenuItem"
        Me.EndeDesSpielsToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.EndeDesSpielsToolStripMenuItem.Text = "Ende des Spiels"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(261, 6)
        '
        'AusserordentlicheUnterbrechungToolStripMenuItem
        '
        Me.AusserordentlicheUnterbrechungToolStripMenuItem.Name = "AusserordentlicheUnterbrechungToolStripMenuItem"
        Me.AusserordentlicheUnterbrechungToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.AusserordentlicheUnterbrechungToolStripMenuItem.Text = "Ausserordentliche Unterbrechung"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(261, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(264, 22)
        Me.ToolStripMenuItem2.Text = "Timing Beacon"
        '
        'tabBottom
        '
        Me.tabBottom.Controls.Add(Me.tabSummary)
        Me.tabBottom.Controls.Add(Me.tabGameOfficials)
        Me.tabBottom.Controls.Add(Me.tabComments)
        Me.tabBottom.Controls.Add(Me.tabGameWinningShots)
        Me.tabBottom.Controls.Add(Me.tabPageAnnouncer)
        Me.tabBottom.Controls.Add(Me.tabTimingBeacon)
        Me.tabBottom.Controls.Add(Me.tabFarben)
        Me.tabBottom.Controls.Add(Me.tabStats)
        Me.tabBottom.Controls.Add(Me.tabErrorCheckLog)
        Me.tabBottom.Controls.Add(Me.tabRefSignature)
        Me.tabBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBottom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBottom.ImageList = Me.imlFontAwesome16
        Me.tabBottom.Location = New System.Drawing.Point(0, 0)
        Me.tabBottom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabBottom.Multiline = True
        Me.tabBottom.Name = "tabBottom"
        Me.tabBottom.SelectedIndex = 0
        Me.tabBottom.Size = New System.Drawing.Size(1584, 250)
        Me.tabBottom.TabIndex = 21
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.gspGameSummary)
        Me.tabSummary.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabSummary.ImageKey = "align-justify_solid16.png"
        Me.tabSummary.Location = New System.Drawing.Point(4, 25)
        Me.tabSummary.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabSummary.Size = New System.Drawing.Size(1576, 221)
        Me.tabSummary.TabIndex = 0
        Me.tabSummary.Text = "Summary"
        Me.tabSummary.UseVisualStyleBackColor = True
        '
        'gspGameSummary
        '
        Me.gspGameSummary.ColorAwayBG = System.Drawing.SystemColors.Window
        Me.gspGameSummary.ColorAwayFG = System.Drawing.SystemColors.WindowText
        Me.gspGameSummary.ColorHomeBG = System.Drawing.SystemColors.Window
        Me.gspGameSummary.ColorHomeFG = System.Drawing.SystemColors.WindowText
        Me.gspGameSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gspGameSummary.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gspGameSummary.Location = New System.Drawing.Point(2, 4)
        Me.gspGameSummary.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.gspGameSummary.Name = "gspGameSummary"
        Me.gspGameSummary.Size = New System.Drawing.Size(1572, 213)
        Me.gspGameSummary.TabIndex = 0
        '
        'tabGameOfficials
        '
        Me.tabGameOfficials.Controls.Add(Me.GameOfficialArea)
        Me.tabGameOfficials.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGameOfficials.ImageKey = "user-shield_solid16.png"
        Me.tabGameOfficials.Location = New System.Drawing.Point(4, 25)
        Me.tabGameOfficials.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabGameOfficials.Name = "tabGameOfficials"
        Me.tabGameOfficials.Size = New System.Drawing.Size(1576, 221)
        Me.tabGameOfficials.TabIndex = 1
        Me.tabGameOfficials.Text = "Game officials"
        Me.tabGameOfficials.UseVisualStyleBackColor = True
        '
        'GameOfficialArea
        '
        Me.GameOfficialArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GameOfficialArea.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GameOfficialArea.Location = New System.Drawing.Point(0, 0)
        Me.GameOfficialArea.Margin = New System.Windows.Forms.Padding(0)
        Me.GameOfficialArea.Name = "GameOfficialArea"
        Me.GameOfficialArea.showCommercialPermit = False
        Me.GameOfficialArea.Size = New System.Drawing.Size(1576, 221)
        Me.GameOfficialArea.TabIndex = 1
        '
        'tabComments
        '
        Me.tabComments.Controls.Add(Me.txtComments)
        Me.tabComments.Controls.Add(Me.pRealTimes)
        Me.tabComments.ImageKey = "comments_solid16.png"
        Me.tabComments.Location = New System.Drawing.Point(4, 25)
        Me.tabComments.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabComments.Name = "tabComments"
        Me.tabComments.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabComments.Size = New System.Drawing.Size(1576, 221)
        Me.tabComments.TabIndex = 2
        Me.tabComments.Text = "Comments"
        Me.tabComments.UseVisualStyleBackColor = True
        '
        'txtComments
        '
        Me.txtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComments.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(568, 4)
        Me.txtComments.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(1006, 213)
        Me.txtComments.TabIndex = 0
        '
        'pRealTimes
        '
        Me.pRealTimes.Controls.Add(Me.cbxPELROMEXRegulation)
        Me.pRealTimes.Controls.Add(Me.cbxRefereeNotes)
        Me.pRealTimes.Controls.Add(Me.txtEGWS)
        Me.pRealTimes.Controls.Add(Me.txtBGWS)
        Me.pRealTimes.Controls.Add(Me.txtGameHasStarted)
        Me.pRealTimes.Controls.Add(Me.txtGameHasEnded)
        Me.pRealTimes.Controls.Add(Me.Label36)
        Me.pRealTimes.Controls.Add(Me.Label12)
        Me.pRealTimes.Controls.Add(Me.txtEOT)
        Me.pRealTimes.Controls.Add(Me.txtBOT)
        Me.pRealTimes.Controls.Add(Me.txtB1)
        Me.pRealTimes.Controls.Add(Me.txtE1)
        Me.pRealTimes.Controls.Add(Me.Label34)
        Me.pRealTimes.Controls.Add(Me.Label25)
        Me.pRealTimes.Controls.Add(Me.txtE3)
        Me.pRealTimes.Controls.Add(Me.txtB3)
        Me.pRealTimes.Controls.Add(Me.txtB2)
        Me.pRealTimes.Controls.Add(Me.txtE2)
        Me.pRealTimes.Controls.Add(Me.Label31)
        Me.pRealTimes.Controls.Add(Me.Label8)
        Me.pRealTimes.Controls.Add(Me.Label35)
        Me.pRealTimes.Controls.Add(Me.Label11)
        Me.pRealTimes.Controls.Add(Me.Label32)
        Me.pRealTimes.Controls.Add(Me.Label17)
        Me.pRealTimes.Controls.Add(Me.Label28)
        Me.pRealTimes.Controls.Add(Me.Label7)
        Me.pRealTimes.Dock = System.Windows.Forms.DockStyle.Left
        Me.pRealTimes.Location = New System.Drawing.Point(2, 4)
        Me.pRealTimes.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.pRealTimes.Name = "pRealTimes"
        Me.pRealTimes.Size = New System.Drawing.Size(566, 213)
        Me.pRealTimes.TabIndex = 45
        '
        'cbxPELROMEXRegulation
        '
        Me.cbxPELROMEXRegulation.Location = New System.Drawing.Point(289, 53)
        Me.cbxPELROMEXRegulation.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cbxPELROMEXRegulation.Name = "cbxPELROMEXRegulation"
        Me.cbxPELROMEXRegulation.Size = New System.Drawing.Size(182, 44)
        Me.cbxPELROMEXRegulation.TabIndex = 46
        Me.cbxPELROMEXRegulation.Text = "subject to PELROMEX/ÖEHV regulation"
        Me.cbxPELROMEXRegulation.UseVisualStyleBackColor = True
        '
        'cbxRefereeNotes
        '
        Me.cbxRefereeNotes.Location = New System.Drawing.Point(289, 11)
        Me.cbxRefereeNotes.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.cbxRefereeNotes.Name = "cbxRefereeNotes"
        Me.cbxRefereeNotes.Size = New System.Drawing.Size(182, 41)
        Me.cbxRefereeNotes.TabIndex = 45
        Me.cbxRefereeNotes.Text = "Referee Notes"
        Me.cbxRefereeNotes.UseVisualStyleBackColor = True
        '
        'txtEGWS
        '
        Me.txtEGWS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEGWS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEGWS.Location = New System.Drawing.Point(217, 154)
        Me.txtEGWS.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEGWS.Name = "txtEGWS"
        Me.txtEGWS.Size = New System.Drawing.Size(60, 22)
        Me.txtEGWS.TabIndex = 44
        Me.txtEGWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBGWS
        '
        Me.txtBGWS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBGWS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBGWS.Location = New System.Drawing.Point(77, 154)
        Me.txtBGWS.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtBGWS.Name = "txtBGWS"
        Me.txtBGWS.Size = New System.Drawing.Size(60, 22)
        Me.txtBGWS.TabIndex = 43
        Me.txtBGWS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameHasStarted
        '
        Me.txtGameHasStarted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameHasStarted.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameHasStarted.Location = New System.Drawing.Point(77, 11)
        Me.txtGameHasStarted.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameHasStarted.Name = "txtGameHasStarted"
        Me.txtGameHasStarted.Size = New System.Drawing.Size(60, 22)
        Me.txtGameHasStarted.TabIndex = 23
        Me.txtGameHasStarted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGameHasEnded
        '
        Me.txtGameHasEnded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGameHasEnded.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGameHasEnded.Location = New System.Drawing.Point(217, 11)
        Me.txtGameHasEnded.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtGameHasEnded.Name = "txtGameHasEnded"
        Me.txtGameHasEnded.Size = New System.Drawing.Size(60, 22)
        Me.txtGameHasEnded.TabIndex = 24
        Me.txtGameHasEnded.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(7, 158)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 14)
        Me.Label36.TabIndex = 41
        Me.Label36.Text = "Start GWS"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 50)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 14)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Start 1st"
        '
        'txtEOT
        '
        Me.txtEOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEOT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEOT.Location = New System.Drawing.Point(217, 129)
        Me.txtEOT.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEOT.Name = "txtEOT"
        Me.txtEOT.Size = New System.Drawing.Size(60, 22)
        Me.txtEOT.TabIndex = 40
        Me.txtEOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBOT
        '
        Me.txtBOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBOT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBOT.Location = New System.Drawing.Point(77, 129)
        Me.txtBOT.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtBOT.Name = "txtBOT"
        Me.txtBOT.Size = New System.Drawing.Size(60, 22)
        Me.txtBOT.TabIndex = 39
        Me.txtBOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtB1
        '
        Me.txtB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtB1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB1.Location = New System.Drawing.Point(77, 46)
        Me.txtB1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtB1.Name = "txtB1"
        Me.txtB1.Size = New System.Drawing.Size(60, 22)
        Me.txtB1.TabIndex = 27
        Me.txtB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE1
        '
        Me.txtE1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtE1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtE1.Location = New System.Drawing.Point(217, 46)
        Me.txtE1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtE1.Name = "txtE1"
        Me.txtE1.Size = New System.Drawing.Size(60, 22)
        Me.txtE1.TabIndex = 28
        Me.txtE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(6, 134)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 14)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "Start OT"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 74)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 14)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "Start 2nd"
        '
        'txtE3
        '
        Me.txtE3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtE3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtE3.Location = New System.Drawing.Point(217, 96)
        Me.txtE3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtE3.Name = "txtE3"
        Me.txtE3.Size = New System.Drawing.Size(60, 22)
        Me.txtE3.TabIndex = 36
        Me.txtE3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtB3
        '
        Me.txtB3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtB3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB3.Location = New System.Drawing.Point(77, 96)
        Me.txtB3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtB3.Name = "txtB3"
        Me.txtB3.Size = New System.Drawing.Size(60, 22)
        Me.txtB3.TabIndex = 35
        Me.txtB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtB2
        '
        Me.txtB2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtB2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtB2.Location = New System.Drawing.Point(77, 71)
        Me.txtB2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtB2.Name = "txtB2"
        Me.txtB2.Size = New System.Drawing.Size(60, 22)
        Me.txtB2.TabIndex = 31
        Me.txtB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtE2
        '
        Me.txtE2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtE2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtE2.Location = New System.Drawing.Point(217, 71)
        Me.txtE2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtE2.Name = "txtE2"
        Me.txtE2.Size = New System.Drawing.Size(60, 22)
        Me.txtE2.TabIndex = 32
        Me.txtE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(7, 100)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 14)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "Start 3rd"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(150, 15)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 14)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Game end:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(152, 158)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 14)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "End GWS"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(152, 50)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 14)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "End 1st"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(152, 134)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 14)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "End OT"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(152, 74)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 14)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "End 2nd"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(152, 100)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 14)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "End 3rd"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 14)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Game start:"
        '
        'tabGameWinningShots
        '
        Me.tabGameWinningShots.Controls.Add(Me.btnAddShootoutShot)
        Me.tabGameWinningShots.Controls.Add(Me.pShotsFaceoffsSummary)
        Me.tabGameWinningShots.Controls.Add(Me.btnShowEmptyShootoutForm)
        Me.tabGameWinningShots.Controls.Add(Me.btnShowFilledShootoutForm)
        Me.tabGameWinningShots.Controls.Add(Me.btnAutoWriteDeceisiveGwsShot)
        Me.tabGameWinningShots.Controls.Add(Me.dgvGWS2)
        Me.tabGameWinningShots.ImageKey = "bullseye_solid16.png"
        Me.tabGameWinningShots.Location = New System.Drawing.Point(4, 25)
        Me.tabGameWinningShots.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabGameWinningShots.Name = "tabGameWinningShots"
        Me.tabGameWinningShots.Padding = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.tabGameWinningShots.Size = New System.Drawing.Size(1576, 221)
        Me.tabGameWinningShots.TabIndex = 3
        Me.tabGameWinningShots.Text = "Game-winning-shots"
        Me.tabGameWinningShots.UseVisualStyleBackColor = True
        '
        'btnAddShootoutShot
        '
        Me.btnAddShootoutShot.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddShootoutShot.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnAddShootoutShot.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnAddShootoutShot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnAddShootoutShot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddShootoutShot.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddShootoutShot.ForeColor = System.Drawing.Color.Black
        Me.btnAddShootoutShot.IconChar = Global.FontAwesome.Sharp.IconChar.PlusCircle
        Me.btnAddShootoutShot.IconColor = System.Drawing.Color.Black
        Me.btnAddShootoutShot.IconFont = Global.FontAwesome.Sharp.IconFont.Auto
        Me.btnAddShootoutShot.IconSize = 20
        Me.btnAddShootoutShot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddShootoutShot.Location = New System.Drawing.Point(588, 3)
        Me.btnAddShootoutShot.Name = "btnAddShootoutShot"
        Me.btnAddShootoutShot.Size = New System.Drawing.Size(27, 27)
        Me.btnAddShootoutShot.TabIndex = 25
        Me.btnAddShootoutShot.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddShootoutShot.UseVisualStyleBackColor = False
        '
        'pShotsFaceoffsSummary
        '
        Me.pShotsFaceoffsSummary.Controls.Add(Me.Label37)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.Label38)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblSoGSummary)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblSoGIndividual)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblFaceoffsOK)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.Label40)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblSoGOK)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lbl40a)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblFaceoffsWLAway)
        Me.pShotsFaceoffsSummary.Controls.Add(Me.lblFaceoffsWLHome)
        Me.pShotsFaceoffsSummary.Location = New System.Drawing.Point(846, 4)
        Me.pShotsFaceoffsSummary.Name = "pShotsFaceoffsSummary"
        Me.pShotsFaceoffsSummary.Size = New System.Drawing.Size(337, 126)
        Me.pShotsFaceoffsSummary.TabIndex = 24
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Location = New System.Drawing.Point(12, 13)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(158, 22)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Shots on Goal Summary"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Location = New System.Drawing.Point(168, 13)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(158, 22)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Shots on Goal Individual"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoGSummary
        '
        Me.lblSoGSummary.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoGSummary.Location = New System.Drawing.Point(12, 35)
        Me.lblSoGSummary.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoGSummary.Name = "lblSoGSummary"
        Me.lblSoGSummary.Size = New System.Drawing.Size(158, 22)
        Me.lblSoGSummary.TabIndex = 9
        Me.lblSoGSummary.Text = "0:0"
        Me.lblSoGSummary.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoGIndividual
        '
        Me.lblSoGIndividual.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoGIndividual.Location = New System.Drawing.Point(168, 35)
        Me.lblSoGIndividual.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoGIndividual.Name = "lblSoGIndividual"
        Me.lblSoGIndividual.Size = New System.Drawing.Size(158, 22)
        Me.lblSoGIndividual.TabIndex = 10
        Me.lblSoGIndividual.Text = "0:0"
        Me.lblSoGIndividual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaceoffsOK
        '
        Me.lblFaceoffsOK.ImageIndex = 9
        Me.lblFaceoffsOK.ImageList = Me.ImageList1
        Me.lblFaceoffsOK.Location = New System.Drawing.Point(158, 94)
        Me.lblFaceoffsOK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFaceoffsOK.Name = "lblFaceoffsOK"
        Me.lblFaceoffsOK.Size = New System.Drawing.Size(24, 17)
        Me.lblFaceoffsOK.TabIndex = 16
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "News.png")
        Me.ImageList1.Images.SetKeyName(1, "User (2).png")
        Me.ImageList1.Images.SetKeyName(2, "Comments.png")
        Me.ImageList1.Images.SetKeyName(3, "Flag-Cyan.png")
        Me.ImageList1.Images.SetKeyName(4, "Key.png")
        Me.ImageList1.Images.SetKeyName(5, "Favorite.png")
        Me.ImageList1.Images.SetKeyName(6, "Time.png")
        Me.ImageList1.Images.SetKeyName(7, "Rss.png")
        Me.ImageList1.Images.SetKeyName(8, "Warning.png")
        Me.ImageList1.Images.SetKeyName(9, "Ok.png")
        Me.ImageList1.Images.SetKeyName(10, "Lock Open.png")
        Me.ImageList1.Images.SetKeyName(11, "Lock.png")
        Me.ImageList1.Images.SetKeyName(12, "Action Redo.png")
        Me.ImageList1.Images.SetKeyName(13, "Action Undo.png")
        Me.ImageList1.Images.SetKeyName(14, "Arrow - Down.png")
        Me.ImageList1.Images.SetKeyName(15, "Arrow - DownLeft.png")
        Me.ImageList1.Images.SetKeyName(16, "Arrow - DownRight.png")
        Me.ImageList1.Images.SetKeyName(17, "Arrow - Left.png")
        Me.ImageList1.Images.SetKeyName(18, "Arrow - Right.png")
        Me.ImageList1.Images.SetKeyName(19, "Arrow - Up.png")
        Me.ImageList1.Images.SetKeyName(20, "Arrow - UpLeft.png")
        Me.ImageList1.Images.SetKeyName(21, "Arrow - UpRight.png")
        Me.ImageList1.Images.SetKeyName(22, "Arrow Next.png")
        Me.ImageList1.Images.SetKeyName(23, "Arrow Previous.png")
        Me.ImageList1.Images.SetKeyName(24, "Arrow2 - Down.png")
        Me.ImageList1.Images.SetKeyName(25, "Arrow2 - Left.png")
        Me.ImageList1.Images.SetKeyName(26, "Arrow2 - Right.png")
        Me.ImageList1.Images.SetKeyName(27, "Arrow2 - Up.png")
        Me.ImageList1.Images.SetKeyName(28, "Attach.png")
        Me.ImageList1.Images.SetKeyName(29, "Back Top.png")
        Me.ImageList1.Images.SetKeyName(30, "Back.png")
        Me.ImageList1.Images.SetKeyName(31, "Bubble1.png")
        Me.ImageList1.Images.SetKeyName(32, "Bubble2.png")
        Me.ImageList1.Images.SetKeyName(33, "Bubble3.png")
        Me.ImageList1.Images.SetKeyName(34, "Bubble4.png")
        Me.ImageList1.Images.SetKeyName(35, "Bubble5.png")
        Me.ImageList1.Images.SetKeyName(36, "Bubble6.png")
        Me.ImageList1.Images.SetKeyName(37, "Bug.png")
        Me.ImageList1.Images.SetKeyName(38, "Calc.png")
        Me.ImageList1.Images.SetKeyName(39, "Cancel.png")
        Me.ImageList1.Images.SetKeyName(40, "Cart.png")
        Me.ImageList1.Images.SetKeyName(41, "Char - Amp.png")
        Me.ImageList1.Images.SetKeyName(42, "Char - Bracket Left.png")
        Me.ImageList1.Images.SetKeyName(43, "Char - Bracket Right.png")
        Me.ImageList1.Images.SetKeyName(44, "Char - Colon.png")
        Me.ImageList1.Images.SetKeyName(45, "Char - Comma.png")
        Me.ImageList1.Images.SetKeyName(46, "Char - Dot.png")
        Me.ImageList1.Images.SetKeyName(47, "Char - Equal.png")
        Me.ImageList1.Images.SetKeyName(48, "Char - Less.png")
        Me.ImageList1.Images.SetKeyName(49, "Char - Minus.png")
        Me.ImageList1.Images.SetKeyName(50, "Char - More.png")
        Me.ImageList1.Images.SetKeyName(51, "Char - Number.png")
        Me.ImageList1.Images.SetKeyName(52, "Char - Parenthesis Left.png")
        Me.ImageList1.Images.SetKeyName(53, "Char - Parenthesis Right.png")
        Me.ImageList1.Images.SetKeyName(54, "Char - Percent.png")
        Me.ImageList1.Images.SetKeyName(55, "Char - Quotation.png")
        Me.ImageList1.Images.SetKeyName(56, "Char - Semicolon.png")
        Me.ImageList1.Images.SetKeyName(57, "Char - Slash.png")
        Me.ImageList1.Images.SetKeyName(58, "Char - Smiley 1.png")
        Me.ImageList1.Images.SetKeyName(59, "Char - Smiley 2.png")
        Me.ImageList1.Images.SetKeyName(60, "Char - Smiley 3.png")
        Me.ImageList1.Images.SetKeyName(61, "Char - Smiley 4.png")
        Me.ImageList1.Images.SetKeyName(62, "Char - Star.png")
        Me.ImageList1.Images.SetKeyName(63, "Char - Tilde.png")
        Me.ImageList1.Images.SetKeyName(64, "Chat.png")
        Me.ImageList1.Images.SetKeyName(65, "Clipboard Copy.png")
        Me.ImageList1.Images.SetKeyName(66, "Clipboard Cut.png")
        Me.ImageList1.Images.SetKeyName(67, "Clipboard Paste.png")
        Me.ImageList1.Images.SetKeyName(68, "Clock.png")
        Me.ImageList1.Images.SetKeyName(69, "Close.png")
        Me.ImageList1.Images.SetKeyName(70, "Computer.png")
        Me.ImageList1.Images.SetKeyName(71, "Construction.png")
        Me.ImageList1.Images.SetKeyName(72, "Copyright.png")
        Me.ImageList1.Images.SetKeyName(73, "Document Graph.png")
        Me.ImageList1.Images.SetKeyName(74, "Document Spreadsheet.png")
        Me.ImageList1.Images.SetKeyName(75, "Document Text.png")
        Me.ImageList1.Images.SetKeyName(76, "Document.png")
        Me.ImageList1.Images.SetKeyName(77, "Dollar.png")
        Me.ImageList1.Images.SetKeyName(78, "Dollar2.png")
        Me.ImageList1.Images.SetKeyName(79, "Download.png")
        Me.ImageList1.Images.SetKeyName(80, "Email.png")
        Me.ImageList1.Images.SetKeyName(81, "Euro.png")
        Me.ImageList1.Images.SetKeyName(82, "Exclamation.png")
        Me.ImageList1.Images.SetKeyName(83, "Face Happy.png")
        Me.ImageList1.Images.SetKeyName(84, "Face Sad.png")
        Me.ImageList1.Images.SetKeyName(85, "Face.png")
        Me.ImageList1.Images.SetKeyName(86, "Flag.png")
        Me.ImageList1.Images.SetKeyName(87, "Folder Open.png")
        Me.ImageList1.Images.SetKeyName(88, "Folder Up.png")
        Me.ImageList1.Images.SetKeyName(89, "Folder.png")
        Me.ImageList1.Images.SetKeyName(90, "Forbidden.png")
        Me.ImageList1.Images.SetKeyName(91, "Fullscreen.png")
        Me.ImageList1.Images.SetKeyName(92, "Gear.png")
        Me.ImageList1.Images.SetKeyName(93, "Gears.png")
        Me.ImageList1.Images.SetKeyName(94, "Globe.png")
        Me.ImageList1.Images.SetKeyName(95, "Hand.png")
        Me.ImageList1.Images.SetKeyName(96, "Health.png")
        Me.ImageList1.Images.SetKeyName(97, "Heart.png")
        Me.ImageList1.Images.SetKeyName(98, "Home.png")
        Me.ImageList1.Images.SetKeyName(99, "Info.png")
        Me.ImageList1.Images.SetKeyName(100, "Info2.png")
        Me.ImageList1.Images.SetKeyName(101, "Internet.png")
        Me.ImageList1.Images.SetKeyName(102, "Key.png")
        Me.ImageList1.Images.SetKeyName(103, "Light Off.png")
        Me.ImageList1.Images.SetKeyName(104, "Light.png")
        Me.ImageList1.Images.SetKeyName(105, "Link.png")
        Me.ImageList1.Images.SetKeyName(106, "Lock Open.png")
        Me.ImageList1.Images.SetKeyName(107, "Lock.png")
        Me.ImageList1.Images.SetKeyName(108, "Loop.png")
        Me.ImageList1.Images.SetKeyName(109, "Mail.png")
        Me.ImageList1.Images.SetKeyName(110, "Man.png")
        Me.ImageList1.Images.SetKeyName(111, "Media.png")
        Me.ImageList1.Images.SetKeyName(112, "Minus.png")
        Me.ImageList1.Images.SetKeyName(113, "Mouse.png")
        Me.ImageList1.Images.SetKeyName(114, "Music.png")
        Me.ImageList1.Images.SetKeyName(115, "Music2.png")
        Me.ImageList1.Images.SetKeyName(116, "My Documents.png")
        Me.ImageList1.Images.SetKeyName(117, "My Images.png")
        Me.ImageList1.Images.SetKeyName(118, "My Music.png")
        Me.ImageList1.Images.SetKeyName(119, "Network.png")
        Me.ImageList1.Images.SetKeyName(120, "No.png")
        Me.ImageList1.Images.SetKeyName(121, "Nuke.png")
        Me.ImageList1.Images.SetKeyName(122, "Ok.png")
        Me.ImageList1.Images.SetKeyName(123, "Ok2.png")
        Me.ImageList1.Images.SetKeyName(124, "Pen.png")
        Me.ImageList1.Images.SetKeyName(125, "Percent.png")
        Me.ImageList1.Images.SetKeyName(126, "Phone.png")
        Me.ImageList1.Images.SetKeyName(127, "Photo.png")
        Me.ImageList1.Images.SetKeyName(128, "Plane.png")
        Me.ImageList1.Images.SetKeyName(129, "Player Eject.png")
        Me.ImageList1.Images.SetKeyName(130, "Player FastFwd.png")
        Me.ImageList1.Images.SetKeyName(131, "Player FastRwd.png")
        Me.ImageList1.Images.SetKeyName(132, "Player Next.png")
        Me.ImageList1.Images.SetKeyName(133, "Player Pause.png")
        Me.ImageList1.Images.SetKeyName(134, "Player Play.png")
        Me.ImageList1.Images.SetKeyName(135, "Player Previous.png")
        Me.ImageList1.Images.SetKeyName(136, "Player Record.png")
        Me.ImageList1.Images.SetKeyName(137, "Player Slow.png")
        Me.ImageList1.Images.SetKeyName(138, "Player Stop.png")
        Me.ImageList1.Images.SetKeyName(139, "Plus.png")
        Me.ImageList1.Images.SetKeyName(140, "Pointer.png")
        Me.ImageList1.Images.SetKeyName(141, "Poll.png")
        Me.ImageList1.Images.SetKeyName(142, "Pound.png")
        Me.ImageList1.Images.SetKeyName(143, "Print Preview.png")
        Me.ImageList1.Images.SetKeyName(144, "Printer.png")
        Me.ImageList1.Images.SetKeyName(145, "Properties.png")
        Me.ImageList1.Images.SetKeyName(146, "Question - Bold.png")
        Me.ImageList1.Images.SetKeyName(147, "Question.png")
        Me.ImageList1.Images.SetKeyName(148, "Question2.png")
        Me.ImageList1.Images.SetKeyName(149, "Recycle.png")
        Me.ImageList1.Images.SetKeyName(150, "Refresh.png")
        Me.ImageList1.Images.SetKeyName(151, "Rotate.png")
        Me.ImageList1.Images.SetKeyName(152, "Rss 1.png")
        Me.ImageList1.Images.SetKeyName(153, "Rss 2.png")
        Me.ImageList1.Images.SetKeyName(154, "Save.png")
        Me.ImageList1.Images.SetKeyName(155, "Search.png")
        Me.ImageList1.Images.SetKeyName(156, "Security.png")
        Me.ImageList1.Images.SetKeyName(157, "Shutdown.png")
        Me.ImageList1.Images.SetKeyName(158, "Sleep.png")
        Me.ImageList1.Images.SetKeyName(159, "Sound Decrease.png")
        Me.ImageList1.Images.SetKeyName(160, "Sound Increase.png")
        Me.ImageList1.Images.SetKeyName(161, "Sound Mute.png")
        Me.ImageList1.Images.SetKeyName(162, "Sound.png")
        Me.ImageList1.Images.SetKeyName(163, "Standby.png")
        Me.ImageList1.Images.SetKeyName(164, "Star Empty.png")
        Me.ImageList1.Images.SetKeyName(165, "Star.png")
        Me.ImageList1.Images.SetKeyName(166, "Star2.png")
        Me.ImageList1.Images.SetKeyName(167, "Stats.png")
        Me.ImageList1.Images.SetKeyName(168, "Target.png")
        Me.ImageList1.Images.SetKeyName(169, "Text Decrease.png")
        Me.ImageList1.Images.SetKeyName(170, "Text Increase.png")
        Me.ImageList1.Images.SetKeyName(171, "Text2.png")
        Me.ImageList1.Images.SetKeyName(172, "Time.png")
        Me.ImageList1.Images.SetKeyName(173, "Trash.png")
        Me.ImageList1.Images.SetKeyName(174, "Under Construction.png")
        Me.ImageList1.Images.SetKeyName(175, "Upload.png")
        Me.ImageList1.Images.SetKeyName(176, "User.png")
        Me.ImageList1.Images.SetKeyName(177, "Users.png")
        Me.ImageList1.Images.SetKeyName(178, "Video.png")
        Me.ImageList1.Images.SetKeyName(179, "Wizard.png")
        Me.ImageList1.Images.SetKeyName(180, "Woman.png")
        Me.ImageList1.Images.SetKeyName(181, "Write.png")
        Me.ImageList1.Images.SetKeyName(182, "Zoom In.png")
        Me.ImageList1.Images.SetKeyName(183, "Zoom Out.png")
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(12, 65)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(158, 22)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "Faceoffs Won/Lost Home"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSoGOK
        '
        Me.lblSoGOK.ImageIndex = 9
        Me.lblSoGOK.ImageList = Me.ImageList1
        Me.lblSoGOK.Location = New System.Drawing.Point(158, 39)
        Me.lblSoGOK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSoGOK.Name = "lblSoGOK"
        Me.lblSoGOK.Size = New System.Drawing.Size(24, 17)
        Me.lblSoGOK.TabIndex = 15
        '
        'lbl40a
        '
        Me.lbl40a.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl40a.Location = New System.Drawing.Point(167, 65)
        Me.lbl40a.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lbl40a.Name = "lbl40a"
        Me.lbl40a.Size = New System.Drawing.Size(158, 22)
        Me.lbl40a.TabIndex = 12
        Me.lbl40a.Text = "Faceoffs Won/Lost Away"
        Me.lbl40a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaceoffsWLAway
        '
        Me.lblFaceoffsWLAway.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaceoffsWLAway.Location = New System.Drawing.Point(167, 91)
        Me.lblFaceoffsWLAway.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFaceoffsWLAway.Name = "lblFaceoffsWLAway"
        Me.lblFaceoffsWLAway.Size = New System.Drawing.Size(158, 22)
        Me.lblFaceoffsWLAway.TabIndex = 14
        Me.lblFaceoffsWLAway.Text = "0:0"
        Me.lblFaceoffsWLAway.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFaceoffsWLHome
        '
        Me.lblFaceoffsWLHome.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaceoffsWLHome.Location = New System.Drawing.Point(12, 91)
        Me.lblFaceoffsWLHome.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFaceoffsWLHome.Name = "lblFaceoffsWLHome"
        Me.lblFaceoffsWLHome.Size = New System.Drawing.Size(158, 22)
        Me.lblFaceoffsWLHome.TabIndex = 13
        Me.lblFaceoffsWLHome.Text = "0:0"
        Me.lblFaceoffsWLHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnShowEmptyShootoutForm
        '
        Me.btnShowEmptyShootoutForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnShowEmptyShootoutForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnShowEmptyShootoutForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowEmptyShootoutForm.IconChar = Global.FontAwesome.Sharp.IconChar.File
        Me.btnShowEmptyShootoutForm.IconColor = System.Drawing.Color.Black
        Me.btnShowEmptyShootoutForm.IconFont = Global.FontAwesome.Sharp.IconFont.Auto
        Me.btnShowEmptyShootoutForm.IconSize = 28
        Me.btnShowEmptyShootoutForm.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowEmptyShootoutForm.Location = New System.Drawing.Point(627, 135)
        Me.btnShowEmptyShootoutForm.Name = "btnShowEmptyShootoutForm"
        Me.btnShowEmptyShootoutForm.Size = New System.Drawing.Size(194, 60)
        Me.btnShowEmptyShootoutForm.TabIndex = 23
        Me.btnShowEmptyShootoutForm.Text = "Show empty shootout form"
        Me.btnShowEmptyShootoutForm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowEmptyShootoutForm.UseVisualStyleBackColor = True
        '
        'btnShowFilledShootoutForm
        '
        Me.btnShowFilledShootoutForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnShowFilledShootoutForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnShowFilledShootoutForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowFilledShootoutForm.IconChar = Global.FontAwesome.Sharp.IconChar.FileAlt
        Me.btnShowFilledShootoutForm.IconColor = System.Drawing.Color.Black
        Me.btnShowFilledShootoutForm.IconFont = Global.FontAwesome.Sharp.IconFont.Auto
        Me.btnShowFilledShootoutForm.IconSize = 28
        Me.btnShowFilledShootoutForm.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShowFilledShootoutForm.Location = New System.Drawing.Point(627, 70)
        Me.btnShowFilledShootoutForm.Name = "btnShowFilledShootoutForm"
        Me.btnShowFilledShootoutForm.Size = New System.Drawing.Size(194, 60)
        Me.btnShowFilledShootoutForm.TabIndex = 22
        Me.btnShowFilledShootoutForm.Text = "Show shootout form"
        Me.btnShowFilledShootoutForm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowFilledShootoutForm.UseVisualStyleBackColor = True
        '
        'btnAutoWriteDeceisiveGwsShot
        '
        Me.btnAutoWriteDeceisiveGwsShot.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
        Me.btnAutoWriteDeceisiveGwsShot.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.btnAutoWriteDeceisiveGwsShot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoWriteDeceisiveGwsShot.IconChar = Global.FontAwesome.Sharp.IconChar.FileImport
        Me.btnAutoWriteDeceisiveGwsShot.IconColor = System.Drawing.Color.Black
        Me.btnAutoWriteDeceisiveGwsShot.IconFont = Global.FontAwesome.Sharp.IconFont.Auto
        Me.btnAutoWriteDeceisiveGwsShot.IconSize = 28
        Me.btnAutoWriteDeceisiveGwsShot.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoWriteDeceisiveGwsShot.Location = New System.Drawing.Point(627, 4)
        Me.btnAutoWriteDeceisiveGwsShot.Name = "btnAutoWriteDeceisiveGwsShot"
        Me.btnAutoWriteDeceisiveGwsShot.Size = New System.Drawing.Size(194, 60)
        Me.btnAutoWriteDeceisiveGwsShot.TabIndex = 21
        Me.btnAutoWriteDeceisiveGwsShot.Text = "Auto write deceisive shot"
        Me.btnAutoWriteDeceisiveGwsShot.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnAutoWriteDeceisiveGwsShot.UseVisualStyleBackColor = True
        '
        'dgvGWS2
        '
        Me.dgvGWS2.AllowUserToAddRows = False
        Me.dgvGWS2.AllowUserToDeleteRows = False
        Me.dgvGWS2.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SkyBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvGWS2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGWS2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvGWS2.BackgroundColor = System.Drawing.Color.White
        Me.dgvGWS2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvGWS2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGWS2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column6, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn76, Me.Column7, Me.DataGridViewTextBoxColumn79})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.SkyBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGWS2.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvGWS2.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvGWS2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvGWS2.Location = New System.Drawing.Point(2, 4)
        Me.dgvGWS2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.dgvGWS2.MultiSelect = False
        Me.dgvGWS2.Name = "dgvGWS2"
        Me.dgvGWS2.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.SkyBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvGWS2.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvGWS2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvGWS2.Size = New System.Drawing.Size(581, 213)
        Me.dgvGWS2.TabIndex = 6
        '
        'Column6
        '
        Me.Column6.FalseValue = "0"
        Me.Column6.HeaderText = "GoalHome"
        Me.Column6.Name = "Column6"
        Me.Column6.TrueValue = "1"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "Player Home"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.HeaderText = "GK"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "Player Away"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column7
        '
        Me.Column7.FalseValue = "0"
        Me.Column7.HeaderText = "GoalAway"
        Me.Column7.Name = "Column7"
        Me.Column7.TrueValue = "1"
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "Score"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    End Sub

End Class
