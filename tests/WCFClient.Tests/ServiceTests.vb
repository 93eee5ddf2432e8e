''' <summary>
''' Each operation that Form1 calls, through the generated clients, against the stand-in and the league of LeagueServer.
''' Final games: day 1 AAA-BBB 2:1 (BBB minor at 10:00, AAA power-play goal 11:00, AAA minor at 30:00 killed),
''' day 2 BBB-CCC 0:1 in overtime, day 3 CCC-AAA 2:0; day 4 AAA-CCC is live at 10:00; cup AAA-BBB 0:1.
''' </summary>
Public Class ServiceTests
    Implements IClassFixture(Of LeagueServer)

    ''' <summary>
    ''' One LeagueServer is shared by all tests of this class through IClassFixture, so they must
    ''' not change its league.
    ''' </summary>
    Private ReadOnly srv As LeagueServer

    Public Sub New(server As LeagueServer)
        srv = server
    End Sub

    ''' <summary>
    ''' CallByName reads seasonalShortName late-bound because each generated client has its own team
    ''' type; e.g. CCC, AAA, BBB becomes "CCC,AAA,BBB".
    ''' </summary>
    Private Function Names(teams As IEnumerable(Of Object)) As String
        Return String.Join(",", teams.Select(Function(t) CStr(CallByName(t, "seasonalShortName", CallType.Get))))
    End Function

    <Fact>
    Public Sub Standings_tables_and_fever_follow_the_results()
        Dim ws As New talveno3.iLOSwebserviceClient(srv.Binding(), New EndpointAddress(srv.Url))
        Assert.Equal("CCC,AAA,BBB", Names(ws.getLeagueStandings(222, "WHUAL", 1).allTeams))

        Dim local = srv.Channel(Of localWS.iLOSwebservice)()
        ' Day 4 is still live, so the last completed game day is 3.
        Assert.Equal(3, local.lastCompletedGameDay(222, "WHUAL", 1))

        Dim test = srv.Channel(Of zennevik2EBELtest.iLOSwebservice)()
        ' Days 2 to 3 only: CCC wins both (5 pts), BBB takes one point for the overtime loss, AAA
        ' has none.
        Assert.Equal("CCC,BBB,AAA", Names(test.getLeagueTableFromToGameday(222, "WHUAL", 1, 2, 3, 0)))

        ' The fever values of team 1 are joined with no separator before the comparison.
        Assert.Equal("112", String.Join("", local.getFeverValues(222, "WHUAL", 1, 0).Single(Function(f) f.teamid = 1).feverValues))
    End Sub

    <Fact>
    Public Sub Get_table_of_the_test_service_shows_the_changes_and_follows_home_away()
        ' Form1 names www.zennevik2.example: the default proxy points it at the stand-in.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(New Uri(srv.Url).GetLeftPart(UriPartial.Authority))
        Using form As New Form1()
            form.Show()
            ' Looks up Form1's non-public instance properties by name and returns them as Object,
            ' so Value, Checked, Text and PerformClick below are late-bound.
            Dim c = Function(name As String) GetType(Form1).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
            ' Day 3 table compared with day 2: after day 2 AAA 3 pts leads CCC 2 and BBB 1, after
            ' day 3 CCC 5, AAA 3, BBB 1, hence changes 1, -1 and 0.
            c("numRunde").Value = 3
            c("numCompareRunde").Value = 2
            c("Button12").PerformClick()
            Assert.Equal(vbNewLine & "1. CCC 2 gp, 2-0-0, 3:0 3, 5pts, change: 1" & vbNewLine & "2. AAA 2 gp, 1-0-1, 2:3 -1, 3pts, change: -1" & vbNewLine & "3. BBB 2 gp, 0-1-1, 1:3 -2, 1pts, change: 0", c("TextBox2").Text)
            ' Home games only: CCC 2:0 and AAA 2:1 both have 3 pts, and CCC leads on goal
            ' difference; after day 2 the order was AAA, BBB, CCC, hence 2, -1, -1.
            c("radTABhome").Checked = True
            c("Button12").PerformClick()
            Assert.Equal(vbNewLine & "1. CCC 1 gp, 1-0-0, 2:0 2, 3pts, change: 2" & vbNewLine & "2. AAA 1 gp, 1-0-0, 2:1 1, 3pts, change: -1" & vbNewLine & "3. BBB 1 gp, 0-1-0, 0:1 -1, 1pts, change: -1", c("TextBox2").Text)
            c("Button15").PerformClick()
            Dim fromTo = c("TextBox2").Text
            ' The local entry asks the service on this machine, which needs no proxy.
            Net.WebRequest.DefaultWebProxy = Nothing
            c("lisSelectWS").SelectedIndex = 0
            c("Button15").PerformClick()
            Assert.Equal(fromTo, c("TextBox2").Text)
            Assert.StartsWith(vbNewLine & "1. ", fromTo)
        End Using
    End Sub

    <Fact>
    Public Sub Teams_carry_power_play_and_penalty_kill_from_the_penalties()
        Dim ws As New localWS.iLOSwebserviceClient(srv.Binding(), New EndpointAddress(srv.Url))
        Dim a = ws.getTeamsOfLeagueSortable(222, "WHUAL", 167, 0).allTeams.Single(Function(t) t.teamid = 1)
        ' AAA scores at 11:00 inside BBB's minor from 10:00 (power play 1/1) and concedes nothing
        ' during its own minor from 30:00 to 32:00 (penalty kill 1/1).
        Assert.Equal("1/1 1/1", a.powerplaySuccess & "/" & a.powerplayOpp & " " & a.penaltykillSuccess & "/" & a.penaltykillOpp)
        Dim b = New zennevik2SYTAVIO.iLOSwebserviceClient(srv.Binding(), New EndpointAddress(srv.Url)).getTeamsOfLeague(222, "WHUAL", 167).allTeams.Single(Function(t) t.teamid = 2)
        ' BBB gets no goal on AAA's power play (0/1) and concedes on its own minor (0/1).
        Assert.Equal("0/1 0/1", b.powerplaySuccess & "/" & b.powerplayOpp & " " & b.penaltykillSuccess & "/" & b.penaltykillOpp)
    End Sub

    <Fact>
    Public Sub Game_lists_and_the_running_game_report()
        Dim ws = srv.Channel(Of zennevik2SYTAVIO.iLOSwebservice)()
        ' The count of 5 includes the live game and the cup game.
        Assert.Equal(5, ws.getGamesOfLeague(222, "WHUAL", 167).allGames.Count)
        Dim onDate = ws.getGamesOfLeagueDateOnly(222, "WHUAL", 167, "2010-09-17").allGames.Single()
        Assert.Equal("AAA-BBB 2:1 final REG", onDate.gameName & " " & onDate.goalsA & ":" & onDate.goalsB & " " & onDate.gameStatusAsText & " " & onDate.gameEndedInPhaseSTR)

        Dim day2 = srv.Channel(Of localWS.iLOSwebservice)().getGamesOfLeagueGameDayOnly(222, "WHUAL", 167, 2).Single()
        ' The 61:30 clock runs past 60:00, so game 2 ended in overtime.
        Assert.Equal("BBB-CCC 0:1 OT", day2.teamAseasonalShortName & "-" & day2.teamBseasonalShortName & " " & day2.goalsA & ":" & day2.goalsB & " " & day2.gameEndedInPhaseSTR)

        Dim report = ws.getCALRAFEN()
        Assert.Equal("AAA CCC", report.HomeTeam.teamShortName & " " & report.AwayTeam.teamShortName)
        ' Game 4 stands at 10:00; the home side's last shot was at 09:00, 60 s ago, and it falls
        ' in the last of twenty one-minute slots, while the away side has no shot, so the whole
        ' 600 s count.
        Assert.Equal(60, report.HomeTeam.durationSinceLastShotOnGoalSek)
        Assert.Equal(String.Join(",", Enumerable.Repeat("0", 19)) & ",1", report.HomeTeam.shotsOnGoalInLast20MinutesCSV)
        Assert.Equal(600, report.AwayTeam.durationSinceLastShotOnGoalSek)
    End Sub

    <Fact>
    Public Sub Player_statistics_from_the_final_games()
        Dim ws As New localWS.iLOSwebserviceClient(srv.Binding(), New EndpointAddress(srv.Url))
        Dim scorers = ws.getPlayersSYTAVIOHiScoresSorted(222, "WHUAL", 2010, 2, 0, 5)
        ' Cthirty has three goals, Btwenty two including the cup game, Aeleven a goal and an
        ' assist, Aten one goal, since his live-game goal is not counted.
        Assert.Equal("Cthirty,Btwenty,Aeleven,Aten", String.Join(",", scorers.Select(Function(p) p.lastName)))

        Dim ten = ws.getSinglePlayerDataSYTAVIO(222, "WHUAL", 167, 110)
        ' Aten's goal at 11:00 falls inside BBB's minor, so it is a power-play goal, and his TRIP
        ' gives 2 minutes as one minor.
        Assert.Equal("1 0 1 2 1", ten.goalsScored & " " & ten.assists & " " & ten.goalsScoredOnPowerPlay & " " & ten.penaltyMinutes & " " & ten.penaltiesMINOR)
        Assert.Equal(3, New talveno3.iLOSwebserviceClient(srv.Binding(), New EndpointAddress(srv.Url)).getPlayersOfTeamOfLeague(222, "WHUAL", 167, 1).allPlayers.Count)
    End Sub

    <Fact>
    Public Sub Encounters_count_the_wins_of_their_games()
        Dim test = srv.Channel(Of zennevik2EBELtest.iLOSwebservice)()
        Dim sf = test.getEncounterData(222, "WHUAL", 167, "SF").Single()
        ' Cup game 5 was won 1:0 by the away side BBB, so encounter 501 stands 0:1.
        Assert.Equal("501 0:1", sf.encounterID & " " & sf.gamesWonTeamA & ":" & sf.gamesWonTeamB)
        Dim game = test.getGamesFromEncounter(222, "WHUAL", 167, 501).Single()
        Assert.Equal("0:1", game.goalsA & ":" & game.goalsB)
        ' Encounter 501 is best of 3, so one win does not decide it.
        Assert.False(srv.Channel(Of localWS.iLOSwebservice)().getSingleEncounterData(222, "WHUAL", 167, 501).isDecided)
    End Sub
End Class
