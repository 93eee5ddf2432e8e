' Saves the form's menu options as JSON and restores them, mirroring several of them into session
' settings. It publishes the roster, clock connection data and game setup to named lists of a
' synchronized store, and reads time-on-ice and chat lists back from it. Store change events are
' passed through BeginInvoke to reader methods that rebuild labels, the chat list box and the
' on-ice jersey lists, with the time-on-ice reader holding a shared lock. It also sets localized
' texts from langData, clears game-data fields, and saves a game report as XML that is compressed,
' encrypted and prefixed with "[HD]".
Imports complement.sync
Imports SyncObjects
Imports Newtonsoft.Json

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Copies each option menu's Checked state, the window state and three splitter positions into
    ''' an options object, then overwrites userOptions.dat with its JSON. Because theOptions is
    ''' declared As Object, its property names are resolved only at run time.
    ''' </summary>
    Private Sub SaveUserSelectableOptions()
        Dim theOptions As Object = New EgrepUserOptions
        theOptions.AutoEntryOfGoalkeeperPlusMinus = AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked
        theOptions.ShowPlusMinusColumns = mnuShowPlusMinus.Checked
        theOptions.ClockIsUpcount = ClockIsUpcountToolStripMenuItem.Checked
        theOptions.ShowAgeGroupOnPrintout = mnuShowAgeOnOfficialLineupToolStripMenuItem.Checked
        theOptions.ShowShortPenaltyNames = ShowShortPenaltyColumnsToolStripMenuItem.Checked
        theOptions.AutoFillOfScorerAssistsPlusMinus = AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked
        theOptions.QuickSaveOnControlF4 = UseQuickSaveOnCTRLF4ToolStripMenuItem.Checked
        theOptions.UseAutosave = AutoSaveEach60SecondsToolStripMenuItem.Checked
        theOptions.DisableLocalCommunicationPort = DisableLocalCommunicationPortToolStripMenuItem.Checked
        theOptions.UseTimeWizard = UseTimeWizardToolStripMenuItem.Checked
        ' Only Maximized counts as maximized, so a minimized window is stored as False and is
        ' later restored as Normal.
        If Me.WindowState = FormWindowState.Maximized Then
            theOptions.ShowMainWindowMaximized = True
        Else
            theOptions.ShowMainWindowMaximized = False
        End If
        theOptions.TeamSplitterDistance = SplitContainer1.SplitterDistance
        theOptions.HomeSplitterDistance = spcGoPeHome.SplitterDistance
        theOptions.AwaySplitterDistance = spcGoPeAway.SplitterDistance


        ' The file sits next to the executable. WriteAllText replaces any previous content, and an
        ' IO exception here is not caught in this method, so it reaches the caller.
        Dim dataFile As String = System.IO.Path.Combine(Application.StartupPath, "userOptions.dat")
        'Moved to JSON because migrating to new server and old config data would not load
        Dim jsonString As String = JsonConvert.SerializeObject(theOptions)
        System.IO.File.WriteAllText(dataFile, jsonString)

    End Sub
    ''' <summary>
    ''' Sets each menu item from the options first and then reads the form fields and session
    ''' settings back from the checked items, so menu and stored state agree.
    ''' </summary>
    Private Sub LoadUserSelectableOptions(theOptions As EgrepUserOptions)
        'SETT_TIME_WIZARD
        Session.Current.Settings.SETT_TIME_WIZARD = theOptions.UseTimeWizard
        UseTimeWizardToolStripMenuItem.Checked = theOptions.UseTimeWizard

        AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked = theOptions.AutoEntryOfGoalkeeperPlusMinus
        mnuShowPlusMinus.Checked = theOptions.ShowPlusMinusColumns
        showPlusMinus = mnuShowPlusMinus.Checked
        ' The check manager gets the plus-minus state only after the showPlusMinus field has been
        ' set from the menu item.
        Session.Current.CheckManager.SetPlusMinusCheckState(showPlusMinus)

        AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked = theOptions.AutoFillOfScorerAssistsPlusMinus
        ClockIsUpcountToolStripMenuItem.Checked = theOptions.ClockIsUpcount
        Session.Current.Settings.SETT_TIME_UPCOUNT = ClockIsUpcountToolStripMenuItem.Checked
        mnuShowAgeOnOfficialLineupToolStripMenuItem.Checked = theOptions.ShowAgeGroupOnPrintout
        ShowShortPenaltyColumnsToolStripMenuItem.Checked = theOptions.ShowShortPenaltyNames
        UseQuickSaveOnCTRLF4ToolStripMenuItem.Checked = theOptions.QuickSaveOnControlF4
        AutoSaveEach60SecondsToolStripMenuItem.Checked = theOptions.UseAutosave

        ' If reading this option throws, the menu item falls back to checked.
        Try
            DisableLocalCommunicationPortToolStripMenuItem.Checked = theOptions.DisableLocalCommunicationPort
        Catch ex As Exception
            DisableLocalCommunicationPortToolStripMenuItem.Checked = True
        End Try


        ' The window state is applied last, after all menu items have been set.
        If theOptions.ShowMainWindowMaximized Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        'NEU
        showShortPenaltyColumns = ShowShortPenaltyColumnsToolStripMenuItem.Checked

    End Sub

    ''' <summary>
    ''' Builds one SyncPlayer per home player (Team 1) and per away player (Team 2), then replaces
    ''' the ROSTER, BEACON and GAMEDATA store lists as whole lists. The local lists are always
    ''' built, but the store is written only when StoreProvider exists.
    ''' </summary>
    Private Sub SyncRosterList()
        Dim currentReport As Object = Session.Current.Data.Gamereport
        Dim lstPlayerList As New List(Of SyncPlayer)

        For Each p As Gamereport.clsSinglePlayer In currentReport.playersHome

            Dim spyr As New SyncPlayer()
            spyr.Lastname = p.lastName
            spyr.Firstname = p.firstName
            spyr.JerseyNr = p.JerseyNumberInt
            spyr.PositionAsString = p.positionAsString
            spyr.IsStartingPlayer = p.isStartingPlayer
            spyr.Team = 1
            spyr.LineupLine = p.LineupLine.Value
            ' A player without an id is sent with PlayerId -1.
            spyr.PlayerId = p.playerid.GetValueOrDefault(-1)
            ' A player is kept only if playerJerseyNr is non-empty, numeric and at least 0. For
            ' example "12" and "0" are kept, while "", "A" and "-3" are dropped. The other
            ' SyncPlayer fields are filled before this test either way.
            If Not String.IsNullOrEmpty(p.playerJerseyNr) AndAlso IsNumeric(p.playerJerseyNr) AndAlso CInt(p.playerJerseyNr) > -1 Then
                lstPlayerList.Add(spyr)
            End If

        Next
        For Each p As Gamereport.clsSinglePlayer In currentReport.playersAway

            Dim spyr As New SyncPlayer()
            spyr.Lastname = p.lastName
            spyr.Firstname = p.firstName
            spyr.JerseyNr = p.JerseyNumberInt
            spyr.PositionAsString = p.positionAsString
            spyr.IsStartingPlayer = p.isStartingPlayer
            spyr.Team = 2
            ' LineupLine.Value is read for every player, including those the jersey test below
            ' drops.
            spyr.LineupLine = p.LineupLine.Value
            spyr.PlayerId = p.playerid.GetValueOrDefault(-1)
            If Not String.IsNullOrEmpty(p.playerJerseyNr) AndAlso IsNumeric(p.playerJerseyNr) AndAlso CInt(p.playerJerseyNr) > -1 Then
                lstPlayerList.Add(spyr)
            End If

        Next


        If StoreProvider IsNot Nothing Then
            ' SetAll replaces the whole ROSTER list with the players collected above.
            Dim slistPlayers As complement.sync.ISynchronizedList(Of SyncPlayer) = StoreProvider.Store.GetList(Of SyncPlayer)("ROSTER")
            slistPlayers.SetAll(lstPlayerList)
        End If


        '#Data file
        Dim lstBeaconData As New List(Of String)
        ' Receivers read BEACON by position: 0 address, 1 port, 2 user name, 3 password.
        lstBeaconData.Add(Session.Current.Data.SYNC_CLOCK_ADDRESS)
        lstBeaconData.Add(Session.Current.Data.SYNC_CLOCK_PORT)
        lstBeaconData.Add(Session.Current.Data.SYNC_CLOCK_USERNAME)
        lstBeaconData.Add(Session.Current.Data.SYNC_CLOCK_PASSWORD)
        If StoreProvider IsNot Nothing Then
            Dim slistBeacon As complement.sync.ISynchronizedList(Of String) = StoreProvider.Store.GetList(Of String)("BEACON")
            slistBeacon.SetAll(lstBeaconData)
        End If

        ' GAMEDATA is positional: 0 game id, 1 game name, 2 and 3 home name and short name, 4 and
        ' 5 away name and short name, 6 period count, 7 period seconds, 8 overtime count, 9
        ' overtime seconds, 10 the GWS_SHOTS value.
        Dim lstGameData As New List(Of String)
        lstGameData.Add(currentReport.gamedata.gameid.ToString())
        lstGameData.Add(currentReport.gamedata.gamename.ToString())
        lstGameData.Add(currentReport.HomeTeam.teamName)
        lstGameData.Add(currentReport.HomeTeam.teamShortName)
        lstGameData.Add(currentReport.AwayTeam.teamName)
        lstGameData.Add(currentReport.AwayTeam.teamShortName)
        'Game Setup
        lstGameData.Add(Session.Current.Settings.PERIOD_NUM.ToString())
        ' Minutes times 60 plus the extra seconds. For example 20 and 0 give 1200, and 12 and 30
        ' give 750.
        Dim tmpPeriodSeconds As Integer = Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC
        lstGameData.Add(tmpPeriodSeconds.ToString())
        lstGameData.Add(Session.Current.Settings.OVT_NUM.ToString())
        ' Overtime has no extra-seconds term, so OVT_LENGTH 5 is sent as 300.
        lstGameData.Add((Session.Current.Settings.OVT_LENGTH * 60).ToString())
        lstGameData.Add(Session.Current.Settings.GWS_SHOTS.ToString())
        If StoreProvider IsNot Nothing Then
            Dim slistGData As complement.sync.ISynchronizedList(Of String) = StoreProvider.Store.GetList(Of String)("GAMEDATA")
            slistGData.SetAll(lstGameData)
        End If

    End Sub

    ''' <summary>
    ''' Neither sender nor e is inspected: ReadPlusMinusFromSync re-reads both time-on-ice lists
    ''' completely on every change.
    ''' </summary>
    Private Sub DoReceiveToiData(sender As Object, e As complement.sync.StoreEventArgs)
        ' Store events can arrive on a non-UI thread. The labels below may only be set on the UI
        ' thread, so the call is posted with BeginInvoke: the sync master raises this event while
        ' it holds its store lock, and waiting here for a UI thread that is inside a store call
        ' would block both.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ReadPlusMinusFromSync))
        Else
            ReadPlusMinusFromSync()
        End If
    End Sub

    ''' <summary>
    ''' The EGA app writes chat lines into the CHAT list. Like the time-on-ice data, the change
    ''' can arrive on a non-UI thread, so the list is shown through BeginInvoke.
    ''' </summary>
    Private Sub DoReceiveChatData(sender As Object, e As complement.sync.StoreEventArgs)
        If Me.InvokeRequired Then
            Me.BeginInvoke(New MethodInvoker(AddressOf ReadChatFromSync))
        Else
            ' On the UI thread the chat list is refreshed at once, not queued.
            ReadChatFromSync()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the list box contents with the whole CHAT list, then scrolls to the last line. It
    ''' returns quietly when no store or no CHAT list exists.
    ''' </summary>
    Private Sub ReadChatFromSync()
        If IsNothing(StoreProvider) OrElse IsNothing(StoreProvider.Store) Then
            Exit Sub
        End If
        Dim slistChat As ISynchronizedList(Of String) = StoreProvider.Store.GetList(Of String)("CHAT")
        If slistChat Is Nothing Then
            Exit Sub
        End If
        lisLog.Items.Clear()
        For Each chatLine As String In slistChat.AsList()
            lisLog.Items.Add(chatLine)
        Next
        ' TopIndex is set only when there is at least one line, since an empty list has no index
        ' to scroll to.
        If lisLog.Items.Count > 0 Then
            lisLog.TopIndex = lisLog.Items.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Reads the TOIHOME and TOIAWAY snapshot lists. From each it collects skaters on ice into a
    ''' comma-separated label and into CurrentlyOnIceHomeJerseys or CurrentlyOnIceAwayJerseys, and
    ''' shows the snapshot game time in the header. The work runs under SyncLock locker, so two
    ''' queued refreshes cannot rebuild the jersey lists at the same time.
    ''' </summary>
    Private Sub ReadPlusMinusFromSync()
        If IsNothing(StoreProvider) Then
            Exit Sub
        End If
        If IsNothing(StoreProvider.Store) Then
            Exit Sub
        End If

        Dim gameTimeInMMSS As String = ""
        Dim gameTimeInSeconds As Integer = 0

        SyncLock locker
            Dim dtStart As DateTime = DateTime.Now
            Try
                Dim slistTimeOnIceHome As ISynchronizedList(Of EvsaRen.TimeOnIceTeamSnapshot) = StoreProvider.Store.GetList(Of EvsaRen.TimeOnIceTeamSnapshot)("TOIHOME")
                For counter As Integer = 0 To 0
                    If slistTimeOnIceHome Is Nothing Then
                        System.Threading.Thread.Sleep(250)
                    End If
                Next
                Dim sbToiHome As New System.Text.StringBuilder()
                If slistTimeOnIceHome IsNot Nothing Then
                    ' A fresh list replaces the old one on each read. When TOIHOME is absent, the
                    ' previous jersey list and labels stay as they were.
                    CurrentlyOnIceHomeJerseys = New List(Of Integer)
                    Dim lstToiHome As List(Of EvsaRen.TimeOnIceTeamSnapshot) = slistTimeOnIceHome.AsList()
                    For Each t As EvsaRen.TimeOnIceTeamSnapshot In lstToiHome
                        gameTimeInMMSS = t.GameTimeMMSS
                        ' Home snapshots are read through PlayersHome. The away block below reads
                        ' PlayersAway from the TOIAWAY snapshots.
                        For Each p As EvsaRen.SinglePlayerSnapshot In t.PlayersHome
                            ' Goalkeepers are excluded even when on ice. For example, on-ice
                            ' players 12, 7 and goalkeeper 30 give the label "12,7" and the list
                            ' {12, 7}.
                            If p.IsOnIce And Not p.IsGoalkeeper Then
                                'ok, player is on the ice and not goalie
                                If Not String.IsNullOrEmpty(sbToiHome.ToString()) Then
                                    sbToiHome.Append(",")
                                End If
                                sbToiHome.Append(p.JerseyNr.ToString())
                                CurrentlyOnIceHomeJerseys.Add(p.JerseyNr)
                            End If
                        Next
                    Next
                    ' If the list holds several snapshots, their jerseys are all joined into one
                    ' label, and the header shows the game time of the last snapshot.
                    lblToiHomeHeader.Text = "HOME players on ice @" & gameTimeInMMSS
                    lblToiHome.Text = sbToiHome.ToString()
                    gameTimeInSeconds = talveno.clsFormula.anytime2sec(gameTimeInMMSS)

                End If


                Dim slistTimeOnIceAway As ISynchronizedList(Of EvsaRen.TimeOnIceTeamSnapshot) = StoreProvider.Store.GetList(Of EvsaRen.TimeOnIceTeamSnapshot)("TOIAWAY")
                For counter As Integer = 0 To 0
                    If slistTimeOnIceAway Is Nothing Then
                        System.Threading.Thread.Sleep(250)
                    End If
                Next
                Dim sbToiAway As New System.Text.StringBuilder()
                If slistTimeOnIceAway IsNot Nothing Then
                    ' The away list is replaced in the same way as the home list. A missing
                    ' TOIAWAY list leaves the earlier away values in place.
                    CurrentlyOnIceAwayJerseys = New List(Of Integer)
                    Dim lstToiAway As List(Of EvsaRen.TimeOnIceTeamSnapshot) = slistTimeOnIceAway.AsList()
                    For Each t As EvsaRen.TimeOnIceTeamSnapshot In lstToiAway
                        For Each p As EvsaRen.SinglePlayerSnapshot In t.PlayersAway
                            gameTimeInMMSS = t.GameTimeMMSS
                            If p.IsOnIce And Not p.IsGoalkeeper Then
                                'ok, player is on the ice and not goalie
                                If Not String.IsNullOrEmpty(sbToiAway.ToString()) Then
                                    sbToiAway.Append(",")
                                End If
                                sbToiAway.Append(p.JerseyNr.ToString())
                                CurrentlyOnIceAwayJerseys.Add(p.JerseyNr)
                            End If
                        Next
                    Next
                    lblToiAwayHeader.Text = "AWAY players on ice @" & gameTimeInMMSS
                    lblToiAway.Text = sbToiAway.ToString()
                    gameTimeInSeconds = talveno.clsFormula.anytime2sec(gameTimeInMMSS)

                End If

            Catch ex As Exception

            End Try
        End SyncLock

    End Sub


    ''' <summary>
    ''' Handles binds this method to the EGA menu item. QuickFunctions.Close is called with this
    ''' form before shots on goal and faceoffs are read.
    ''' </summary>
    Private Sub ReadSoGAndFaceoffsFromServerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)
        DoReadShotsOnGoalAndFaceoffs()
    End Sub

    ''' <summary>
    ''' Sets texts by langData key. Keys are strings such as "393a", and some keys serve several
    ''' controls, for example "52" for both save and load of the home roster.
    ''' </summary>
    Private Sub SetupMultiLanguage()
        mnuMainMenu.Text = langData("40")
        ReCalcMenuItem.Text = langData("39")
        CheckForErrorsToolStripMenuItem.Text = langData("41")
        PrintGameReportToolStripMenuItem.Text = langData("42")
        ImportGameReportToolStripMenuItem.Text = langData("43")
        ExportGameReportToolStripMenuItem.Text = langData("45")
        ExportQuickGameReportToolStripMenuItem.Text = langData("46")
        NewGameReportToolStripMenuItem.Text = langData("47")
        EndProgramToolStripMenuItem.Text = langData("48")
        UseQuickSaveOnCTRLF4ToolStripMenuItem.Text = langData("271")
        ClockIsUpcountToolStripMenuItem.Text = langData("290")
        AutoAddGoalkeepersInPlusminusToolStripMenuItem.Text = langData("371")
        AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Text = langData("631")
        RosterSpeichernToolStripMenuItem.Text = langData("54")
        RosterLadenToolStripMenuItem.Text = langData("51")
        SaveRosterHomeMenuItem.Text = langData("52")
        SaveRosterAwayMenuItem.Text = langData("53")
        LoadRosterHomeMenuItem.Text = langData("52")
        LoadRosterAwayMenuItem.Text = langData("53")
        TeamsToolStripMenuItem.Text = langData("49")
        ClearJerseyNumbersToolStripMenuItem.Text = langData("50")
        ShowTCFToolStripMenuItem.Text = langData("55")
        ImportAlternativeJerseysToolStripMenuItem.Text = langData("57")
        ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Text = langData("352")
        QuickSavePreGameUploadToolStripMenuItem.Text = langData("351")
        ShowShortPenaltyColumnsToolStripMenuItem.Text = langData("372")
        ShowAdditionalPlayerInfoToolStripMenuItem.Text = langData("373")
        ConnectToClockSystemToolStripMenuItem.Text = langData("374")
        DisconnectFromClockSystemToolStripMenuItem.Text = langData("375")
        UseClockSystemAsDefaultToolStripMenuItem.Text = langData("376")
        ShowGameAccessCodeToolStripMenuItem.Text = langData("392")
        ReadSoGAndFaceoffsFromEGAToolStripMenuItem.Text = langData("393")
        ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Text = langData("393a")
        PreGameTCFToolStripMenuItem.Text = langData("394")
        InGameTCFGamesheetToolStripMenuItem.Text = langData("395")
        mnuShowAgeOnOfficialLineupToolStripMenuItem.Text = langData("403")
        CrossLeaguePlayerRequestToolStripMenuItem.Text = langData("451")
        LastMinuteRosterUpdateToolStripMenuItem1.Text = langData("460")
        ManualTimingWithCTRLDoubleclickToolStripMenuItem.Text = langData("469")
        btnAutoWriteDeceisiveGwsShot.Text = langData("470")
        DisableLocalCommunicationPortToolStripMenuItem.Text = langData("493")
        SpielOffizielleToolStripMenuItem.Text = langData("73")
        OnlineToolStripMenuItem.Text = langData("58")
        GameReportDownloadToolStripMenuItem.Text = langData("60")
        GameReportUploadToolStripMenuItem.Text = langData("59")
        ShowEmptyHTMLToolStripMenuItem.Text = langData("173")
        cbxPELROMEXRegulation.Text = langData("364")
        JNRWechselToolStripMenuItem.Text = langData("598")
        InfoToolStripMenuItem.Text = langData("62")
        AboutToolStripMenuItem.Text = langData("63")
        tabGameInfo.Text = langData("64")
        Label6.Text = langData("65")
        Label1.Text = langData("66")
        Label2.Text = langData("67")
        Label3.Text = langData("68")
        Label4.Text = langData("69")
        Label5.Text = langData("70")
        lblLiveTimeLabel.Text = langData("71")
        tabSummary.Text = langData("72")
        tabGameOfficials.Text = langData("73")
        tabComments.Text = langData("74")
        tabGameWinningShots.Text = langData("75")

        btnEasyAccessSidebar.Text = langData("566")

        tabRefSignature.Text = langData("644")

        lblAltersklasse.Text = langData("575")
        lblVeranstalter.Text = langData("576")

        Label7.Text = langData("81")
        Label8.Text = langData("82")

        ' The last argument is False only when OUTPUT_FORMAT equals 7.
        gspGameSummary.InitMultiLanguage(langData, Session.Current.Settings.SETT_SEPARATOR_CHAR, (Session.Current.Settings.OUTPUT_FORMAT <> 7))
        ucRefereeConfirmation.InitMultiLanguage(langData)

        PrintEmptyGameSummaryMenuItem.Text = langData("238")
        cbxRefereeNotes.Text = langData("363")

        ' Headers are set by column index 0 to 5, so the grid must have at least six columns.
        ' Columns 3 and 4 take keys 258 and 257 in that order.
        dgvGWS2.Columns(0).HeaderText = langData("254")
        dgvGWS2.Columns(1).HeaderText = langData("255")
        dgvGWS2.Columns(2).HeaderText = langData("256")
        dgvGWS2.Columns(3).HeaderText = langData("258")
        dgvGWS2.Columns(4).HeaderText = langData("257")
        dgvGWS2.Columns(5).HeaderText = langData("262")


        QuickSettingsToolStripMenuItem.Text = langData("259")
        tsmGKrecordsAuto.Text = langData("175")
        RecalculateDataToolStripMenuItem.Text = langData("176")
        CalculateTotalToolStripMenuItem.Text = langData("177")
        Beginn1HälfteDrittelViertelToolStripMenuItem.Text = langData("178")
        Beginn2HälfteDrittelViertelToolStripMenuItem.Text = langData("179")
        Beginn3DrittelViertelToolStripMenuItem.Text = langData("180")
        Beginn4ViertelToolStripMenuItem.Text = langData("181")
        BeginnOvertimeToolStripMenuItem.Text = langData("182")
        BeginnPenaltyschießenToolStripMenuItem.Text = langData("183")
        Ende1HälfteDrittelViertelToolStripMenuItem.Text = langData("184")
        Ende2HälfteDrittelViertelToolStripMenuItem.Text = langData("185")
        Ende3DrittelViertelToolStripMenuItem.Text = langData("186")
        Ende4ViertelToolStripMenuItem.Text = langData("187")
        EndeOvertimeToolStripMenuItem.Text = langData("188")
        EndeDesSpielsToolStripMenuItem.Text = langData("189")
        AusserordentlicheUnterbrechungToolStripMenuItem.Text = langData("190")
        AufwärmphasevorDemSpielToolStripMenuItem.Text = langData("197")
        KurzVorSpielbeginnToolStripMenuItem.Text = langData("196")

        tabFarben.Text = langData("267")
        TeamColorChooser1.SetupLanguage()
        lblScoreText.Text = langData("474")

        SupplementaryReportsToolStripMenuItem.Text = langData("387")
        ShootoutFormToolStripMenuItem.Text = langData("475")
        ShootoutFilledoutFormToolStripMenuItem.Text = langData("477")
        ShootoutEmptyFormToolStripMenuItem.Text = langData("476")

        btnShowFilledShootoutForm.Text = langData("478")
        btnShowEmptyShootoutForm.Text = langData("479")


        ResortgoalsAndPenaltiesToolStripMenuItem.Text = langData("273")

        SettingsDateiÄndernToolStripMenuItem.Text = langData("284")
        mnuShowPlusMinus.Text = langData("377")
        lblManualTimingHeader.Text = langData("388")
        lblDoubleClickInfo.Text = langData("389")

        ' Toolbar buttons get tooltips rather than texts from langData.
        ToolTipper.SetToolTip(btnIncreaseLivetime, langData("565"))
        ToolTipper.SetToolTip(btnSetPeriod, langData("542"))
        ToolTipper.SetToolTip(btnSupplementaryReportsTopBar, langData("387"))
        ToolTipper.SetToolTip(btnEasyAccessTopbar, langData("566"))

        ' Both team header controls localize themselves from the same langData.
        theadTeamA.InitMultiLanguage(langData)
        theadTeamB.InitMultiLanguage(langData)

    End Sub

    ''' <summary>
    ''' SetupAndClear receives the flags in the order GKsaves, GKrecords, GKchanges, gamesummary,
    ''' not the order of this method's parameters. It is followed by the separator character and
    ''' True. With _gamedata set, the date, start, spectators, number and comments boxes are
    ''' emptied.
    ''' </summary>
    Private Sub ClearAndSetup(_gamesummary As Boolean, _gamedata As Boolean, _gameofficials As Boolean, _Aplayers As Boolean, _Bplayers As Boolean,
                              _Agoals As Boolean, _Bgoals As Boolean, _Aplusmin As Boolean, _Bplusmin As Boolean, _Apen As Boolean, _Bpen As Boolean,
                              _GKrecords As Boolean, _GKchanges As Boolean, _sog As Boolean, _GKsaves As Boolean, _comments As Boolean, _SETO As Boolean)

        gspGameSummary.SetupAndClear(_GKsaves, _GKrecords, _GKchanges, _gamesummary, Session.Current.Settings.SETT_SEPARATOR_CHAR, True)

        If _gamedata Then
            txtGameDate.Text = ""
            txtGameStart.Text = ""
            txtGameSpectators.Text = ""
            txtGameNo.Text = ""
            txtComments.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Keeps only the characters matching Like "[0-9]", one character at a time. Nothing is treated
    ''' as "". For example "12a-3" gives "123", and "-5" gives "5", so a sign is lost.
    ''' </summary>
    Public Function ReturnNumbersOnly(sString As String) As String
        If IsNothing(sString) Then sString = ""

        Dim iC As Integer
        Dim sReturn As String = ""
        For iC = 0 To sString.Length - 1
            If sString.Substring(iC, 1) Like "[0-9]" Then

                sReturn = sReturn & sString.Substring(iC, 1)

            End If
        Next
        Return sReturn
    End Function

    ''' <summary>
    ''' Delegates the goalkeeper record calculation to the game summary control.
    ''' </summary>
    Public Sub AutoGKrecords()
        gspGameSummary.CalculateAndSetGkRecords()
    End Sub

    ''' <summary>
    ''' Returns the trimmed text of the cell at column c, row r. A cell whose value compares equal
    ''' to Nothing is set to "" in the grid itself, so this call can change the grid. Any exception,
    ''' such as an index out of range, yields "".
    ''' </summary>
    Public Function getDGVvalue(dgv As DataGridView, c As Integer, r As Integer) As String
        Dim sReturn As String = ""
        Try
            If dgv(c, r).Value = Nothing Then dgv(c, r).Value = ""
            sReturn = dgv(c, r).Value.ToString.Trim
        Catch

        End Try
        Return sReturn
    End Function

    ''' <summary>
    ''' Converts the report to an XML string and compresses it as UTF-8. It then encrypts the
    ''' compressed data with a key taken from the settings and writes "[HD]" followed by the result
    ''' to dateipfad.
    ''' </summary>
    Public Sub MakeNewStyleXMLSave(report As Gamereport.CompleteGameReport, dateipfad As String)
        Dim xmlConverter As New Gamereport.GameReportXmlConverter(Session.Current.Settings.GetGameSettings(), "<default creator>")
        Dim xmlContent As String = xmlConverter.WriteToFileAndReturnString(report, dateipfad)

        ' False means no byte order mark is written before the XML text that is compressed.
        Dim nonBOMutf8 As New Text.UTF8Encoding(False)
        Dim comPressor As New HDCryptTools.clsCompressedString(nonBOMutf8, "HD")
        comPressor.UnCompressed = xmlContent


        ' If DEBUGREPORT.TXT exists beside the executable, the uncompressed, unencrypted XML is
        ' also written to DEBUGREPORT.XML.
        Dim fileshall2 As Boolean = System.IO.File.Exists(System.IO.Path.Combine(Application.StartupPath, "DEBUGREPORT.TXT"))
        If fileshall2 Then
            Dim dateipfad2 As String = System.IO.Path.Combine(Application.StartupPath, "DEBUGREPORT.XML")
            System.IO.File.WriteAllText(dateipfad2, xmlContent)
        End If

        'TEST
        Dim encryptionKey As Byte() = System.Text.Encoding.UTF8.GetBytes(New System.Net.NetworkCredential("", Session.Current.Settings.MAGIC_COLOR).Password)

        ' The key is the UTF-8 bytes of the credential's Password, built from MAGIC_COLOR, and it
        ' encrypts the compressed form, not the plain XML.
        Dim outbytes As String = HDCryptTools.HDCrypt.Encrypt(comPressor.Compressed, encryptionKey)
        Try


            ' Append is False, so an existing file at dateipfad is replaced. The "[HD]" prefix is
            ' the only marker in front of the encrypted text.
            My.Computer.FileSystem.WriteAllText(dateipfad, "[HD]" & outbytes, False)
        Catch ex As Exception


            ' A write failure is reported in a modal message with the path and error number 1479.
            ' The exception is not rethrown, so the caller continues as if the save had run.
            Dim myMesBox As New ui.Forms.MessageForm

            myMesBox.SetOperationMode("Could Not write file:" & dateipfad &
                                      Environment.NewLine & "(ERROR #1479)",
                                      "EGREP", ui.Forms.MessageFormButtonOptions.JustClose, "", "")

            Dim dlgRes As DialogResult = myMesBox.ShowDialog()
        End Try

    End Sub


    End Class
