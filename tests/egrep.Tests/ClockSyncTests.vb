Imports System.Drawing
Imports System.Windows.Forms
Imports complement.sync
Imports e_grep
Imports SyncObjects

''' <summary>
''' Starts e_grep once (through Splash, in a copy of the program folder) with the clock beacon and
''' the timing-beacon server stand-ins on free ports, and runs the clock and sync jobs of the main
''' window: the beacon connection, the timing-beacon chat tab, the live-score information
''' countdown and the lists shared with an EGA client. The tests read the lines it printed.
''' </summary>
Public Class ClockSyncRun
    Inherits ScenarioRun

    Public Sub New()
        MyBase.New("clocksync")
        ' The scenario starts its sync master on a free port, not on 25125.
        Dim beaconPort = FreePort(), timingPort = FreePort(), syncPort = FreePort()
        Run(String.Format("ClockSyncTests.RunClockAndSyncJobs {0} {1} {2} ""{3}""", beaconPort, timingPort, syncPort, SamplePath), 180,
            otherStandIns:=New Dictionary(Of String, String) From {{"ClockBeacon", String.Format("127.0.0.1 {0} tsr 20 3", beaconPort)},
                                                                   {"TimingBeaconServer", String.Format("--port {0}", timingPort)}})
    End Sub

End Class

Public Class ClockSyncTests
    Implements IClassFixture(Of ClockSyncRun)

    Private ReadOnly run As ClockSyncRun

    Public Sub New(run As ClockSyncRun)
        Me.run = run
    End Sub

    Private Shared Function Text(form As Form1, name As String) As String
        Return CType(Member(form, name), Control).Text
    End Function

    ''' <summary>Pumps the window's messages until the condition holds or the seconds pass.</summary>
    Private Shared Function PumpUntil(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>Runs what is posted to it at once and keeps the exceptions that it throws.</summary>
    Private Class RecordingContext
        Inherits Threading.SynchronizationContext

        Public ReadOnly Thrown As New List(Of Exception)

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Try
                d(state)
            Catch ex As Exception
                Thrown.Add(ex)
            End Try
        End Sub
    End Class

    ''' <summary>The line of the output that starts with the tag.</summary>
    Private Function Line(tag As String) As String
        Dim found = run.Output.Split({vbLf}, StringSplitOptions.None).FirstOrDefault(Function(l) l.StartsWith(tag & " "))
        Assert.True(found IsNot Nothing, "No " & tag & " line in: " & run.Output)
        Return found.Trim()
    End Function

    ''' <summary>
    ''' Runs in e_grep's process (LaunchHost): args are the clock beacon's port, the timing-beacon
    ''' server's port, a free port for the sync master and the sample report.
    ''' </summary>
    Public Shared Sub RunClockAndSyncJobs(form As Form1, args As String())
        Dim errors As New List(Of String)
        AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception.GetType().Name & ": " & e.Exception.Message)

        ' Connect to clock system (Ctrl+T) before any report is imported.
        Dim connector = form.BeaconConnector
        Console.WriteLine("BEACONOPEN {0}", connector.OpenBeaconConnection("127.0.0.1", CInt(args(0)), "scorer", "BEACON_PASSWORD"))
        PumpUntil(Function() Text(form, "txtAbsoluteTime") <> "", 20)
        Console.WriteLine("BEACON {0} {1} {2} {3} {4}", Text(form, "txtBeaconTime"), Text(form, "txtBeaconPeriod"), Text(form, "txtAbsoluteTime"),
                          CType(Member(form, "txtAbsoluteTime"), TextBox).BackColor.Name, Session.Current.LiveSituation.GametimeAsText)
        Invoke(form, "DisconnectFromClockSystemToolStripMenuItem_Click", form, EventArgs.Empty)
        Dim lastBeacon = Text(form, "txtBeaconTime")
        PumpUntil(Function() False, 2.5)
        Console.WriteLine("BEACONCLOSED {0}", Text(form, "txtBeaconTime") = lastBeacon)

        ' Timing-beacon tab: connect, log in, set a home penalty by double-click.
        CType(Member(form, "txtServer"), TextBox).Text = "127.0.0.1"
        CType(Member(form, "nudPort"), NumericUpDown).Value = CInt(args(1))
        Dim socket As Winsock_Orcas.Winsock = CType(Member(form, "wskClient"), Winsock_Orcas.Winsock)
        Invoke(form, "cmdConnect_Click", form, EventArgs.Empty)
        PumpUntil(Function() socket.State = Winsock_Orcas.WinsockStates.Connected, 10)
        CType(Member(form, "txtMyName"), TextBox).Text = "scorer"
        Invoke(form, "cmdSend_Click", form, EventArgs.Empty)
        Dim users = CType(Member(form, "lstUsers"), ListBox)
        PumpUntil(Function() users.Items.Contains("scorer") AndAlso Text(form, "lblDBmmss") <> "----", 10)
        CType(Member(form, "txtNewPen"), TextBox).Text = "0200"
        Invoke(form, "penaltyDblClick", Member(form, "lblPenHeim1"), New MouseEventArgs(MouseButtons.Left, 2, 1, 1, 0))
        PumpUntil(Function() Text(form, "lblPenHeim1") = "0200", 10)
        Console.WriteLine("TIMING {0} | {1} {2} | {3} {4} | {5}", String.Join(",", users.Items.Cast(Of Object)()), Text(form, "lblDBmmss"), Text(form, "lblDBperiod"),
                          Text(form, "lblPenHeim1"), Text(form, "lblPenGast1"), Text(form, "tsslPPC"))
        ' The period box of the Game info tab sends the period; the server's packets then report it.
        CType(Member(form, "numPeriod"), NumericUpDown).Value = 2
        PumpUntil(Function() Text(form, "lblDBperiod") = "2", 10)
        Console.WriteLine("PERIOD {0}", Text(form, "lblDBperiod"))
        socket.Close()

        ' The live-score information clears after its countdown (2 s here).
        form.GetType().GetField("SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION_THRESHOLD", Flags).SetValue(form, 2)
        Dim timerInfo = CType(Member(form, "timerInfo"), Timer)
        form.DisplayLivescoreLogInformation("12:00:00 upload ok", Color.Black, Color.LightGreen)
        Console.WriteLine("INFOSHOWN {0} {1}", Text(form, "lblUploadInfo"), timerInfo.Enabled)
        Dim cleared = PumpUntil(Function() Text(form, "lblUploadInfo") = "", 5)
        Console.WriteLine("INFOAFTER {0} {1} {2}", cleared, Text(form, "lblUploadInfo") = "", timerInfo.Enabled)

        ' Ctrl+F with the internet check off while the sync port is disabled.
        ' (Mono drops the exception of an Async Sub silently, so a context of its own records it.)
        CType(Member(form, "ReadSoGAndFaceoffsFromInternetToolStripMenuItem"), ToolStripMenuItem).Checked = False
        Dim uiContext = Threading.SynchronizationContext.Current
        Dim recording As New RecordingContext()
        Threading.SynchronizationContext.SetSynchronizationContext(recording)
        Invoke(form, "DoReadShotsOnGoalAndFaceoffs")
        Threading.SynchronizationContext.SetSynchronizationContext(uiContext)
        Console.WriteLine("NOSYNC {0}", String.Join(",", recording.Thrown.Select(Function(ex) ex.GetType().Name)))

        ' The sync master as PrepareForm starts it, on a free port, then the sample is imported.
        Dim master = SynchronizerFactory.CreateMaster()
        master.Bind("tcp://*:" & args(2))
        form.GetType().GetField("StoreProvider", Flags).SetValue(form, master)
        master.WaitForStore()
        For Each key In {"ROSTER", "BEACON", "GAMEDATA", "CHAT"}
            master.Store.Create(key)
        Next
        Dim toiHandler = CType([Delegate].CreateDelegate(GetType(EventHandler(Of StoreEventArgs)), form, "DoReceiveToiData"), EventHandler(Of StoreEventArgs))
        master.Store.AddChangeHandler("TOIHOME", toiHandler)
        master.Store.AddChangeHandler("TOIAWAY", toiHandler)
        master.Store.AddChangeHandler("CHAT", CType([Delegate].CreateDelegate(GetType(EventHandler(Of StoreEventArgs)), form, "DoReceiveChatData"), EventHandler(Of StoreEventArgs)))
        form.LoadGameReport(args(3), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)

        ' The EGA side.
        Dim client = SynchronizerFactory.CreateClient()
        client.Connect("tcp://127.0.0.1:" & args(2))
        client.WaitForStore(10000)
        Dim store = client.Store
        Dim roster = store.GetList(Of SyncPlayer)("ROSTER")
        Console.WriteLine("ROSTER {0} | {1} | {2}", String.Join(",", roster.AsList().Select(Function(p) p.Team & "#" & p.JerseyNr)),
                          String.Join(",", store.GetList(Of String)("GAMEDATA").AsList().Take(3)), store.GetList(Of String)("BEACON").Count)

        store.Create("TOIHOME")
        store.Create("TOIAWAY")
        store.Create(SyncShot.STORAGE_KEY)
        store.Create(SyncFaceoff.STORAGE_KEY)
        PumpUntil(Function() store.GetList(Of SyncFaceoff)(SyncFaceoff.STORAGE_KEY) IsNot Nothing, 5)
        Dim home As New EvsaRen.TimeOnIceTeamSnapshot With {.GameTimeMMSS = "0512"}
        For Each nr In {1, 52, 85, 48, 76, 9}
            home.PlayersHome.Add(New EvsaRen.SinglePlayerSnapshot With {.JerseyNr = nr, .IsOnIce = True, .IsGoalkeeper = (nr = 1)})
        Next
        home.PlayersHome.Add(New EvsaRen.SinglePlayerSnapshot With {.JerseyNr = 66, .IsOnIce = False})
        Dim away As New EvsaRen.TimeOnIceTeamSnapshot With {.GameTimeMMSS = "0512"}
        For Each nr In {87, 11, 90}
            away.PlayersAway.Add(New EvsaRen.SinglePlayerSnapshot With {.JerseyNr = nr, .IsOnIce = True})
        Next
        store.GetList(Of EvsaRen.TimeOnIceTeamSnapshot)("TOIHOME").SetAll({home})
        store.GetList(Of EvsaRen.TimeOnIceTeamSnapshot)("TOIAWAY").SetAll({away})
        store.GetList(Of SyncShot)(SyncShot.STORAGE_KEY).SetAll({
            New SyncShot With {.FriendlyPlayerJerseyNr = 48, .IsHomeTeam = True, .ShotSubtype = "SAVE", .Period = 1, .GametimeMMSS = "0330"},
            New SyncShot With {.FriendlyPlayerJerseyNr = 48, .IsHomeTeam = True, .ShotSubtype = "GOAL", .Period = 2, .GametimeMMSS = "2435"},
            New SyncShot With {.FriendlyPlayerJerseyNr = 90, .IsHomeTeam = False, .ShotSubtype = "SAVE", .Period = 1, .GametimeMMSS = "0501"},
            New SyncShot With {.FriendlyPlayerJerseyNr = 46, .IsHomeTeam = False, .ShotSubtype = "BLOCKED", .Period = 1, .GametimeMMSS = "0508"}})
        store.GetList(Of SyncFaceoff)(SyncFaceoff.STORAGE_KEY).SetAll({
            New SyncFaceoff With {.HomePlayerJerseyNr = 76, .AwayPlayerJerseyNr = 78, .WinningTeam = 0, .Period = 1, .GametimeMMSS = "0000"},
            New SyncFaceoff With {.HomePlayerJerseyNr = 76, .AwayPlayerJerseyNr = 78, .WinningTeam = 1, .Period = 1, .GametimeMMSS = "0712"}})
        store.GetList(Of String)("CHAT").Add("EGA: line change")
        Dim chatLog = CType(Member(form, "lisLog"), ListBox)
        PumpUntil(Function() Text(form, "lblToiAway") <> "" AndAlso chatLog.Items.Contains("EGA: line change") AndAlso
                      master.Store.GetList(Of SyncFaceoff)(SyncFaceoff.STORAGE_KEY)?.Count = 2, 10)
        Console.WriteLine("TOI {0} | {1} | {2}", Text(form, "lblToiHome"), Text(form, "lblToiAway"), String.Join(",", form.CurrentlyOnIceHomeJerseys))
        Console.WriteLine("EGACHAT {0}", String.Join(" | ", chatLog.Items.Cast(Of Object)()))

        ' Ctrl+F: shots and faceoffs from EGA into the players, the summary and the goalkeeper saves.
        Invoke(form, "DoReadShotsOnGoalAndFaceoffs")
        PumpUntil(Function() False, 1)
        Dim report = Session.Current.Data.Gamereport
        Dim player = Function(players As IEnumerable(Of Gamereport.clsSinglePlayer), nr As String) players.First(Function(p) p.playerJerseyNr = nr)
        Dim summary = CType(Member(Member(form, "gspGameSummary"), "dgvGameSummary"), DataGridView)
        Dim saves = CType(Member(Member(form, "gspGameSummary"), "dgvSaves"), DataGridView)
        Console.WriteLine("EGASHOTS {0} {1} {2} | {3}/{4} {5}/{6} | {7} {8} | {9} | {10}",
                          player(report.playersHome, "48").shotsOnGoal, player(report.playersAway, "90").shotsOnGoal, player(report.playersAway, "46").shotsOnGoal,
                          player(report.playersHome, "76").faceoffSuccess, player(report.playersHome, "76").faceoffOpp,
                          player(report.playersAway, "78").faceoffSuccess, player(report.playersAway, "78").faceoffOpp,
                          summary(2, 0).Value, summary(2, 1).Value,
                          String.Join(",", Enumerable.Range(0, saves.ColumnCount).Select(Function(c) saves(c, 6).Value)), errors.Count)

        Console.WriteLine("EGALOG {0}", String.Join(" | ", CType(Member(form, "lisErrorCheckLog"), ListBox).Items.Cast(Of Object)()))
        client.Dispose()
        master.Dispose()
        Console.WriteLine("ERRORS {0}", String.Join(" / ", errors))
    End Sub

    ''' <summary>
    ''' The beacon's down-counting period clock becomes the absolute game time in txtAbsoluteTime
    ''' and the live time, also before any report is imported; Disconnect stops it.
    ''' </summary>
    <Fact>
    Public Sub BeaconClockDrivesTheAbsoluteAndLiveGameTime()
        Assert.Equal("BEACONOPEN True", Line("BEACONOPEN"))
        Dim f = Line("BEACON").Split(" "c)
        Dim remaining = CInt(f(1).Substring(0, 2)) * 60 + CInt(f(1).Substring(2, 2))
        Dim elapsed = (CInt(f(2)) - 1) * 1200 + 1200 - remaining
        Assert.Equal((elapsed \ 60).ToString("00") & (elapsed Mod 60).ToString("00"), f(3))
        Assert.Equal("White", f(4))
        Assert.Equal(f(3), f(5).Replace(":", ""))
        Assert.Equal("BEACONCLOSED True", Line("BEACONCLOSED"))
    End Sub

    ''' <summary>
    ''' The chat tab connects and logs in; the server's 70-character databoard packets fill the
    ''' clock, period and penalty labels, and a double-click sets a home penalty.
    ''' </summary>
    <Fact>
    Public Sub TimingBeaconTabLogsInAndShowsTheDataboard()
        Assert.Equal("TIMING scorer | 00:00 1 | 0200 0000 | POWERPLAY GAST  0200", Line("TIMING"))
    End Sub

    ''' <summary>Setting the period box to 2 makes the server's clock packets report period 2.</summary>
    <Fact>
    Public Sub PeriodBoxSendsThePeriodToTheTimingBeacon()
        Assert.Equal("PERIOD 2", Line("PERIOD"))
    End Sub

    ''' <summary>The upload information is shown, timerInfo counts it down and then clears it.</summary>
    <Fact>
    Public Sub LiveScoreInformationClearsAfterItsCountdown()
        Assert.Equal("INFOSHOWN 12:00:00 upload ok True", Line("INFOSHOWN"))
        Assert.Equal("INFOAFTER True True False", Line("INFOAFTER"))
    End Sub

    ''' <summary>
    ''' The EGA client receives the roster, game data and beacon lists published after the import;
    ''' its time-on-ice snapshots and chat line show in the window; Ctrl+F turns its shots and
    ''' faceoffs into the players' figures, the summary and the goalkeeper saves (the sample names
    ''' no goalkeeper on ice, so the saves count as emergency goalkeepers'), with the import log;
    ''' while the sync port is disabled it does nothing (no error).
    ''' </summary>
    <Fact>
    Public Sub EgaListsAreExchangedWithTheSyncMaster()
        Assert.Equal("NOSYNC", Line("NOSYNC").Trim())
        Assert.StartsWith("ROSTER 1#1,1#30,1#52,", Line("ROSTER"))
        Assert.EndsWith(" | 5001,HCS - NFW,Harbor City Sharks | 4", Line("ROSTER"))
        Assert.Equal("TOI 52,85,48,76,9 | 87,11,90 | 52,85,48,76,9", Line("TOI"))
        Assert.Equal("EGACHAT EGA: line change", Line("EGACHAT"))
        Assert.Equal("EGASHOTS 2 1 0 | 1/2 1/2 | 1:1 1:0 | 0,0,1,0,0,1 | 0", Line("EGASHOTS"))
        Assert.StartsWith("EGALOG Imported 5 action(s) from EGA", Line("EGALOG"))
    End Sub

End Class
