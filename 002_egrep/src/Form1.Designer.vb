Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip3 = New ContextMenuStrip(Me.components)
        Me.RecalculateDataToolStripMenuItem = New ToolStripMenuItem()
        Me.ContextMenuStrip4 = New ContextMenuStrip(Me.components)
        Me.CalculateTotalToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuMainMenu = New MenuStrip()
        Me.FileToolStripMenuItem = New ToolStripMenuItem()
        Me.ReCalcMenuItem = New ToolStripMenuItem()
        Me.CheckForErrorsToolStripMenuItem = New ToolStripMenuItem()
        Me.ResortgoalsAndPenaltiesToolStripMenuItem = New ToolStripMenuItem()
        Me.PrintGameReportToolStripMenuItem = New ToolStripMenuItem()
        Me.ShowEmptyHTMLToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.ImportGameReportToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportQuickGameReportToolStripMenuItem = New ToolStripMenuItem()
        Me.QuickSavePreGameUploadToolStripMenuItem = New ToolStripMenuItem()
        Me.ExportGameReportToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator15 = New ToolStripSeparator()
        Me.NewGameReportToolStripMenuItem = New ToolStripMenuItem()
        Me.EasAccessFormToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.GameSettingsToolStripMenuItem = New ToolStripMenuItem()
        Me.EndProgramToolStripMenuItem = New ToolStripMenuItem()
        Me.TestToolStripMenuItem = New ToolStripMenuItem()
        Me.TeamsToolStripMenuItem = New ToolStripMenuItem()
        Me.QuickLineupToolStripMenuItem = New ToolStripMenuItem()
        Me.ShowTCFToolStripMenuItem = New ToolStripMenuItem()
        Me.PreGameTCFToolStripMenuItem = New ToolStripMenuItem()
        Me.InGameTCFGamesheetToolStripMenuItem = New ToolStripMenuItem()
        Me.SupplementaryReportsToolStripMenuItem = New ToolStripMenuItem()
        Me.ShootoutFormToolStripMenuItem = New ToolStripMenuItem()
        Me.ShootoutFilledoutFormToolStripMenuItem = New ToolStripMenuItem()
        Me.ShootoutEmptyFormToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator12 = New ToolStripSeparator()
        Me.ImportAlternativeJerseysToolStripMenuItem = New ToolStripMenuItem()
        Me.ClearJerseyNumbersToolStripMenuItem = New ToolStripMenuItem()
        Me.TauscheTrikonummernToolStripMenuItem = New ToolStripMenuItem()
        Me.HEIMToolStripMenuItem = New ToolStripMenuItem()
        Me.GASTToolStripMenuItem = New ToolStripMenuItem()
        Me.SpielOffizielleToolStripMenuItem = New ToolStripMenuItem()
        Me.JNRWechselToolStripMenuItem = New ToolStripMenuItem()
        Me.RosterSpeichernToolStripMenuItem = New ToolStripMenuItem()
        Me.SaveRosterHomeMenuItem = New ToolStripMenuItem()
        Me.SaveRosterAwayMenuItem = New ToolStripMenuItem()
        Me.RosterLadenToolStripMenuItem = New ToolStripMenuItem()
        Me.LoadRosterHomeMenuItem = New ToolStripMenuItem()
        Me.LoadRosterAwayMenuItem = New ToolStripMenuItem()
        Me.OnlineToolStripMenuItem = New ToolStripMenuItem()
        Me.GameReportDownloadToolStripMenuItem = New ToolStripMenuItem()
        Me.GameReportUploadToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorOnline1 = New ToolStripSeparator()
        Me.LastMinuteRosterUpdateToolStripMenuItem1 = New ToolStripMenuItem()
        Me.CrossLeaguePlayerRequestToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorOnline2 = New ToolStripSeparator()
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorOnline3 = New ToolStripSeparator()
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorOnline4 = New ToolStripSeparator()
        Me.NoServerSelectedToolStripMenuItem = New ToolStripMenuItem()
        Me.ShowGameAccessCodeToolStripMenuItem = New ToolStripMenuItem()
        Me.ConnectToClockSystemToolStripMenuItem = New ToolStripMenuItem()
        Me.DisconnectFromClockSystemToolStripMenuItem = New ToolStripMenuItem()
        Me.UseClockSystemAsDefaultToolStripMenuItem = New ToolStripMenuItem()
        Me.ConnectToClockSystemToolStripMenuItem1 = New ToolStripMenuItem()
        Me.QuickSettingsToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuShowPlusMinus = New ToolStripMenuItem()
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem = New ToolStripMenuItem()
        Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem = New ToolStripMenuItem()
        Me.UseTimeWizardToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorSettings1 = New ToolStripSeparator()
        Me.ClockIsUpcountToolStripMenuItem = New ToolStripMenuItem()
        Me.PrintEmptyGameSummaryMenuItem = New ToolStripMenuItem()
        Me.ShowShortPenaltyColumnsToolStripMenuItem = New ToolStripMenuItem()
        Me.mnuShowAgeOnOfficialLineupToolStripMenuItem = New ToolStripMenuItem()
        Me.UseQuickSaveOnCTRLF4ToolStripMenuItem = New ToolStripMenuItem()
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem = New ToolStripMenuItem()
        Me.ShowAdditionalPlayerInfoToolStripMenuItem = New ToolStripMenuItem()
        Me.AutoSaveEach60SecondsToolStripMenuItem = New ToolStripMenuItem()
        Me.DisableLocalCommunicationPortToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparatorSettings2 = New ToolStripSeparator()
        Me.SettingsDateiÄndernToolStripMenuItem = New ToolStripMenuItem()
        Me.InfoToolStripMenuItem = New ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New ToolStripMenuItem()
        Me.dlgOpen = New OpenFileDialog()
        Me.dlgSave = New SaveFileDialog()
        Me.ContextMenuStrip5 = New ContextMenuStrip(Me.components)
        Me.AufwärmphasevorDemSpielToolStripMenuItem = New ToolStripMenuItem()
        Me.KurzVorSpielbeginnToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator8 = New ToolStripSeparator()
        Me.Beginn1HälfteDrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Beginn2HälfteDrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Beginn3DrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Beginn4ViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.BeginnOvertimeToolStripMenuItem = New ToolStripMenuItem()
        Me.BeginnPenaltyschießenToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.Ende1HälfteDrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Ende2HälfteDrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Ende3DrittelViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.Ende4ViertelToolStripMenuItem = New ToolStripMenuItem()
        Me.EndeOvertimeToolStripMenuItem = New ToolStripMenuItem()
        Me.EndeDesSpielsToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.AusserordentlicheUnterbrechungToolStripMenuItem = New ToolStripMenuItem()
        Me.ToolStripSeparator9 = New ToolStripSeparator()
        Me.ToolStripMenuItem2 = New ToolStripMenuItem()
        Me.tabBottom = New TabControl()
        Me.tabSummary = New TabPage()
        Me.gspGameSummary = New e_grep.ui.Controls.Summary.GameSummaryPanel()
        Me.tabGameOfficials = New TabPage()
        Me.GameOfficialArea = New e_grep.ui.GameOfficialTable()
        Me.tabComments = New TabPage()
        Me.txtComments = New TextBox()
        Me.pRealTimes = New Panel()
        Me.cbxPELROMEXRegulation = New CheckBox()
        Me.cbxRefereeNotes = New CheckBox()
        Me.txtEGWS = New TextBox()
        Me.txtBGWS = New TextBox()
        Me.txtGameHasStarted = New TextBox()
        Me.txtGameHasEnded = New TextBox()
        Me.Label36 = New Label()
        Me.Label12 = New Label()
        Me.txtEOT = New TextBox()
        Me.txtBOT = New TextBox()
        Me.txtB1 = New TextBox()
        Me.txtE1 = New TextBox()
        Me.Label34 = New Label()
        Me.Label25 = New Label()
        Me.txtE3 = New TextBox()
        Me.txtB3 = New TextBox()
        Me.txtB2 = New TextBox()
        Me.txtE2 = New TextBox()
        Me.Label31 = New Label()
        Me.Label8 = New Label()
        Me.Label35 = New Label()
        Me.Label11 = New Label()
        Me.Label32 = New Label()
        Me.Label17 = New Label()
        Me.Label28 = New Label()
        Me.Label7 = New Label()
        Me.tabGameWinningShots = New TabPage()
        Me.btnAddShootoutShot = New FontAwesome.Sharp.IconButton()
        Me.pShotsFaceoffsSummary = New Panel()
        Me.Label37 = New Label()
        Me.Label38 = New Label()
        Me.lblSoGSummary = New Label()
        Me.lblSoGIndividual = New Label()
        Me.lblFaceoffsOK = New Label()
        Me.ImageList1 = New ImageList(Me.components)
        Me.Label40 = New Label()
        Me.lblSoGOK = New Label()
        Me.lbl40a = New Label()
        Me.lblFaceoffsWLAway = New Label()
        Me.lblFaceoffsWLHome = New Label()
        Me.btnShowEmptyShootoutForm = New FontAwesome.Sharp.IconButton()
        Me.btnShowFilledShootoutForm = New FontAwesome.Sharp.IconButton()
        Me.btnAutoWriteDeceisiveGwsShot = New FontAwesome.Sharp.IconButton()
        Me.dgvGWS2 = New DataGridView()
        Me.Column6 = New DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New DataGridViewTextBoxColumn()
        Me.Column7 = New DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New DataGridViewTextBoxColumn()
        Me.tabPageAnnouncer = New TabPage()
        Me.wwwAnnouncerText = New WebBrowser()
        Me.pAnnouncerRight = New Panel()
        Me.lblAnnouncerFontSize = New Label()
        Me.numAccouncerFontSize = New NumericUpDown()
        Me.tabTimingBeacon = New TabPage()
        Me.chkAutoInsertBeaconTime = New CheckBox()
        Me.lisLog = New ListBox()
        Me.gboxWSstats = New GroupBox()
        Me.lblStatus = New Label()
        Me.proMessage = New ProgressBar()
        Me.Label16 = New Label()
        Me.txtMyName = New TextBox()
        Me.Label13 = New Label()
        Me.lstUsers = New ListBox()
        Me.Label14 = New Label()
        Me.Label15 = New Label()
        Me.txtServer = New TextBox()
        Me.nudPort = New NumericUpDown()
        Me.cmdSend = New Button()
        Me.cmdConnect = New Button()
        Me.tabFarben = New TabPage()
        Me.TeamColorChooser1 = New egreplibUI.TeamColorChooser()
        Me.tabStats = New TabPage()
        Me.btnReloadStats = New Button()
        Me.dgvStats = New DataGridView()
        Me.column4 = New DataGridViewTextBoxColumn()
        Me.Column2 = New DataGridViewTextBoxColumn()
        Me.Column3 = New DataGridViewTextBoxColumn()
        Me.tabErrorCheckLog = New TabPage()
        Me.lisErrorCheckLog = New ListBox()
        Me.tabRefSignature = New TabPage()
        Me.ucRefereeConfirmation = New e_grep.ui.RefereeConfirmation()
        Me.imlFontAwesome16 = New ImageList(Me.components)
        Me.lblErrorCheckText = New Label()
        Me.pPELROMEX = New Panel()
        Me.splcTeams = New SplitContainer()
        Me.pnlTeamA = New Panel()
        Me.SplitContainer1 = New SplitContainer()
        Me.RosterGridTeamA = New e_grep.ui.Controls.Roster.ucRosterGrid()
        Me.spcGoPeHome = New SplitContainer()
        Me.GoalGridHome = New e_grep.ui.Controls.Goal.ucGoalGrid()
        Me.PenaltyGridHome = New e_grep.ui.Controls.Penalty.ucPenaltyGrid()
        Me.pnlTeamAHeader = New Panel()
        Me.theadTeamA = New e_grep.ui.Controls.TeamHeader()
        Me.pnlTeamB = New Panel()
        Me.SplitContainer2 = New SplitContainer()
        Me.RosterGridTeamB = New e_grep.ui.Controls.Roster.ucRosterGrid()
        Me.spcGoPeAway = New SplitContainer()
        Me.GoalGridAway = New e_grep.ui.Controls.Goal.ucGoalGrid()
        Me.PenaltyGridAway = New e_grep.ui.Controls.Penalty.ucPenaltyGrid()
        Me.pnlTeamBHeader = New Panel()
        Me.theadTeamB = New e_grep.ui.Controls.TeamHeader()
        Me.pBottomDock = New Panel()
        Me.tabRight = New TabControl()
        Me.tabGameInfo = New TabPage()
        Me.Label6 = New Label()
        Me.lblTalveno = New Label()
        Me.mcalGameDate = New MonthCalendar()
        Me.txtVeranstalter = New TextBox()
        Me.btnEasyAccessSidebar = New FontAwesome.Sharp.IconButton()
        Me.lblVeranstalter = New Label()
        Me.txtAlterklasse = New TextBox()
        Me.lblAltersklasse = New Label()
        Me.lblTeamBShort = New Label()
        Me.lblTeamAShort = New Label()
        Me.chkDirectImport = New CheckBox()
        Me.numPeriod = New NumericUpDown()
        Me.txtClock = New TextBox()
        Me.ContextMenuStrip2 = New ContextMenuStrip(Me.components)
        Me.tsmGKrecordsAuto = New ToolStripMenuItem()
        Me.txtGameSpectators = New TextBox()
        Me.Label3 = New Label()
        Me.txtGameDate = New TextBox()
        Me.txtGameStart = New TextBox()
        Me.txtGameNo = New TextBox()
        Me.Label4 = New Label()
        Me.txtEventName = New TextBox()
        Me.Label1 = New Label()
        Me.txtVenueName = New TextBox()
        Me.Label2 = New Label()
        Me.Label5 = New Label()
        Me.tabTiming = New TabPage()
        Me.lblDoubleClickInfo = New Label()
        Me.lblManualTimingHeader = New Label()
        Me.StopwatchTimingController1 = New e_grep.ui.StopwatchTimingController()
        Me.tabDataBoard = New TabPage()
        Me.gboxBeaconConnection = New GroupBox()
        Me.pTopTimeOnIce = New Panel()
        Me.lblToiHomeHeader = New Label()
        Me.txtBeaconTime = New TextBox()
        Me.Label44 = New Label()
        Me.lblToiAwayHeader = New Label()
        Me.txtBeaconPeriod = New TextBox()
        Me.txtAbsoluteTime = New TextBox()
        Me.lblToiAway = New Label()
        Me.Label45 = New Label()
        Me.lblToiHome = New Label()
        Me.Label46 = New Label()
        Me.GroupBox9 = New GroupBox()
        Me.tsslPPC = New Label()
        Me.lblDBgast = New TextBox()
        Me.lblDBHeim = New TextBox()
        Me.lblPenGast2 = New Label()
        Me.lblPenGast1 = New Label()
        Me.lblPenHeim2 = New Label()
        Me.lblPenHeim1 = New Label()
        Me.Button9 = New Button()
        Me.Button11 = New Button()
        Me.Button12 = New Button()
        Me.Button13 = New Button()
        Me.Button14 = New Button()
        Me.txtNewPen = New TextBox()
        Me.lblDBperiod = New Label()
        Me.lblDBmmss = New Label()
        Me.Label27 = New Label()
        Me.Label26 = New Label()
        Me.btnStartStop = New Button()
        Me.tabSetPeriod = New TabPage()
        Me.flpPeriodButtons = New FlowLayoutPanel()
        Me.tabEGA = New TabPage()
        Me.gboxGameAccessCode = New GroupBox()
        Me.lblGameAccessCode = New Label()
        Me.lblLastUpdate = New Label()
        Me.lblLiveTimeLabel = New Label()
        Me.UpdateController1 = New Kjs.AppLife.Update.Controller.UpdateController(Me.components)
        Me.timTimer = New Timer(Me.components)
        Me.timerInfo = New Timer(Me.components)
        Me.panTop = New Panel()
        Me.pTopTimebar = New Panel()
        Me.TimelineBar = New e_grep.ui.Controls.Timeline.Timeline()
        Me.pTopOnline = New Panel()
        Me.StatusIndicator1 = New egreplibUI.StatusIndicator()
        Me.lblErrorCheckPicture = New Label()
        Me.lblUploadInfo = New Label()
        Me.pScore = New Panel()
        Me.lblCurrentScore = New Label()
        Me.lblScoreText = New Label()
        Me.pTopLivetime = New Panel()
        Me.btnSupplementaryReportsTopBar = New FontAwesome.Sharp.IconButton()
        Me.btnIncreaseLivetime = New FontAwesome.Sharp.IconButton()
        Me.btnEasyAccessTopbar = New FontAwesome.Sharp.IconButton()
        Me.lblLivetimeValue = New Label()
        Me.btnSetPeriod = New FontAwesome.Sharp.IconButton()
        Me.txtManualLivetime = New TextBox()
        Me.ToolTipper = New ToolTip(Me.components)
        Me.wskClient = New Winsock_Orcas.Winsock()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.mnuMainMenu.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.tabBottom.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.tabGameOfficials.SuspendLayout()
        Me.tabComments.SuspendLayout()
        Me.pRealTimes.SuspendLayout()
        Me.tabGameWinningShots.SuspendLayout()
        Me.pShotsFaceoffsSummary.SuspendLayout()
        CType(Me.dgvGWS2, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPageAnnouncer.SuspendLayout()
        Me.pAnnouncerRight.SuspendLayout()
        CType(Me.numAccouncerFontSize, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTimingBeacon.SuspendLayout()
        CType(Me.nudPort, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFarben.SuspendLayout()
        Me.tabStats.SuspendLayout()
        CType(Me.dgvStats, ComponentModel.ISupportInitialize).BeginInit()
        Me.tabErrorCheckLog.SuspendLayout()
        Me.tabRefSignature.SuspendLayout()
        Me.pPELROMEX.SuspendLayout()
        CType(Me.splcTeams, ComponentModel.ISupportInitialize).BeginInit()
        Me.splcTeams.Panel1.SuspendLayout()
        Me.splcTeams.Panel2.SuspendLayout()
        Me.splcTeams.SuspendLayout()
        Me.pnlTeamA.SuspendLayout()
        CType(Me.SplitContainer1, ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.spcGoPeHome, ComponentModel.ISupportInitialize).BeginInit()
        Me.spcGoPeHome.Panel1.SuspendLayout()
        Me.spcGoPeHome.Panel2.SuspendLayout()
        Me.spcGoPeHome.SuspendLayout()
        Me.pnlTeamAHeader.SuspendLayout()
        Me.pnlTeamB.SuspendLayout()
        CType(Me.SplitContainer2, ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.spcGoPeAway, ComponentModel.ISupportInitialize).BeginInit()
        Me.spcGoPeAway.Panel1.SuspendLayout()
        Me.spcGoPeAway.Panel2.SuspendLayout()
        Me.spcGoPeAway.SuspendLayout()
        Me.pnlTeamBHeader.SuspendLayout()
        Me.pBottomDock.SuspendLayout()
        Me.tabRight.SuspendLayout()
        Me.tabGameInfo.SuspendLayout()
        CType(Me.numPeriod, ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.tabTiming.SuspendLayout()
        Me.tabDataBoard.SuspendLayout()
        Me.gboxBeaconConnection.SuspendLayout()
        Me.pTopTimeOnIce.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tabSetPeriod.SuspendLayout()
        Me.tabEGA.SuspendLayout()
        Me.gboxGameAccessCode.SuspendLayout()
        Me.panTop.SuspendLayout()
        Me.pTopTimebar.SuspendLayout()
        Me.pTopOnline.SuspendLayout()
        Me.pScore.SuspendLayout()
        Me.pTopLivetime.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Font = New Drawing.Font("Tahoma", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip3.Items.AddRange(New ToolStripItem() {Me.RecalculateDataToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New Drawing.Size(238, 26)
        '
        'RecalculateDataToolStripMenuItem
        '
        Me.RecalculateDataToolStripMenuItem.Image = CType(resources.GetObject("RecalculateDataToolStripMenuItem.Image"), Drawing.Image)
        Me.RecalculateDataToolStripMenuItem.Name = "RecalculateDataToolStripMenuItem"
        Me.RecalculateDataToolStripMenuItem.Size = New Drawing.Size(237, 22)
        Me.RecalculateDataToolStripMenuItem.Text = "Re-calculate game summary"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Font = New Drawing.Font("Tahoma", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip4.Items.AddRange(New ToolStripItem() {Me.CalculateTotalToolStripMenuItem})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New Drawing.Size(186, 26)
        '
        'CalculateTotalToolStripMenuItem
        '
        Me.CalculateTotalToolStripMenuItem.Image = CType(resources.GetObject("CalculateTotalToolStripMenuItem.Image"), Drawing.Image)
        Me.CalculateTotalToolStripMenuItem.Name = "CalculateTotalToolStripMenuItem"
        Me.CalculateTotalToolStripMenuItem.Size = New Drawing.Size(185, 22)
        Me.CalculateTotalToolStripMenuItem.Text = "Calculate GK saves "
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.BackColor = Drawing.SystemColors.Control
        Me.mnuMainMenu.Font = New Drawing.Font("Tahoma", 9.75!, Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMainMenu.Items.AddRange(New ToolStripItem() {Me.FileToolStripMenuItem, Me.TeamsToolStripMenuItem, Me.OnlineToolStripMenuItem, Me.QuickSettingsToolStripMenuItem, Me.InfoToolStripMenuItem})
        Me.mnuMainMenu.Location = New Drawing.Point(0, 0)
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.RenderMode = ToolStripRenderMode.System
        Me.mnuMainMenu.Size = New Drawing.Size(1584, 24)
        Me.mnuMainMenu.TabIndex = 11
        Me.mnuMainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ReCalcMenuItem, Me.CheckForErrorsToolStripMenuItem, Me.ResortgoalsAndPenaltiesToolStripMenuItem, Me.PrintGameReportToolStripMenuItem, Me.ShowEmptyHTMLToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportGameReportToolStripMenuItem, Me.ExportQuickGameReportToolStripMenuItem, Me.QuickSavePreGameUploadToolStripMenuItem, Me.ExportGameReportToolStripMenuItem, Me.ToolStripSeparator15, Me.NewGameReportToolStripMenuItem, Me.EasAccessFormToolStripMenuItem, Me.ToolStripSeparator3, Me.GameSettingsToolStripMenuItem, Me.EndProgramToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New Drawing.Size(56, 20)
        Me.FileToolStripMenuItem.Text = "EGREP"
        '
        'ReCalcMenuItem
        '
        Me.ReCalcMenuItem.Image = My.Resources.FontAwesomeIcons16.calculator_solid16
        Me.ReCalcMenuItem.Name = "ReCalcMenuItem"
        Me.ReCalcMenuItem.ShortcutKeys = Keys.F1
        Me.ReCalcMenuItem.Size = New Drawing.Size(389, 22)
        Me.ReCalcMenuItem.Text = "Re-calculate data"
        '
        'CheckForErrorsToolStripMenuItem
        '
        Me.CheckForErrorsToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.tasks_solid16
        Me.CheckForErrorsToolStripMenuItem.Name = "CheckForErrorsToolStripMenuItem"
        Me.CheckForErrorsToolStripMenuItem.ShortcutKeys = Keys.F2
        Me.CheckForErrorsToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.CheckForErrorsToolStripMenuItem.Text = "Check for errors"
        '
        'ResortgoalsAndPenaltiesToolStripMenuItem
        '
        Me.ResortgoalsAndPenaltiesToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.sort_amount_down_alt_solid16
        Me.ResortgoalsAndPenaltiesToolStripMenuItem.Name = "ResortgoalsAndPenaltiesToolStripMenuItem"
        Me.ResortgoalsAndPenaltiesToolStripMenuItem.ShortcutKeys = Keys.F8
        Me.ResortgoalsAndPenaltiesToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.ResortgoalsAndPenaltiesToolStripMenuItem.Text = "Re-sort goals and penalties"
        '
        'PrintGameReportToolStripMenuItem
        '
        Me.PrintGameReportToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.print_solid16
        Me.PrintGameReportToolStripMenuItem.Name = "PrintGameReportToolStripMenuItem"
        Me.PrintGameReportToolStripMenuItem.ShortcutKeys = Keys.F3
        Me.PrintGameReportToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.PrintGameReportToolStripMenuItem.Text = "Print view"
        '
        'ShowEmptyHTMLToolStripMenuItem
        '
        Me.ShowEmptyHTMLToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_regular16
        Me.ShowEmptyHTMLToolStripMenuItem.Name = "ShowEmptyHTMLToolStripMenuItem"
        Me.ShowEmptyHTMLToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F3), Keys)
        Me.ShowEmptyHTMLToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.ShowEmptyHTMLToolStripMenuItem.Text = "Empty form print view"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New Drawing.Size(386, 6)
        '
        'ImportGameReportToolStripMenuItem
        '
        Me.ImportGameReportToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.folder_open_solid16
        Me.ImportGameReportToolStripMenuItem.Name = "ImportGameReportToolStripMenuItem"
        Me.ImportGameReportToolStripMenuItem.ShortcutKeys = Keys.F5
        Me.ImportGameReportToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.ImportGameReportToolStripMenuItem.Text = "Load"
        '
        'ExportQuickGameReportToolStripMenuItem
        '
        Me.ExportQuickGameReportToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.cloud_upload_alt_solid16
        Me.ExportQuickGameReportToolStripMenuItem.Name = "ExportQuickGameReportToolStripMenuItem"
        Me.ExportQuickGameReportToolStripMenuItem.ShortcutKeys = Keys.F4
        Me.ExportQuickGameReportToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.ExportQuickGameReportToolStripMenuItem.Text = "Quick Save + LiveScore Upload"
        '
        'QuickSavePreGameUploadToolStripMenuItem
        '
        Me.QuickSavePreGameUploadToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_powerpoint_regular16
        Me.QuickSavePreGameUploadToolStripMenuItem.Name = "QuickSavePreGameUploadToolStripMenuItem"
        Me.QuickSavePreGameUploadToolStripMenuItem.ShortcutKeys = CType(((Keys.Control Or Keys.Shift) _
            Or Keys.F4), Keys)
        Me.QuickSavePreGameUploadToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.QuickSavePreGameUploadToolStripMenuItem.Text = "Quick Save + PreGame Upload"
        '
        'ExportGameReportToolStripMenuItem
        '
        Me.ExportGameReportToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.save_solid16
        Me.ExportGameReportToolStripMenuItem.Name = "ExportGameReportToolStripMenuItem"
        Me.ExportGameReportToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F4), Keys)
        Me.ExportGameReportToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.ExportGameReportToolStripMenuItem.Text = "Save"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New Drawing.Size(386, 6)
        '
        'NewGameReportToolStripMenuItem
        '
        Me.NewGameReportToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_excel_regular16
        Me.NewGameReportToolStripMenuItem.Name = "NewGameReportToolStripMenuItem"
        Me.NewGameReportToolStripMenuItem.ShortcutKeys = Keys.F6
        Me.NewGameReportToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.NewGameReportToolStripMenuItem.Text = "Clear game report"
        '
        'EasAccessFormToolStripMenuItem
        '
        Me.EasAccessFormToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.book_reader_solid16
        Me.EasAccessFormToolStripMenuItem.Name = "EasAccessFormToolStripMenuItem"
        Me.EasAccessFormToolStripMenuItem.ShortcutKeys = Keys.F10
        Me.EasAccessFormToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.EasAccessFormToolStripMenuItem.Text = "Easy Access Form"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New Drawing.Size(386, 6)
        '
        'GameSettingsToolStripMenuItem
        '
        Me.GameSettingsToolStripMenuItem.Name = "GameSettingsToolStripMenuItem"
        Me.GameSettingsToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.GameSettingsToolStripMenuItem.Text = "Settings"
        Me.GameSettingsToolStripMenuItem.Visible = False
        '
        'EndProgramToolStripMenuItem
        '
        Me.EndProgramToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.window_close_solid16
        Me.EndProgramToolStripMenuItem.Name = "EndProgramToolStripMenuItem"
        Me.EndProgramToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.EndProgramToolStripMenuItem.Text = "End program"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New Drawing.Size(389, 22)
        Me.TestToolStripMenuItem.Text = "Test"
        Me.TestToolStripMenuItem.Visible = False
        '
        'TeamsToolStripMenuItem
        '
        Me.TeamsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.QuickLineupToolStripMenuItem, Me.ShowTCFToolStripMenuItem, Me.SupplementaryReportsToolStripMenuItem, Me.ShootoutFormToolStripMenuItem, Me.ToolStripSeparator12, Me.ImportAlternativeJerseysToolStripMenuItem, Me.ClearJerseyNumbersToolStripMenuItem, Me.TauscheTrikonummernToolStripMenuItem, Me.SpielOffizielleToolStripMenuItem, Me.JNRWechselToolStripMenuItem, Me.RosterSpeichernToolStripMenuItem, Me.RosterLadenToolStripMenuItem})
        Me.TeamsToolStripMenuItem.Name = "TeamsToolStripMenuItem"
        Me.TeamsToolStripMenuItem.Size = New Drawing.Size(58, 20)
        Me.TeamsToolStripMenuItem.Text = "Teams"
        '
        'QuickLineupToolStripMenuItem
        '
        Me.QuickLineupToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.users_solid16
        Me.QuickLineupToolStripMenuItem.Name = "QuickLineupToolStripMenuItem"
        Me.QuickLineupToolStripMenuItem.ShortcutKeys = Keys.F11
        Me.QuickLineupToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.QuickLineupToolStripMenuItem.Text = "Quick lineup"
        '
        'ShowTCFToolStripMenuItem
        '
        Me.ShowTCFToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.PreGameTCFToolStripMenuItem, Me.InGameTCFGamesheetToolStripMenuItem})
        Me.ShowTCFToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_solid16
        Me.ShowTCFToolStripMenuItem.Name = "ShowTCFToolStripMenuItem"
        Me.ShowTCFToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.ShowTCFToolStripMenuItem.Text = "Team Formulare"
        '
        'PreGameTCFToolStripMenuItem
        '
        Me.PreGameTCFToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_regular16
        Me.PreGameTCFToolStripMenuItem.Name = "PreGameTCFToolStripMenuItem"
        Me.PreGameTCFToolStripMenuItem.ShortcutKeys = Keys.F12
        Me.PreGameTCFToolStripMenuItem.Size = New Drawing.Size(238, 22)
        Me.PreGameTCFToolStripMenuItem.Text = "Pre-game Formular"
        '
        'InGameTCFGamesheetToolStripMenuItem
        '
        Me.InGameTCFGamesheetToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_alt_regular16
        Me.InGameTCFGamesheetToolStripMenuItem.Name = "InGameTCFGamesheetToolStripMenuItem"
        Me.InGameTCFGamesheetToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F12), Keys)
        Me.InGameTCFGamesheetToolStripMenuItem.Size = New Drawing.Size(238, 22)
        Me.InGameTCFGamesheetToolStripMenuItem.Text = "In-game Formular"
        '
        'SupplementaryReportsToolStripMenuItem
        '
        Me.SupplementaryReportsToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.folder_plus_solid16
        Me.SupplementaryReportsToolStripMenuItem.Name = "SupplementaryReportsToolStripMenuItem"
        Me.SupplementaryReportsToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F7), Keys)
        Me.SupplementaryReportsToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.SupplementaryReportsToolStripMenuItem.Text = "Supplementary reports"
        '
        'ShootoutFormToolStripMenuItem
        '
        Me.ShootoutFormToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.ShootoutFilledoutFormToolStripMenuItem, Me.ShootoutEmptyFormToolStripMenuItem})
        Me.ShootoutFormToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.bullseye_solid16
        Me.ShootoutFormToolStripMenuItem.Name = "ShootoutFormToolStripMenuItem"
        Me.ShootoutFormToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.ShootoutFormToolStripMenuItem.Text = "Shootout form"
        '
        'ShootoutFilledoutFormToolStripMenuItem
        '
        Me.ShootoutFilledoutFormToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_alt_regular16
        Me.ShootoutFilledoutFormToolStripMenuItem.Name = "ShootoutFilledoutFormToolStripMenuItem"
        Me.ShootoutFilledoutFormToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F8), Keys)
        Me.ShootoutFilledoutFormToolStripMenuItem.Size = New Drawing.Size(281, 22)
        Me.ShootoutFilledoutFormToolStripMenuItem.Text = "filled-out form"
        '
        'ShootoutEmptyFormToolStripMenuItem
        '
        Me.ShootoutEmptyFormToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_regular16
        Me.ShootoutEmptyFormToolStripMenuItem.Name = "ShootoutEmptyFormToolStripMenuItem"
        Me.ShootoutEmptyFormToolStripMenuItem.ShortcutKeys = CType(((Keys.Control Or Keys.Shift) _
            Or Keys.F8), Keys)
        Me.ShootoutEmptyFormToolStripMenuItem.Size = New Drawing.Size(281, 22)
        Me.ShootoutEmptyFormToolStripMenuItem.Text = "empty form"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New Drawing.Size(255, 6)
        '
        'ImportAlternativeJerseysToolStripMenuItem
        '
        Me.ImportAlternativeJerseysToolStripMenuItem.Name = "ImportAlternativeJerseysToolStripMenuItem"
        Me.ImportAlternativeJerseysToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.ImportAlternativeJerseysToolStripMenuItem.Text = "Import 2nd jersey numbers"
        Me.ImportAlternativeJerseysToolStripMenuItem.Visible = False
        '
        'ClearJerseyNumbersToolStripMenuItem
        '
        Me.ClearJerseyNumbersToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.eraser_solid16
        Me.ClearJerseyNumbersToolStripMenuItem.Name = "ClearJerseyNumbersToolStripMenuItem"
        Me.ClearJerseyNumbersToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.N), Keys)
        Me.ClearJerseyNumbersToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.ClearJerseyNumbersToolStripMenuItem.Text = "Clear jersey numbers"
        '
        'TauscheTrikonummernToolStripMenuItem
        '
        Me.TauscheTrikonummernToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.HEIMToolStripMenuItem, Me.GASTToolStripMenuItem})
        Me.TauscheTrikonummernToolStripMenuItem.Name = "TauscheTrikonummernToolStripMenuItem"
        Me.TauscheTrikonummernToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.TauscheTrikonummernToolStripMenuItem.Text = "Tausche Trikotnummern"
        Me.TauscheTrikonummernToolStripMenuItem.Visible = False
        '
        'HEIMToolStripMenuItem
        '
        Me.HEIMToolStripMenuItem.Name = "HEIMToolStripMenuItem"
        Me.HEIMToolStripMenuItem.Size = New Drawing.Size(106, 22)
        Me.HEIMToolStripMenuItem.Text = "HEIM"
        '
        'GASTToolStripMenuItem
        '
        Me.GASTToolStripMenuItem.Name = "GASTToolStripMenuItem"
        Me.GASTToolStripMenuItem.Size = New Drawing.Size(106, 22)
        Me.GASTToolStripMenuItem.Text = "GAST"
        '
        'SpielOffizielleToolStripMenuItem
        '
        Me.SpielOffizielleToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.user_shield_solid16
        Me.SpielOffizielleToolStripMenuItem.Name = "SpielOffizielleToolStripMenuItem"
        Me.SpielOffizielleToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F11), Keys)
        Me.SpielOffizielleToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.SpielOffizielleToolStripMenuItem.Text = "Spiel-Offizielle"
        '
        'JNRWechselToolStripMenuItem
        '
        Me.JNRWechselToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.exchange_alt_solid16
        Me.JNRWechselToolStripMenuItem.Name = "JNRWechselToolStripMenuItem"
        Me.JNRWechselToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.JNRWechselToolStripMenuItem.Text = "JNR Wechsel"
        '
        'RosterSpeichernToolStripMenuItem
        '
        Me.RosterSpeichernToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.SaveRosterHomeMenuItem, Me.SaveRosterAwayMenuItem})
        Me.RosterSpeichernToolStripMenuItem.Name = "RosterSpeichernToolStripMenuItem"
        Me.RosterSpeichernToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.RosterSpeichernToolStripMenuItem.Text = "Lineup speichern"
        '
        'SaveRosterHomeMenuItem
        '
        Me.SaveRosterHomeMenuItem.Name = "SaveRosterHomeMenuItem"
        Me.SaveRosterHomeMenuItem.Size = New Drawing.Size(103, 22)
        Me.SaveRosterHomeMenuItem.Text = "Heim"
        '
        'SaveRosterAwayMenuItem
        '
        Me.SaveRosterAwayMenuItem.Name = "SaveRosterAwayMenuItem"
        Me.SaveRosterAwayMenuItem.Size = New Drawing.Size(103, 22)
        Me.SaveRosterAwayMenuItem.Text = "Gast"
        '
        'RosterLadenToolStripMenuItem
        '
        Me.RosterLadenToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.LoadRosterHomeMenuItem, Me.LoadRosterAwayMenuItem})
        Me.RosterLadenToolStripMenuItem.Name = "RosterLadenToolStripMenuItem"
        Me.RosterLadenToolStripMenuItem.Size = New Drawing.Size(258, 22)
        Me.RosterLadenToolStripMenuItem.Text = "Lineup laden"
        '
        'LoadRosterHomeMenuItem
        '
        Me.LoadRosterHomeMenuItem.Name = "LoadRosterHomeMenuItem"
        Me.LoadRosterHomeMenuItem.Size = New Drawing.Size(103, 22)
        Me.LoadRosterHomeMenuItem.Text = "Heim"
        '
        'LoadRosterAwayMenuItem
        '
        Me.LoadRosterAwayMenuItem.Name = "LoadRosterAwayMenuItem"
        Me.LoadRosterAwayMenuItem.Size = New Drawing.Size(103, 22)
        Me.LoadRosterAwayMenuItem.Text = "Gast"
        '
        'OnlineToolStripMenuItem
        '
        Me.OnlineToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.GameReportDownloadToolStripMenuItem, Me.GameReportUploadToolStripMenuItem, Me.ToolStripSeparatorOnline1, Me.LastMinuteRosterUpdateToolStripMenuItem1, Me.CrossLeaguePlayerRequestToolStripMenuItem, Me.ToolStripSeparatorOnline2, Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem, Me.ToolStripSeparatorOnline3, Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem, Me.ToolStripSeparatorOnline4, Me.NoServerSelectedToolStripMenuItem, Me.ShowGameAccessCodeToolStripMenuItem, Me.ConnectToClockSystemToolStripMenuItem, Me.DisconnectFromClockSystemToolStripMenuItem, Me.UseClockSystemAsDefaultToolStripMenuItem, Me.ConnectToClockSystemToolStripMenuItem1})
        Me.OnlineToolStripMenuItem.Name = "OnlineToolStripMenuItem"
        Me.OnlineToolStripMenuItem.Size = New Drawing.Size(55, 20)
        Me.OnlineToolStripMenuItem.Text = "Online"
        '
        'GameReportDownloadToolStripMenuItem
        '
        Me.GameReportDownloadToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.download_solid16
        Me.GameReportDownloadToolStripMenuItem.Name = "GameReportDownloadToolStripMenuItem"
        Me.GameReportDownloadToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.D), Keys)
        Me.GameReportDownloadToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.GameReportDownloadToolStripMenuItem.Text = "Game report download"
        '
        'GameReportUploadToolStripMenuItem
        '
        Me.GameReportUploadToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.upload_solid16
        Me.GameReportUploadToolStripMenuItem.Name = "GameReportUploadToolStripMenuItem"
        Me.GameReportUploadToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.U), Keys)
        Me.GameReportUploadToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.GameReportUploadToolStripMenuItem.Text = "Game report upload"
        '
        'ToolStripSeparatorOnline1
        '
        Me.ToolStripSeparatorOnline1.Name = "ToolStripSeparatorOnline1"
        Me.ToolStripSeparatorOnline1.Size = New Drawing.Size(313, 6)
        '
        'LastMinuteRosterUpdateToolStripMenuItem1
        '
        Me.LastMinuteRosterUpdateToolStripMenuItem1.Image = My.Resources.FontAwesomeIcons16.user_clock_solid16
        Me.LastMinuteRosterUpdateToolStripMenuItem1.Name = "LastMinuteRosterUpdateToolStripMenuItem1"
        Me.LastMinuteRosterUpdateToolStripMenuItem1.ShortcutKeys = CType((Keys.Control Or Keys.L), Keys)
        Me.LastMinuteRosterUpdateToolStripMenuItem1.Size = New Drawing.Size(316, 22)
        Me.LastMinuteRosterUpdateToolStripMenuItem1.Text = "Last Minute Roster Update"
        '
        'CrossLeaguePlayerRequestToolStripMenuItem
        '
        Me.CrossLeaguePlayerRequestToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.share_alt_solid16
        Me.CrossLeaguePlayerRequestToolStripMenuItem.Name = "CrossLeaguePlayerRequestToolStripMenuItem"
        Me.CrossLeaguePlayerRequestToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.R), Keys)
        Me.CrossLeaguePlayerRequestToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.CrossLeaguePlayerRequestToolStripMenuItem.Text = "Cross league player request"
        '
        'ToolStripSeparatorOnline2
        '
        Me.ToolStripSeparatorOnline2.Name = "ToolStripSeparatorOnline2"
        Me.ToolStripSeparatorOnline2.Size = New Drawing.Size(313, 6)
        '
        'ReadSoGAndFaceoffsFromEGAToolStripMenuItem
        '
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.file_import_solid16
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Name = "ReadSoGAndFaceoffsFromEGAToolStripMenuItem"
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.F), Keys)
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Text = "Read SoG and Faceoffs from crew"
        '
        'ToolStripSeparatorOnline3
        '
        Me.ToolStripSeparatorOnline3.Name = "ToolStripSeparatorOnline3"
        Me.ToolStripSeparatorOnline3.Size = New Drawing.Size(313, 6)
        '
        'ReadSoGAndFaceoffsFromInternetToolStripMenuItem
        '
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Checked = True
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.CheckOnClick = True
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.CheckState = CheckState.Checked
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Name = "ReadSoGAndFaceoffsFromInternetToolStripMenuItem"
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Text = "Read SoG and Faceoffs from Internet"
        '
        'ToolStripSeparatorOnline4
        '
        Me.ToolStripSeparatorOnline4.Name = "ToolStripSeparatorOnline4"
        Me.ToolStripSeparatorOnline4.Size = New Drawing.Size(313, 6)
        '
        'NoServerSelectedToolStripMenuItem
        '
        Me.NoServerSelectedToolStripMenuItem.Enabled = False
        Me.NoServerSelectedToolStripMenuItem.Name = "NoServerSelectedToolStripMenuItem"
        Me.NoServerSelectedToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.NoServerSelectedToolStripMenuItem.Text = "[no server selected]"
        Me.NoServerSelectedToolStripMenuItem.Visible = False
        '
        'ShowGameAccessCodeToolStripMenuItem
        '
        Me.ShowGameAccessCodeToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.key_solid16
        Me.ShowGameAccessCodeToolStripMenuItem.Name = "ShowGameAccessCodeToolStripMenuItem"
        Me.ShowGameAccessCodeToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.G), Keys)
        Me.ShowGameAccessCodeToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.ShowGameAccessCodeToolStripMenuItem.Text = "Show Game Access Code"
        '
        'ConnectToClockSystemToolStripMenuItem
        '
        Me.ConnectToClockSystemToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.link_solid16
        Me.ConnectToClockSystemToolStripMenuItem.Name = "ConnectToClockSystemToolStripMenuItem"
        Me.ConnectToClockSystemToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.T), Keys)
        Me.ConnectToClockSystemToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.ConnectToClockSystemToolStripMenuItem.Text = "Connect to clock system"
        '
        'DisconnectFromClockSystemToolStripMenuItem
        '
        Me.DisconnectFromClockSystemToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.unlink_solid16
        Me.DisconnectFromClockSystemToolStripMenuItem.Name = "DisconnectFromClockSystemToolStripMenuItem"
        Me.DisconnectFromClockSystemToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.DisconnectFromClockSystemToolStripMenuItem.Text = "Disconnect from clock system"
        '
        'UseClockSystemAsDefaultToolStripMenuItem
        '
        Me.UseClockSystemAsDefaultToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.history_solid16
        Me.UseClockSystemAsDefaultToolStripMenuItem.Name = "UseClockSystemAsDefaultToolStripMenuItem"
        Me.UseClockSystemAsDefaultToolStripMenuItem.Size = New Drawing.Size(316, 22)
        Me.UseClockSystemAsDefaultToolStripMenuItem.Text = "Use clock system as default time value"
        '
        'ConnectToClockSystemToolStripMenuItem1
        '
        Me.ConnectToClockSystemToolStripMenuItem1.Name = "ConnectToClockSystemToolStripMenuItem1"
        Me.ConnectToClockSystemToolStripMenuItem1.Size = New Drawing.Size(316, 22)
        Me.ConnectToClockSystemToolStripMenuItem1.Text = "Connect to clock system (variant B)"
        Me.ConnectToClockSystemToolStripMenuItem1.Visible = False
        '
        'QuickSettingsToolStripMenuItem
        '
        Me.QuickSettingsToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.mnuShowPlusMinus, Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem, Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem, Me.UseTimeWizardToolStripMenuItem, Me.ToolStripSeparatorSettings1, Me.ClockIsUpcountToolStripMenuItem, Me.PrintEmptyGameSummaryMenuItem, Me.ShowShortPenaltyColumnsToolStripMenuItem, Me.mnuShowAgeOnOfficialLineupToolStripMenuItem, Me.UseQuickSaveOnCTRLF4ToolStripMenuItem, Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem, Me.ShowAdditionalPlayerInfoToolStripMenuItem, Me.AutoSaveEach60SecondsToolStripMenuItem, Me.DisableLocalCommunicationPortToolStripMenuItem, Me.ToolStripSeparatorSettings2, Me.SettingsDateiÄndernToolStripMenuItem})
        Me.QuickSettingsToolStripMenuItem.Name = "QuickSettingsToolStripMenuItem"
        Me.QuickSettingsToolStripMenuItem.Size = New Drawing.Size(100, 20)
        Me.QuickSettingsToolStripMenuItem.Text = "Quick Settings"
        '
        'mnuShowPlusMinus
        '
        Me.mnuShowPlusMinus.Checked = True
        Me.mnuShowPlusMinus.CheckOnClick = True
        Me.mnuShowPlusMinus.CheckState = CheckState.Checked
        Me.mnuShowPlusMinus.Name = "mnuShowPlusMinus"
        Me.mnuShowPlusMinus.Size = New Drawing.Size(365, 22)
        Me.mnuShowPlusMinus.Text = "Show Plus/Minus values"
        '
        'AutoAddGoalkeepersInPlusminusToolStripMenuItem
        '
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked = True
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.CheckOnClick = True
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.CheckState = CheckState.Checked
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.Name = "AutoAddGoalkeepersInPlusminusToolStripMenuItem"
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.AutoAddGoalkeepersInPlusminusToolStripMenuItem.Text = "Auto add goalkeepers in plus-minus"
        '
        'AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem
        '
        Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.CheckOnClick = True
        Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Name = "AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem"
        Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Text = "Auto-fill scorer and assist(s) into plus/minus"
        '
        'UseTimeWizardToolStripMenuItem
        '
        Me.UseTimeWizardToolStripMenuItem.Checked = True
        Me.UseTimeWizardToolStripMenuItem.CheckOnClick = True
        Me.UseTimeWizardToolStripMenuItem.CheckState = CheckState.Checked
        Me.UseTimeWizardToolStripMenuItem.Name = "UseTimeWizardToolStripMenuItem"
        Me.UseTimeWizardToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.UseTimeWizardToolStripMenuItem.Text = "Use Time Wizard"
        '
        'ToolStripSeparatorSettings1
        '
        Me.ToolStripSeparatorSettings1.Name = "ToolStripSeparatorSettings1"
        Me.ToolStripSeparatorSettings1.Size = New Drawing.Size(362, 6)
        '
        'ClockIsUpcountToolStripMenuItem
        '
        Me.ClockIsUpcountToolStripMenuItem.Checked = True
        Me.ClockIsUpcountToolStripMenuItem.CheckOnClick = True
        Me.ClockIsUpcountToolStripMenuItem.CheckState = CheckState.Checked
        Me.ClockIsUpcountToolStripMenuItem.Name = "ClockIsUpcountToolStripMenuItem"
        Me.ClockIsUpcountToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.ClockIsUpcountToolStripMenuItem.Text = "Clock is upcount"
        '
        'PrintEmptyGameSummaryMenuItem
        '
        Me.PrintEmptyGameSummaryMenuItem.CheckOnClick = True
        Me.PrintEmptyGameSummaryMenuItem.Name = "PrintEmptyGameSummaryMenuItem"
        Me.PrintEmptyGameSummaryMenuItem.Size = New Drawing.Size(365, 22)
        Me.PrintEmptyGameSummaryMenuItem.Text = "Empty game summary when printing"
        '
        'ShowShortPenaltyColumnsToolStripMenuItem
        '
        Me.ShowShortPenaltyColumnsToolStripMenuItem.CheckOnClick = True
        Me.ShowShortPenaltyColumnsToolStripMenuItem.Name = "ShowShortPenaltyColumnsToolStripMenuItem"
        Me.ShowShortPenaltyColumnsToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.ShowShortPenaltyColumnsToolStripMenuItem.Text = "Show only short penalty names"
        '
        'mnuShowAgeOnOfficialLineupToolStripMenuItem
        '
        Me.mnuShowAgeOnOfficialLineupToolStripMenuItem.CheckOnClick = True
        Me.mnuShowAgeOnOfficialLineupToolStripMenuItem.Name = "mnuShowAgeOnOfficialLineupToolStripMenuItem"
        Me.mnuShowAgeOnOfficialLineupToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.mnuShowAgeOnOfficialLineupToolStripMenuItem.Text = "Show age on official line-up"
        '
        'UseQuickSaveOnCTRLF4ToolStripMenuItem
        '
        Me.UseQuickSaveOnCTRLF4ToolStripMenuItem.CheckOnClick = True
        Me.UseQuickSaveOnCTRLF4ToolStripMenuItem.Name = "UseQuickSaveOnCTRLF4ToolStripMenuItem"
        Me.UseQuickSaveOnCTRLF4ToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.UseQuickSaveOnCTRLF4ToolStripMenuItem.Text = "Use Quick Save on CTRL-F4"
        '
        'ManualTimingWithCTRLDoubleclickToolStripMenuItem
        '
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.Checked = True
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.CheckOnClick = True
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.CheckState = CheckState.Checked
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.Name = "ManualTimingWithCTRLDoubleclickToolStripMenuItem"
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.ManualTimingWithCTRLDoubleclickToolStripMenuItem.Text = "Manual timing with CTRL doubleclick"
        '
        'ShowAdditionalPlayerInfoToolStripMenuItem
        '
        Me.ShowAdditionalPlayerInfoToolStripMenuItem.CheckOnClick = True
        Me.ShowAdditionalPlayerInfoToolStripMenuItem.Name = "ShowAdditionalPlayerInfoToolStripMenuItem"
        Me.ShowAdditionalPlayerInfoToolStripMenuItem.ShortcutKeys = CType((Keys.Control Or Keys.I), Keys)
        Me.ShowAdditionalPlayerInfoToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.ShowAdditionalPlayerInfoToolStripMenuItem.Text = "Show additional player info"
        '
        'AutoSaveEach60SecondsToolStripMenuItem
        '
        Me.AutoSaveEach60SecondsToolStripMenuItem.Checked = True
        Me.AutoSaveEach60SecondsToolStripMenuItem.CheckOnClick = True
        Me.AutoSaveEach60SecondsToolStripMenuItem.CheckState = CheckState.Checked
        Me.AutoSaveEach60SecondsToolStripMenuItem.Name = "AutoSaveEach60SecondsToolStripMenuItem"
        Me.AutoSaveEach60SecondsToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.AutoSaveEach60SecondsToolStripMenuItem.Text = "Auto save"
        '
        'DisableLocalCommunicationPortToolStripMenuItem
        '
        Me.DisableLocalCommunicationPortToolStripMenuItem.Checked = True
        Me.DisableLocalCommunicationPortToolStripMenuItem.CheckOnClick = True
        Me.DisableLocalCommunicationPortToolStripMenuItem.CheckState = CheckState.Checked
        Me.DisableLocalCommunicationPortToolStripMenuItem.Name = "DisableLocalCommunicationPortToolStripMenuItem"
        Me.DisableLocalCommunicationPortToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.DisableLocalCommunicationPortToolStripMenuItem.Text = "Disable local communication port (requires restart)"
        '
        'ToolStripSeparatorSettings2
        '
        Me.ToolStripSeparatorSettings2.Name = "ToolStripSeparatorSettings2"
        Me.ToolStripSeparatorSettings2.Size = New Drawing.Size(362, 6)
        '
        'SettingsDateiÄndernToolStripMenuItem
        '
        Me.SettingsDateiÄndernToolStripMenuItem.BackColor = Drawing.SystemColors.Control
        Me.SettingsDateiÄndernToolStripMenuItem.Image = My.Resources.FontAwesomeIcons16.cog_solid16
        Me.SettingsDateiÄndernToolStripMenuItem.Name = "SettingsDateiÄndernToolStripMenuItem"
        Me.SettingsDateiÄndernToolStripMenuItem.Size = New Drawing.Size(365, 22)
        Me.SettingsDateiÄndernToolStripMenuItem.Text = "Settings-Datei wechseln"

        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
