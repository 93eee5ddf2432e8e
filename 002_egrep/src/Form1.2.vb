' Sets up the main game-report window at startup and keeps it in step with session events
' afterwards. PrepareForm reads saved user options and may open a local synchronization master
' that shares named stores with other processes. It then applies settings to menus and fields,
' builds the grids and period buttons, and subscribes the form's handlers to the session's clock,
' goal, penalty, roster, error-check and live-situation events. Those handlers repaint parts of
' the form. PrepareForm touches designer controls and registers every handler in this file, so it
' must run after the constructor and before any of these events are expected.
Imports System.Runtime.CompilerServices
Imports complement
Imports complement.Macro
Imports complement.sync
Imports e_grep_ha.My.Resources
Imports egreplib.HockeyWebsite
Imports talveno.IHEDataExport
Imports SyveRa
Imports LOSWebServicePowerplayConnector
Imports Newtonsoft.Json
Imports System.IO
Imports e_grep.ErrorCheck
Imports e_grep.Gamereport
Imports e_grep.ui
Imports e_grep.ui.Forms
Imports e_grep.ui.Controls.Timeline
Imports ZallaRex
Imports e_grep.Timing
Imports egreplibUI.ui.Controls
Imports FontAwesome.Sharp

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Common fields"
    Private activeTeam As Integer = 1
    Private forceShutdown As Boolean = False
    Private y_top As Integer = 27
    Private y_big As Integer = 360
    Private y_small As Integer = 70
    Private y_titel As Integer = 13
    ''' <summary>
    ''' Starting widths for the home and away grids, passed to SetupDataGrids in PrepareForm; both
    ''' teams start with the same values.
    ''' </summary>
    Private rosterGridWidthHome As Integer = 442
    Private goalGridWidthHome As Integer = 329
    Private penaltyGridWidthHome As Integer = 561
    Private rosterGridWidthAway As Integer = 442
    Private goalGridWidthAway As Integer = 329
    Private penaltyGridWidthAway As Integer = 561
    ''' <summary>
    ''' Only a default: PrepareForm overwrites it with SETT_MIN_PLAYERS from the session settings.
    ''' </summary>
    Private HTML_MIN_PLAYERS As Integer = 25
    Private SHOW_PRESENT_ONLY As Integer = 1
    ''' <summary>
    ''' Applied to the window caption in PrepareForm, not in the constructor.
    ''' </summary>
    Private FORM_TITLE As String = "EGREP - electronic game report (c) talveno"

#End Region

#Region "Common properties and members"

    ''' <summary>
    ''' WithEvents lets other methods of this partial class bind to the connector's events through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents BeaconConnector As New ZeromqBeaconConnector()
    Private UseBeaconValueAsDefault As Boolean = False
#End Region

    ''' <summary>
    ''' Only builds the designer controls; everything that depends on settings or language waits for
    ''' PrepareForm.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This method will be called after the form has loaded when starting the app.
    ''' </summary>
    Public Sub PrepareForm()

        ' With CausesValidation on, moving focus to the main menu runs the Validating events of
        ' the control that had focus.
        mnuMainMenu.CausesValidation = True

        'Load UserSelectableOptions
        Dim disableCommunicationPort = False

        DisableLocalCommunicationPortToolStripMenuItem.Checked = disableCommunicationPort

        ' Options are JSON in userOptions.dat beside the executable; when the file is absent the
        ' defaults stay, so the communication port stays enabled.
        Dim userOptionsFile As String = Path.Combine(Application.StartupPath, "userOptions.dat")
        If File.Exists(userOptionsFile) Then
            Dim fileContents As String = File.ReadAllText(userOptionsFile)
            Dim myEgrepUserOptions As EgrepUserOptions = JsonConvert.DeserializeObject(Of EgrepUserOptions)(fileContents)
            LoadUserSelectableOptions(myEgrepUserOptions)
            disableCommunicationPort = myEgrepUserOptions.DisableLocalCommunicationPort
        End If

        'Start server unless disabled in user options
        Dim channel_in = SynchronizerFactory.CreateMaster()
        ' Any exception in this block, for example Bind failing because the port is already held,
        ' is reported as a second running instance and leaves StoreProvider unassigned here.
        Try
            If Not disableCommunicationPort Then
                channel_in.Bind("tcp://*:25125")
                ' StoreProvider is assigned only after Bind succeeded, and WaitForStore is called
                ' before any Store access below.
                StoreProvider = channel_in
                channel_in.WaitForStore()

                ' Four named stores are created on the master side for other connected processes
                ' to use.
                StoreProvider.Store.Create("ROSTER")
                StoreProvider.Store.Create("BEACON")
                StoreProvider.Store.Create("GAMEDATA")
                StoreProvider.Store.Create("CHAT")

                ' Both time-on-ice keys share one handler, and chat changes go to their own
                ' handler.
                StoreProvider.Store.AddChangeHandler("TOIHOME", AddressOf DoReceiveToiData)
                StoreProvider.Store.AddChangeHandler("TOIAWAY", AddressOf DoReceiveToiData)
                StoreProvider.Store.AddChangeHandler("CHAT", AddressOf DoReceiveChatData)
            End If
        Catch ex As Exception
            Dim alerttext As String
            Dim alerttextEn As String
            alerttext = "Eine andere Instanz von e-grep läuft bereits auf diesem Computer. Wenn Sie e-grep mehrfach starten, können Sie NICHT erweiterte Funktionen wie Time-On-Ice nutzen."
            alerttextEn = "Another instance of e-grep is already running on this computer. If you launch multiple e-grep on one computer, you cannot use advanced features like time-on-ice."

            Dim alert As New MessageForm()
            ' ToUpper makes the check case-insensitive; any language other than DE gets the
            ' English text.
            If Session.Current.Settings.EGREP_LANGUAGE.ToUpper = "DE" Then
                alert.SetOperationMode(alerttext, "Systemhinweis")
            Else
                alert.SetOperationMode(alerttextEn, "System message")
            End If
            alert.ShowDialog()
            ' WriteAllText replaces the file each time, so it only keeps the message from the
            ' latest failure; it runs after the dialog is closed.
            File.WriteAllText(Path.Combine(Application.StartupPath, "egrep-server-debug.txt"), ex.Message & Environment.NewLine)
        End Try


        Me.Text = FORM_TITLE
        ' langData has to be ready before SetupMultiLanguage and SetPeriodTabButtons run, because
        ' they look up their captions through it.
        langData = Language.Current
        langData.InitLanguage(Session.Current.Settings.EGREP_LANGUAGE, Application.StartupPath)
        TeamColorChooser1.FillColorBoxes()

        ' The True and False calls give the two teams different default colours until the user
        ' picks others.
        ChangeTeamColor(True, Color.Black, Color.LightCoral)
        ChangeTeamColor(False, Color.Black, Color.GhostWhite)

        ' Creates the xml, autosave and config folders under the startup directory when they do
        ' not exist yet.
        If (Not System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "xml"))) Then
            System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Application.StartupPath, "xml"))
        End If

        If (Not System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "autosave"))) Then
            System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Application.StartupPath, "autosave"))
        End If

        If (Not System.IO.Directory.Exists(System.IO.Path.Combine(Application.StartupPath, "config"))) Then
            System.IO.Directory.CreateDirectory(System.IO.Path.Combine(Application.StartupPath, "config"))
        End If

        ShowTCFToolStripMenuItem.Visible = Session.Current.Settings.SETT_SHOW_TCF
        txtEventName.Text = Session.Current.Settings.SETT_DEFAULT_EVENT
        txtVenueName.Text = Session.Current.Settings.SETT_DEFAULT_VENUE
        HTML_MIN_PLAYERS = Session.Current.Settings.SETT_MIN_PLAYERS
        ClockIsUpcountToolStripMenuItem.Checked = Session.Current.Settings.SETT_TIME_UPCOUNT
        ' The computer name with an "[e-grep]" suffix becomes the default name of this station.
        txtMyName.Text = System.Windows.Forms.SystemInformation.ComputerName.ToString + "[e-grep]"
        ' Without SETT_ALLOW_WSTB, the timing beacon tab is removed and the clock and period
        ' fields are hidden.
        If Not Session.Current.Settings.SETT_ALLOW_WSTB Then
            tabBottom.TabPages.Remove(tabTimingBeacon)
            txtClock.Visible = False
            numPeriod.Visible = False
        End If

        ' The whole content of loadsave.dat becomes the load/save directory; if the file is
        ' missing or unreadable, the exception is swallowed and the setting keeps its earlier
        ' value.
        Try
            Dim CompleteInput As String
            CompleteInput = My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\loadsave.dat")
            Session.Current.Settings.SETT_LOADSAVE_DIRECTORY = CompleteInput
        Catch ex As Exception

        End Try

        ' The grids are built before ClearAndSetup, which is then called with every one of its
        ' seventeen flags set to True.
        SetupDataGrids(rosterGridWidthHome, goalGridWidthHome, penaltyGridWidthHome, rosterGridWidthAway, goalGridWidthAway, penaltyGridWidthAway)
        SetupMultiLanguage()

        ClearAndSetup(True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True)

        ' A single provider instance is shared by the stopwatch controller and the session, so
        ' both work from the same game clock.
        Dim provider = New StopwatchGametimeProvider()
        StopwatchTimingController1.Provider = provider

        Session.Current.GametimeProvider = provider
        AddHandler Session.Current.GameTimeChanged, AddressOf SessionGametimeChanged

        AddHandler Session.Current.GoalUpdateManager.GoalChanged, AddressOf HandleGoalChanged
        AddHandler Session.Current.PenaltyUpdateManager.PenaltyChanged, AddressOf HandlePenaltyChanged
        AddHandler Session.Current.CheckManager.OnErrorsChecked, AddressOf HandleErrorCheck
        AddHandler Session.Current.RosterHomeUpdateManager.RosterHomeChanged, AddressOf HandleRosterHomeChanged
        AddHandler Session.Current.RosterAwayUpdateManager.RosterAwayChanged, AddressOf HandleRosterAwayChanged

        ' Maps lowercase function keys to uppercase codes; the A and B suffixes on the team staff
        ' keys become the HOME and AWAY codes.
        goffFunctionDict.Add("referee1", "REF1")
        goffFunctionDict.Add("referee2", "REF2")
        goffFunctionDict.Add("linesman1", "LINESMAN1")
        goffFunctionDict.Add("linesman2", "LINESMAN2")
        goffFunctionDict.Add("goaljudge1", "GOALJUDGE1")
        goffFunctionDict.Add("goaljudge2", "GOALJUDGE2")
        goffFunctionDict.Add("videogoaljudge", "VIDEOGOALJUDGE")
        goffFunctionDict.Add("scorekeeper", "SCOREKEEPER")
        goffFunctionDict.Add("timekeeper", "TIMEKEEPER")
        goffFunctionDict.Add("gamesupervisor", "GAMESUPERVISOR")
        goffFunctionDict.Add("gamesupervisoraides", "GAMESUPERVISORAIDES")
        goffFunctionDict.Add("tmanagerA", "TMANAGERHOME")
        goffFunctionDict.Add("hcoachA", "HEADCOACHHOME")
        goffFunctionDict.Add("acoachA", "ASSCOACHHOME")
        goffFunctionDict.Add("tmanagerB", "TMANAGERAWAY")
        goffFunctionDict.Add("hcoachB", "HEADCOACHAWAY")
        goffFunctionDict.Add("acoachB", "ASSCOACHAWAY")
        goffFunctionDict.Add("medicalstaff", "MEDICALSTAFF")

        ' Set before DrawInterface so the interface is drawn with the permit option already
        ' decided.
        GameOfficialArea.showCommercialPermit = Session.Current.Settings.IS_DEB

        GameOfficialArea.DrawInterface(False)
        ' INPUT_FORMAT "5" passes 2, "6" passes 3, and any other value passes 1.
        If Session.Current.Settings.INPUT_FORMAT = "5" Then
            gspGameSummary.SetTimeoutVisibility(2)
        ElseIf Session.Current.Settings.INPUT_FORMAT = "6" Then
            gspGameSummary.SetTimeoutVisibility(3)
        Else
            gspGameSummary.SetTimeoutVisibility(1)
        End If

        ' Format "5" shows the quick lineup menu and the txtAlterklasse/txtVeranstalter fields,
        ' with txtAlterklasse read-only. Otherwise, OUTPUT_FORMAT "7" only turns off the
        ' plus/minus check and leaves those fields as the designer set them, while every other
        ' case hides them.
        If Session.Current.Settings.INPUT_FORMAT = "5" Then
            QuickLineupToolStripMenuItem.Visible = True
            QuickLineupToolStripMenuItem.Enabled = True
            txtAlterklasse.Visible = True
            lblAltersklasse.Visible = True
            txtAlterklasse.ReadOnly = True
            txtVeranstalter.Visible = True
            lblVeranstalter.Visible = True
        Else
            If Session.Current.Settings.OUTPUT_FORMAT = "7" Then
                Session.Current.CheckManager.SetPlusMinusCheckState(False)
            Else
                txtAlterklasse.Visible = False
                lblAltersklasse.Visible = False
                txtVeranstalter.Visible = False
                lblVeranstalter.Visible = False
            End If
        End If

        AddHandler StopwatchTimingController1.ClockTimeHasChanged, AddressOf HandleClockTimeHasChanged
        AddHandler StopwatchTimingController1.PeriodHasStarted, AddressOf HandlePeriodHasStarted

        AddHandler Session.Current.LiveSituation.LiveSituationChanged, AddressOf HandleSessionLiveSituationChange
        AddHandler Session.Current.LiveSituation.LiveSituationChangeRejected, AddressOf HandleSessionLiveSituationChangeReject

        ' The timeline is initialized before its zoomed part is activated; the period buttons come
        ' last because they need both langData and the period settings.
        InitializeTimeLineBar()
        TimelineBar.ActivePart = TimelineParts.ZOOMED
        SetPeriodTabButtons()

    End Sub

    ''' <summary>
    ''' When IS_DEB is set, supplementary reports are refilled after every away roster change, and
    ''' cbxRefereeNotes is ticked exactly when at least one report exists.
    ''' </summary>
    Private Sub HandleRosterAwayChanged(sender As Object, e As UpdateManager.RosterUpdateEventArgs)
        If Session.Current.Settings.IS_DEB Then
            SupplementaryReportAutoFill.AdditionalGuestPlayers()
            cbxRefereeNotes.Checked = Session.Current.Data.Gamereport.supplementaryReports.Any()
        End If
    End Sub

    ''' <summary>
    ''' Same work as the away handler: with IS_DEB set, supplementary reports are refilled and
    ''' cbxRefereeNotes follows whether any report exists.
    ''' </summary>
    Private Sub HandleRosterHomeChanged(sender As Object, e As UpdateManager.RosterUpdateEventArgs)
        If Session.Current.Settings.IS_DEB Then
            SupplementaryReportAutoFill.AdditionalGuestPlayers()
            cbxRefereeNotes.Checked = Session.Current.Data.Gamereport.supplementaryReports.Any()
        End If
    End Sub

    ''' <summary>
    ''' Both highlights are cleared first, so a field fixed since the last check loses its yellow.
    ''' Only results of Error severity are considered anywhere in this handler.
    ''' </summary>
    Private Sub HandleErrorCheck(sender As Object, e As ErrorCheckEventArgs)
        txtGameHasStarted.BackColor = Color.Empty
        txtGameHasEnded.BackColor = Color.Empty

        For Each result In e.CheckResults.OfType(Of ErrorCheckResult).Where(Function(x) x.Severity = ErrorSeverity.Error)
            ' GetType compares exact types, so results of a subclass of SummaryCheckResult do not
            ' match here or below.
            If result.GetType = GetType(SummaryCheckResult) Then
                Dim cres = DirectCast(result, SummaryCheckResult)
                If cres.FieldName Is "REALGAMESTART" Then txtGameHasStarted.BackColor = Color.Yellow
                If cres.FieldName Is "REALGAMEEND" Then txtGameHasEnded.BackColor = Color.Yellow
            End If
        Next

#Region "Error check log tab"
        ' The log is rebuilt from scratch on each check, so it shows only the latest results.
        lisErrorCheckLog.Items.Clear()

        For Each result In e.CheckResults.OfType(Of ErrorCheckResult).Where(Function(x) x.Severity = ErrorSeverity.Error)

            If result.GetType = GetType(PenaltiesCheckResult) Then
                Dim cres = DirectCast(result, PenaltiesCheckResult)
                ' Placeholder {1} is the team label and {0} is the time, so a home penalty reads
                ' as text 52, then a comma, the time, a colon and the translated message; away
                ' penalties use text 53.
                Dim text = String.Format("{1},{0}: {2}", GameTime.FromSeconds(cres.Penalty.gametime).ToMMSS(""), If(cres.Penalty.isHomeTeam, langData("52"), langData("53")), langData(cres.Message))
                AddErrorItem(text)
            End If


            If result.GetType = GetType(GoalsCheckResult) Then
                Dim cres = DirectCast(result, GoalsCheckResult)
                Dim message As Object = cres.Message
                ' If langData cannot resolve the message key, the raw Message stays and is shown
                ' instead.
                Try
                    message = langData(cres.Message)
                Catch ex As Exception
                End Try

                Dim text = String.Format("{1},{0}: {2}", GameTime.FromSeconds(cres.Goal.gametime).ToMMSS(""), If(cres.Goal.scoredByHomeTeam, langData("52"), langData("53")), message)
                AddErrorItem(text)
            End If


            If result.GetType = GetType(RosterCheckResult) Then
                Dim cres = DirectCast(result, RosterCheckResult)
                ' Only the category "ROSTER_HOME" gets the home label; any other category is shown
                ' as away.
                Dim text = $"{If(cres.Category = "ROSTER_HOME", langData("52"), langData("53"))}: {langData(cres.Message)}"

                AddErrorItem(text)
            End If

            If result.GetType = GetType(SummaryCheckResult) Then
                Dim cres = DirectCast(result, SummaryCheckResult)
                Dim text = $"{langData(cres.Message)}"
                AddErrorItem(text)
            End If
        Next

#End Region

        ' When no errors remain, the all-clear text 277 is logged; otherwise the bottom tabs
        ' switch to the log so the errors are visible at once.
        If e.CheckResults.OfType(Of ErrorCheckResult).Where(Function(x) x.Severity = ErrorSeverity.Error).Count() = 0 Then
            AddErrorItem(langData("277"))
        Else
            tabBottom.SelectedTab = tabErrorCheckLog
        End If
    End Sub

    ''' <summary>
    ''' Selecting the newest item keeps the list scrolled to the latest entry.
    ''' </summary>
    Private Sub AddErrorItem(text As String)
        lisErrorCheckLog.Items.Add(text)
        lisErrorCheckLog.SelectedIndex = lisErrorCheckLog.Items.Count - 1
    End Sub


    ''' <summary>
    ''' The red label marks a rejected change; the next accepted change turns it back to gray.
    ''' </summary>
    Private Sub HandleSessionLiveSituationChangeReject(sender As Object, e As EventArgs)
        lblLiveTimeLabel.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' An accepted change shows the new game time, stamps SETT_LAST_CHANGE_OF_LIVETIME with the
    ''' local clock, and passes the same time string to the timeline and to SetRealTime.
    ''' </summary>
    Private Sub HandleSessionLiveSituationChange(sender As Object, e As LiveSituation.LiveSituationEventArgs)
        lblLivetimeValue.Text = e.GametimeAsString
        lblLiveTimeLabel.ForeColor = Color.Gray
        SETT_LAST_CHANGE_OF_LIVETIME = DateTime.Now

        PutCurrentLiveTimeOnTimeline(e.GametimeAsString)
        SetRealTime(e.GametimeAsString)
    End Sub

    ''' <summary>
    ''' Rebuilds the period panel from scratch, so repeated calls do not duplicate buttons. Every
    ''' button shares HandlePeriodButtonClick and is told apart by its tag string, such as
    ''' "START-1". Periods 1 and 2 are always present, 3 needs PERIOD_NUM above 2, 4 needs it above
    ''' 3, overtime needs OVT_NUM above 0, and the shootout needs GWS_SHOTS above 0. Example:
    ''' PERIOD_NUM 3 with OVT_NUM and GWS_SHOTS at 0 gives ten buttons and five placeholder panels.
    ''' </summary>
    Private Sub SetPeriodTabButtons()
        flpPeriodButtons.Controls.Clear()
        Dim BtnWarmup = CreatePeriodButton(langData("197"), "WARM-UP", IconChar.Fire)
        AddHandler BtnWarmup.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnWarmup)

        Dim BtnPregame = CreatePeriodButton(langData("196"), "PRE-GAME", IconChar.HourglassHalf)
        AddHandler BtnPregame.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnPregame)

        ' Placeholder panels separate the groups of buttons visually.
        flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

        Dim BtnStart1 = CreatePeriodButton(langData("178"), "START-1", IconChar.Play)
        AddHandler BtnStart1.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnStart1)

        Dim BtnEnd1 = CreatePeriodButton(langData("184"), "END-1", IconChar.ForwardStep)
        AddHandler BtnEnd1.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnEnd1)

        flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

        Dim BtnStart2 = CreatePeriodButton(langData("179"), "START-2", IconChar.Play)
        AddHandler BtnStart2.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnStart2)

        Dim BtnEnd2 = CreatePeriodButton(langData("185"), "END-2", IconChar.ForwardStep)
        AddHandler BtnEnd2.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnEnd2)

        If (Session.Current.Settings.PERIOD_NUM > 2) Then
            flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

            Dim BtnStart3 = CreatePeriodButton(langData("180"), "START-3", IconChar.Play)
            AddHandler BtnStart3.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnStart3)

            Dim BtnEnd3 = CreatePeriodButton(langData("186"), "END-3", IconChar.ForwardStep)
            AddHandler BtnEnd3.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnEnd3)
        End If

        If (Session.Current.Settings.PERIOD_NUM > 3) Then
            flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

            Dim BtnStart4 = CreatePeriodButton(langData("181"), "START-4", IconChar.Play)
            AddHandler BtnStart4.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnStart4)

            Dim BtnEnd4 = CreatePeriodButton(langData("187"), "END-4", IconChar.ForwardStep)
            AddHandler BtnEnd4.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnEnd4)
        End If

        If (Session.Current.Settings.OVT_NUM > 0) Then
            flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

            Dim BtnStartOvt = CreatePeriodButton(langData("182"), "START-OVT", IconChar.Forward)
            AddHandler BtnStartOvt.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnStartOvt)

            Dim BtnEndOvt = CreatePeriodButton(langData("188"), "END-OVT", IconChar.ForwardFast)
            AddHandler BtnEndOvt.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnEndOvt)
        End If

        ' This separator is added whether or not there is a shootout, so without one it sits
        ' directly before the end-game button.
        flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

        If (Session.Current.Settings.GWS_SHOTS > 0) Then
            Dim BtnStartGws = CreatePeriodButton(langData("183"), "START-PS", IconChar.Bullseye)
            AddHandler BtnStartGws.Click, AddressOf HandlePeriodButtonClick
            flpPeriodButtons.Controls.Add(BtnStartGws)
        End If

        ' The end-game and break buttons are added in every configuration.
        Dim BtnEndGame = CreatePeriodButton(langData("189"), "END-GAME", IconChar.FlagCheckered)
        AddHandler BtnEndGame.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnEndGame)

        flpPeriodButtons.Controls.Add(CreatePeriodPlaceholerPanel())

        Dim BtnBreak = CreatePeriodButton(langData("190"), "BREAK", IconChar.Hand)
        AddHandler BtnBreak.Click, AddressOf HandlePeriodButtonClick
        flpPeriodButtons.Controls.Add(BtnBreak)
    End Sub

End Class
