' A Windows Forms test harness that calls several deployments of one SOAP web service over WCF
' BasicHttpBinding and shows the returned game, team, player, table and encounter data in message
' boxes, a text box, a grid or a drawn chart. Most click handlers build their own binding,
' endpoint and proxy, make one call and keep nothing, so no connection state is shared between
' clicks; the only shared input is the form's controls. Many handlers switch on
' lisSelectWS.SelectedIndex to choose a deployment and its matching generated proxy namespace, and
' the index set in Form1_Load decides the target until the user picks another. Handlers that go
' through ChannelFactory raise MaxItemsInObjectGraph on the contract before creating the channel,
' while handlers that use a generated iLOSwebserviceClient only raise MaxReceivedMessageSize.
Imports System.ServiceModel
Imports System.ServiceModel.Channels

''' <summary>
''' The form keeps no proxy between clicks: each handler creates a new binding, endpoint and client
''' on every click, so a changed address or quota has to be edited in every handler that repeats it.
''' Every service call here is synchronous on the UI thread, so the form stays frozen until the
''' reply arrives or the binding's timeout expires.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Typed as a localWS game report. Its value is independent of the reports fetched in Button3,
    ''' which are zennevik2SYTAVIO types.
    ''' </summary>
    Private localData As localWS.CompleteGameReport

    ''' <summary>
    ''' Fetches one complete game report and shows home-team figures, then away-team figures, in two
    ''' message boxes. Indexes 0 and 3 only show a fixed text. A SelectedIndex of -1, when nothing
    ''' is selected, matches no Case and the click does nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        ' lisSelectWS indexes follow the designer list: 0 localWS, 1 talveno3, 2 zennevik2SYTAVIO, 3
        ' zennevik2EBELtest. Every Select Case on SelectedIndex relies on this order.
        Select Case lisSelectWS.SelectedIndex
            Case 0
                MessageBox.Show("NYI")
            Case 1
                'talveno3

                Dim binding As New BasicHttpBinding
                ' The BasicHttpBinding default of 65,536 bytes would reject a larger reply with a
                ' quota error; 10000000 lets replies of up to about 10 MB through. The same value
                ' is repeated in every handler below.
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://talveno3.example/hdws/LOSwebservice.svc")

                ' The generated client takes its binding and address from these two arguments
                ' rather than from the configuration file, so the address written above is the one
                ' that is called.
                Dim ws As New zennevik2SYTAVIO.iLOSwebserviceClient(binding, endPoint)

                Dim data As zennevik2SYTAVIO.CompleteGameReport
                ' getCALRAFEN takes no arguments, so the report returned is whichever one the service
                ' itself selects.
                data = ws.getCALRAFEN()


                ' This box only marks which branch ran before the data boxes appear.
                MessageBox.Show("talveno3")

                ' The body lists short name, durationSinceLastShotOnGoalSek and
                ' shotsOnGoalInLast20MinutesCSV, one per line. The caption is the long name
                ' followed by the short name in parentheses, e.g. a team named Alpha with short
                ' name ALP gives the caption Alpha(ALP). If the reply or its HomeTeam is Nothing,
                ' this expression throws a NullReferenceException.
                MessageBox.Show(data.HomeTeam.teamShortName & vbNewLine & _
                               data.HomeTeam.durationSinceLastShotOnGoalSek.ToString & vbNewLine & _
                               data.HomeTeam.shotsOnGoalInLast20MinutesCSV.ToString, _
                               data.HomeTeam.teamName & "(" & data.HomeTeam.teamShortName & ")")

                ' No caption argument is passed here, so the away box opens with an empty title
                ' bar.
                MessageBox.Show(data.AwayTeam.teamShortName & vbNewLine & _
                               data.AwayTeam.durationSinceLastShotOnGoalSek.ToString & vbNewLine & _
                               data.AwayTeam.shotsOnGoalInLast20MinutesCSV.ToString)

            ' Same call and display as index 1, against the online address and without the marker
            ' box.
            Case 2
                'online SYTAVIO
                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

                Dim ws As New zennevik2SYTAVIO.iLOSwebserviceClient(binding, endPoint)

                Dim data As zennevik2SYTAVIO.CompleteGameReport
                data = ws.getCALRAFEN()


                MessageBox.Show(data.HomeTeam.teamShortName & vbNewLine & _
                               data.HomeTeam.durationSinceLastShotOnGoalSek.ToString & vbNewLine & _
                               data.HomeTeam.shotsOnGoalInLast20MinutesCSV.ToString, _
                               data.HomeTeam.teamName & "(" & data.HomeTeam.teamShortName & ")")

                MessageBox.Show(data.AwayTeam.teamShortName & vbNewLine & _
                               data.AwayTeam.durationSinceLastShotOnGoalSek.ToString & vbNewLine & _
                               data.AwayTeam.shotsOnGoalInLast20MinutesCSV.ToString)
            Case 3
                MessageBox.Show("NYI")
        End Select

    End Sub

    ''' <summary>
    ''' Calls getGamesOfLeagueDateOnly through a ChannelFactory and shows a count box, then one box
    ''' per game, then a closing box once the loop ends.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

        ' A ChannelFactory is used instead of the generated client so the contract description can
        ' be changed before any channel exists.
        Dim channelFactory As ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice) = _
            New ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice)(binding, endPoint)

        ' The default DataContractSerializer cap of 65,536 objects can fail while a large game
        ' list is being deserialized, so each operation's cap is raised to Integer.MaxValue.
        ' Operations that use another serializer carry no such behavior and Find returns Nothing,
        ' hence the check. This loop must run before CreateChannel, because that call opens the
        ' factory and freezes its description.
        For Each op As System.ServiceModel.Description.OperationDescription In _
           channelFactory.Endpoint.Contract.Operations
            Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
            If (dataContractBehavior IsNot Nothing) Then
                dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
            End If
        Next

        ' use it to call the service
        Dim ws As zennevik2SYTAVIO.iLOSwebservice = channelFactory.CreateChannel()

        ' The last argument is sent as a text string, not a Date, so which formats are accepted is
        ' decided by the service.
        Dim result As zennevik2SYTAVIO.clsAllGames = ws.getGamesOfLeagueDateOnly(222, "WHUAL", 167, "2010-09-17")
        ' The count is read from allGames. On an empty list the loop below shows nothing, so only
        ' this box and the closing box appear.
        MessageBox.Show(result.allGames.Count.ToString & " games found", "LOCAL")
        For Each singleResult As zennevik2SYTAVIO.clsSingleGame In result.allGames
            ' One box per game. Each box blocks until it is dismissed, so a reply of n games needs
            ' n clicks before the closing box appears.
            MessageBox.Show(singleResult.gameName.ToString & "-" & singleResult.gameDate.ToString & ":" & singleResult.teamAseasonalShortName & "-" & singleResult.teamBseasonalLongName & "; LIVETIME:" & singleResult.liveTimeMMSS & ", LASTOSACTION:" & singleResult.lastOnlineScoringAction & "STATUS:" & singleResult.gameStatusAsText & ",ENDED:" & singleResult.gameEndedInPhaseSTR.ToString)
        Next

        MessageBox.Show("RDY")

    End Sub


    ''' <summary>
    ''' Same factory setup as Button2, but calls getGamesOfLeague with no date argument and shows
    ''' only the number of games.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

        Dim channelFactory As ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice) = _
        New ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice)(binding, endPoint)

        For Each op As System.ServiceModel.Description.OperationDescription In _
           channelFactory.Endpoint.Contract.Operations
            Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
            If (dataContractBehavior IsNot Nothing) Then
                ' Raised here for the same reason as in Button2. The change has no effect unless
                ' it comes before CreateChannel below.
                dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
            End If
        Next

        ' use it to call the service
        Dim ws As zennevik2SYTAVIO.iLOSwebservice = channelFactory.CreateChannel()

        Dim result As zennevik2SYTAVIO.clsAllGames = ws.getGamesOfLeague(222, "WHUAL", 167)
        MessageBox.Show(result.allGames.Count.ToString & " games found", "zennevik2")


    End Sub

    ''' <summary>
    ''' Passes txtInput.Text unchanged as the last argument of getTeamsOfLeagueSortable, so the
    ''' service alone decides what that text may hold. Teams are shown in the order returned, with
    ''' no sorting on the client.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

        ' This generated-client path skips the MaxItemsInObjectGraph loop, so only the message
        ' size limit is raised for this call.
        Dim ws As New localWS.iLOSwebserviceClient(binding, endPoint)


        Dim result As localWS.clsAllTeams = ws.getTeamsOfLeagueSortable(222, "WHUAL", 167, txtInput.Text)
        MessageBox.Show(result.allTeams.Count.ToString & " teams found", "LOCAL")
        For Each singleResult As localWS.clsSingleTeam In result.allTeams
            ' Each box shows long name and table rank, then powerplay and penalty-kill values as
            ' success over opportunities, e.g. 12/50 for 12 successes in 50 chances.
            MessageBox.Show(singleResult.seasonalLongName & ": " & singleResult.tableRank.ToString & ". " & singleResult.powerplaySuccess.ToString & "/" & singleResult.powerplayOpp.ToString & "  " & singleResult.penaltykillSuccess.ToString & "/" & singleResult.penaltykillOpp.ToString)
        Next

        MessageBox.Show("RDY")

    End Sub

    ''' <summary>
    ''' Makes a single call and only counts the players; the list itself is never shown.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://talveno-mv.example/hdws/LOSwebservice.svc")

        Dim ws As New talveno3.iLOSwebserviceClient(binding, endPoint)


        Dim result As talveno3.clsAllPlayers = ws.getPlayersOfTeamOfLeague(222, "WHUAL", 167, 454)
        MessageBox.Show(result.allPlayers.Count.ToString & " players found", "LOCAL")

    End Sub

    ''' <summary>
    ''' Shows one message box per team from getLeagueStandings through the talveno3 proxy, after a
    ''' box with the team count.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

        Dim ws As New talveno3.iLOSwebserviceClient(binding, endPoint)


        Dim result As talveno3.clsAllTeams = ws.getLeagueStandings(222, "WHUAL", 1)
        MessageBox.Show(result.allTeams.Count.ToString & " teams found", "LOCAL")
        For Each singleResult As talveno3.clsSingleTeam In result.allTeams
            ' goalDifference appears twice in each box, once after DIFF and again after the
            ' points, e.g. "1.Alpha GP:10 W:7 DIFF:12 GF:30 GA:18  21P 12".
            MessageBox.Show(singleResult.tableRank.ToString & "." & singleResult.seasonalLongName & _
                            " GP:" & singleResult.gamesPlayed.ToString & _
                            " W:" & singleResult.gamesWon.ToString & _
                            " DIFF:" & singleResult.goalDifference.ToString & _
                            " GF:" & singleResult.goalsScored.ToString & _
                            " GA:" & singleResult.goalsReceived.ToString & _
                           "  " & singleResult.Points.ToString & "P " & singleResult.goalDifference.ToString)
        Next

    End Sub

    ''' <summary>
    ''' Lists every team of the league with its powerplay and penalty-kill values through the
    ''' generated zennevik2SYTAVIO client, then shows a closing box.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

        Dim ws As New zennevik2SYTAVIO.iLOSwebserviceClient(binding, endPoint)


        Dim result As zennevik2SYTAVIO.clsAllTeams = ws.getTeamsOfLeague(222, "WHUAL", 167)
        ' The caption says "SYTAVIO" because this call goes to the online zennevik2SYTAVIO endpoint.
        MessageBox.Show(result.allTeams.Count.ToString & " teams found", "SYTAVIO")
        For Each singleResult As zennevik2SYTAVIO.clsSingleTeam In result.allTeams
            ' Pairs are success over opportunity, e.g. "PP:8/40" means 8 of 40 powerplays
            ' converted.
            MessageBox.Show(singleResult.seasonalLongName & _
                            ", PP:" & singleResult.powerplaySuccess.ToString & "/" & singleResult.powerplayOpp.ToString & _
                            ", PK:" & singleResult.penaltykillSuccess.ToString & "/" & _
                            singleResult.penaltykillOpp.ToString)
        Next

        MessageBox.Show("RDY")

    End Sub

    ''' <summary>
    ''' Same standings display as Button7, but through the zennevik2SYTAVIO proxy against the online
    ''' address.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

        Dim ws As New zennevik2SYTAVIO.iLOSwebserviceClient(binding, endPoint)


        ' The third argument here is 1, as in Button7, while most other calls pass 167 in that
        ' position; the value is sent unchanged.
        Dim result As zennevik2SYTAVIO.clsAllTeams = ws.getLeagueStandings(222, "WHUAL", 1)
        MessageBox.Show(result.allTeams.Count.ToString & " teams found", "LOCAL")
        For Each singleResult As zennevik2SYTAVIO.clsSingleTeam In result.allTeams
            MessageBox.Show(singleResult.tableRank.ToString & "." & singleResult.seasonalLongName & _
                            " GP:" & singleResult.gamesPlayed.ToString & _
                            " W:" & singleResult.gamesWon.ToString & _
                            " DIFF:" & singleResult.goalDifference.ToString & _
                            " GF:" & singleResult.goalsScored.ToString & _
                            " GA:" & singleResult.goalsReceived.ToString & _
                           "  " & singleResult.Points.ToString & "P " & singleResult.goalDifference.ToString)
        Next

    End Sub

    ''' <summary>
    ''' Sends two configureWebservice calls in sequence. resp is overwritten by the second, so only
    ''' the second reply reaches the message box.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://talveno3.example/hdws/LOSwebservice.svc")

        Dim ws As New talveno3.iLOSwebserviceClient(binding, endPoint)

        Dim resp As String = ""

        ' The two calls differ in the flag and the text: False with a filled string first, then
        ' True with an empty string. The service receives them in that order, and both pass the
        ' same last argument.
        resp = ws.configureWebservice(False, "SFS|server=localhost,user=dbuser,database=localxml,port=3306,password=<password>|Spiel13082", "<config-key>")
        resp = ws.configureWebservice(True, "", "<config-key>")
        MessageBox.Show(resp)
    End Sub

    ''' <summary>
    ''' Fills the dgvHiScore grid with player high-score rows built from three option groups on the
    ''' form, then shows how many rows were added.
    ''' </summary>
    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim i As Integer = 0


        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

        Dim ws As New localWS.iLOSwebserviceClient(binding, endPoint)


        ' gpoption is 1 only when radGPZero is checked, otherwise 0.
        Dim gpoption As Integer = 0
        If radGPZero.Checked = True Then
            gpoption = 1
        End If

        ' -1 is sent unless radSeasonCurrent is checked.
        Dim seasonoption As Integer = -1
        If radSeasonCurrent.Checked = True Then
            seasonoption = 2010
        End If

        ' Stays -1 unless a position button is checked: radPlayerFP gives 2 and radPlayerGK gives
        ' 1. GK is tested last, so it would win if both were checked.
        Dim playerpos As Integer = -1
        If radPlayerFP.Checked = True Then
            playerpos = 2
        End If
        If radPlayerGK.Checked = True Then
            playerpos = 1
        End If

        ' Clearing first keeps rows from an earlier click out of the new result.
        dgvHiScore.Rows.Clear()

        ' Rows are added in the order the service returns them; the client does not sort them.
        For Each singlePlayer As localWS.clsPlayerHiScore In ws.getPlayersSYTAVIOHiScoresSorted(222, "WHUAL", seasonoption, playerpos, gpoption, 5)
            i = i + 1
            ' The 23 values are positional and must match the designer's dgvHiScore column order,
            ' so adding or moving a column means editing this list in step. Save percentage is
            ' rounded to one decimal with Math.Round's default round-half-to-even rule, e.g. 91.25
            ' becomes 91.2.
            dgvHiScore.Rows.Add(singlePlayer.jerseynr, singlePlayer.lastName, singlePlayer.firstName, singlePlayer.positionAsSTR, singlePlayer.teamShortname, singlePlayer.height, singlePlayer.weight, singlePlayer.gamesPlayed, singlePlayer.goalsScored, singlePlayer.assists, singlePlayer.points, singlePlayer.plusMinus, singlePlayer.goalsScoredOnPowerPlay, singlePlayer.goalsScoredWhileShortHanded, singlePlayer.penaltyMinutes, singlePlayer.penaltiesMINOR, singlePlayer.penaltiesMAJOR, singlePlayer.penaltiesMISC, singlePlayer.penaltiesGAMI, singlePlayer.penaltiesMATCH, singlePlayer.goalsAgainst, singlePlayer.shotsAgainst, Math.Round(singlePlayer.savePercentage, 1))
        Next

        ' i counts the rows added, so an empty reply shows 0.
        lblInfo.Text = i.ToString & " Spieler gefunden"

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


    End Sub

    ''' <summary>
    ''' Shows the service's last completed gameday for index 0 and index 2. Index 3, or no selection
    ''' at all, reaches Case Else and shows the no-service message.
    ''' </summary>
    Private Sub btnLastCompletedGameday_Click(sender As System.Object, e As System.EventArgs) Handles btnLastCompletedGameday.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

                ' Same factory and object-graph setup as in Button2, using the localWS contract
                ' type so the reply binds to localWS data classes.
                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                ' The reply is converted with ToString and shown with a fixed caption; the channel
                ' is used for this single call only.
                MessageBox.Show(ws.lastCompletedGameDay(222, "WHUAL", 1).ToString, "last Completed GameDay")


            Case 1
                'talveno3

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://talveno-mv.example/hdws/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of talveno3.iLOSwebservice) = _
                New ChannelFactory(Of talveno3.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As talveno3.iLOSwebservice = channelFactory.CreateChannel()

            Case 2
                'online SYTAVIO
                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

                ' Each branch builds its own factory because each proxy namespace has its own
                ' contract interface; the types cannot be shared across cases.
                Dim channelFactory As ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2SYTAVIO.iLOSwebservice = channelFactory.CreateChannel()

                ' Same fixed arguments as index 0, sent to the online deployment.
                MessageBox.Show(ws.lastCompletedGameDay(222, "WHUAL", 1).ToString, "last Completed GameDay")

            Case Else
                MessageBox.Show("No service selected")
        End Select
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Index 3 is zennevik2EBELtest, so every handler that switches on lisSelectWS starts out
        ' against the test service until another entry is picked.
        lisSelectWS.SelectedIndex = 3
    End Sub

    ''' <summary>
    ''' Shows a league table for the chosen gameday. Index 0 and index 2 show one message box per
    ''' team, index 3 writes every team into TextBox2, and index 1 does nothing.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0


                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

                ' Index 0 here uses a different local port from the index-0 branches of
                ' btnLastCompletedGameday and Button13, so the two local entries are separate
                ' endpoints.
                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                ' allHomeAway is 0 for all games unless radTABhome (1) or radTABaway (2) is
                ' checked. Away is tested second, so it would override home.
                Dim allHomeAway As Integer
                allHomeAway = 0
                If radTABhome.Checked = True Then
                    allHomeAway = 1
                End If
                If radTABaway.Checked = True Then
                    allHomeAway = 2
                End If

                ' getLeagueTable takes the gameday, then allHomeAway, then the compare gameday.
                ' getLeagueTableFromToGameday in Button15 takes both gamedays together and
                ' allHomeAway last, so the argument order differs between the two calls.
                ' numRunde.Value is the Decimal held by the NumericUpDown.
                For Each singleData As localWS.clsSingleTeam In ws.getLeagueTable(222, "WHUAL", 1, numRunde.Value, allHomeAway, numCompareRunde.Value)
                    ' tableRankImprovement is printed as the service returns it; the client
                    ' computes no change of its own.
                    MessageBox.Show(singleData.tableRank.ToString & ". " & singleData.seasonalShortName & " " & singleData.Points.ToString & " PTS, change: " & singleData.tableRankImprovement.ToString)
                Next

            Case 1


            Case 2


                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2SYTAVIO.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2SYTAVIO.iLOSwebservice = channelFactory.CreateChannel()

                Dim allHomeAway As Integer
                allHomeAway = 0
                If radTABhome.Checked = True Then
                    allHomeAway = 1
                End If
                If radTABaway.Checked = True Then
                    allHomeAway = 2
                End If

                ' Same arguments and display as index 0, bound to the zennevik2SYTAVIO data
                ' classes.
                For Each singleData As zennevik2SYTAVIO.clsSingleTeam In ws.getLeagueTable(222, "WHUAL", 1, numRunde.Value, allHomeAway, numCompareRunde.Value)
                    MessageBox.Show(singleData.tableRank.ToString & ". " & singleData.seasonalShortName & " " & singleData.Points.ToString & " PTS, change: " & singleData.tableRankImprovement.ToString)
                Next

            Case 3


                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                ' Index 3 is the only case that reaches the test deployment, through the
                ' zennevik2EBELtest contract types.
                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice-test/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of zennevik2EBELtest.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2EBELtest.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2EBELtest.iLOSwebservice = channelFactory.CreateChannel()

                Dim allHomeAway As Integer
                allHomeAway = 0
                If radTABhome.Checked = True Then
                    allHomeAway = 1
                End If
                If radTABaway.Checked = True Then
                    allHomeAway = 2
                End If
                Dim j As Integer = 0
                ' TextBox2 is cleared so each click shows only the latest table. Every row is
                ' appended with a leading newline, so the text starts with an empty line.
                TextBox2.Text = ""
                ' numRunde and numCompareRunde are passed as the gameday and the compare gameday, as above.
                For Each singleData As zennevik2EBELtest.clsSingleTeam In ws.getLeagueTable(222, "WHUAL", 1, numRunde.Value, allHomeAway, numCompareRunde.Value)
                    ' The record is built as wins-overtime losses-losses, with regular and
                    ' overtime wins added together: 10 wins plus 2 overtime wins, 3 overtime
                    ' losses and 5 losses give 12-3-5. The goal difference is computed here, so
                    ' 40:30 shows 10.
                    TextBox2.Text &= vbNewLine & singleData.tableRank.ToString & ". " & singleData.seasonalShortName & " " & singleData.gamesPlayed.ToString & " gp, " & _
                                    (singleData.gamesWon + singleData.gamesWonInOvertime).ToString & "-" & singleData.gamesLostInOvertime.ToString & "-" & singleData.gamesLost.ToString & ", " & _
                                    singleData.goalsScored.ToString & ":" & singleData.goalsReceived.ToString & " " & _
                                    (singleData.goalsScored - singleData.goalsReceived).ToString & ", " & _
                                    singleData.Points.ToString & "pts, change: " & singleData.tableRankImprovement.ToString
                Next
            Case Else
                MessageBox.Show("No service selected")
        End Select


    End Sub

    ''' <summary>
    ''' Only index 0 calls the service. The gameday number 8 is fixed in the call, so numRunde has
    ''' no effect on this button.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0


                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                For Each singleData As localWS.clsSingleGameQuick In ws.getGamesOfLeagueGameDayOnly(222, "WHUAL", 167, 8)
                    ' One box per game with both short names, the score and the text for the phase
                    ' in which the game ended.
                    MessageBox.Show(singleData.teamAseasonalShortName & "-" & singleData.teamBseasonalShortName & " " & singleData.goalsA.ToString & ":" & singleData.goalsB.ToString & " " & singleData.gameEndedInPhaseSTR)

                Next

            Case 1


            Case 2

            Case Else
                MessageBox.Show("No service selected")
        End Select
    End Sub

    ''' <summary>
    ''' Draws a line chart of each team's fever values on picFieber. A grid goes down first, then
    ''' one colored polyline per team on the same Graphics.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click

        Dim valueIndex As Integer = 0
        ' -1 means there is no previous point yet, so the first value read draws no segment.
        Dim valuePrev As Integer = -1
        Dim teamColor As Color = Color.Black
        Select Case lisSelectWS.SelectedIndex
            Case 0

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:56623/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                'first, draw the grid in gray on the picturebox
                Dim thisGraphics As System.Drawing.Graphics
                ' CreateGraphics draws straight onto the control's surface rather than into its
                ' Image, so the lines last only until picFieber next repaints.
                thisGraphics = picFieber.CreateGraphics
                Dim i As Integer
                'horizontal lines
                For i = 30 To 300 Step 30
                    thisGraphics.DrawLine(New Pen(Color.Gray, 1), _
                                          New Point(0, i), _
                                          New Point(810, i))
                Next
                'vertical lines
                For i = 15 To 1605 Step 15
                    thisGraphics.DrawLine(New Pen(Color.LightGray, 1), _
                                          New Point(i, 0), _
                                          New Point(i, 330))
                Next

                For Each singleTeam As localWS.clsSingleTeamFeverValues In ws.getFeverValues(222, "WHUAL", 1, 0)
                    ' valueIndex restarts at -1 for each team, so the first increment puts that
                    ' team's first value at index 0 (x = 0).
                    valueIndex = -1
                    ' Every branch assigns teamColor, and any teamid not listed falls back to
                    ' black, so a team's color never carries over from the team before.
                    Select Case singleTeam.teamid
                        Case 9
                            teamColor = Color.FromArgb(255, 0, 0)
                        Case 12
                            teamColor = Color.FromArgb(16, 54, 107)
                        Case 10
                            teamColor = Color.FromArgb(108, 190, 248)
                        Case 454
                            teamColor = Color.FromArgb(0, 0, 0)
                        Case 15
                            teamColor = Color.FromArgb(250, 250, 4)
                        Case 37
                            teamColor = Color.FromArgb(40, 144, 58)
                        Case 33
                            teamColor = Color.FromArgb(196, 38, 29)
                        Case 838
                            teamColor = Color.FromArgb(42, 45, 126)
                        Case 14
                            teamColor = Color.FromArgb(247, 127, 0)
                        Case 34
                            teamColor = Color.FromArgb(200, 200, 200)
                        Case Else
                            teamColor = Color.Black
                    End Select
                    ' Point k of a team sits at x = 15·k and y = 30·value, so larger values are
                    ' drawn lower in the box; values 2 then 5 give a segment from (0,60) to
                    ' (15,150).
                    For Each val As Integer In singleTeam.feverValues
                        valueIndex = valueIndex + 1
                        If valuePrev > -1 Then
                            thisGraphics.DrawLine(New Pen(teamColor, 4), _
                                        New Point((valueIndex - 1) * 15, 30 * valuePrev), _
                                        New Point((valueIndex) * 15, 30 * val))
                        End If
                        ' Stored after drawing so the next value is joined to this one.
                        valuePrev = val
                    Next

                Next
                'realy draw the image
                picFieber.Update()
            Case 1
            Case 2

            Case Else
                MessageBox.Show("No service selected")
        End Select
    End Sub

    ''' <summary>
    ''' Calls getSinglePlayerDataSYTAVIO with fixed ids. Points are computed on the client as goals
    ''' plus assists rather than read from the reply, e.g. 7 goals and 5 assists show 12 Points.
    ''' </summary>
    Private Sub getSinglePlayerSYTAVIOData_Click(sender As System.Object, e As System.EventArgs) Handles getSinglePlayerSYTAVIOData.Click

        Dim binding As New BasicHttpBinding
        binding.MaxReceivedMessageSize = 10000000


        Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

        Dim ws As New localWS.iLOSwebserviceClient(binding, endPoint)

        Dim singleSYTAVIOData As localWS.clsPlayerHiScore = ws.getSinglePlayerDataSYTAVIO(222, "WHUAL", 167, 31174)
        ' The caption uppercases the last name and appends position and jersey number in brackets.
        ' A Nothing lastName would throw at ToUpper before the box appears.
        MessageBox.Show(singleSYTAVIOData.goalsScored.ToString & " Goals + " & singleSYTAVIOData.assists.ToString & " Assists = " & (singleSYTAVIOData.goalsScored + singleSYTAVIOData.assists).ToString & " Points" & vbNewLine & _
                        singleSYTAVIOData.penaltyMinutes.ToString & " penalty minutes", "Seasonal values for " & singleSYTAVIOData.lastName.ToUpper & " " & singleSYTAVIOData.firstName & _
                        " [" & singleSYTAVIOData.positionAsSTR & "/" & singleSYTAVIOData.jerseynr.ToString & "] (before this game)")

    End Sub

    ''' <summary>
    ''' Indexes 0 and 3 fill TextBox2 from getLeagueTableFromToGameday, using numRunde and
    ''' numCompareRunde as the two gamedays. Index 2 is not a case here, so it reaches Case Else and
    ''' shows the no-service message.
    ''' </summary>
    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0
                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                Dim allHomeAway As Integer
                allHomeAway = 0
                If radTABhome.Checked = True Then
                    allHomeAway = 1
                End If
                If radTABaway.Checked = True Then
                    allHomeAway = 2
                End If
                Dim j As Integer = 0
                TextBox2.Text = ""
                ' Here allHomeAway is the last argument, after both gamedays, unlike the
                ' getLeagueTable calls in Button12.
                For Each singleData As localWS.clsSingleTeam In ws.getLeagueTableFromToGameday(222, "WHUAL", 1, numRunde.Value, numCompareRunde.Value, allHomeAway)
                    TextBox2.Text &= vbNewLine & singleData.tableRank.ToString & ". " & singleData.seasonalShortName & " " & singleData.gamesPlayed.ToString & " gp, " & _
                                    (singleData.gamesWon + singleData.gamesWonInOvertime).ToString & "-" & singleData.gamesLostInOvertime.ToString & "-" & singleData.gamesLost.ToString & ", " & _
                                    singleData.goalsScored.ToString & ":" & singleData.goalsReceived.ToString & " " & _
                                    (singleData.goalsScored - singleData.goalsReceived).ToString & ", " & _
                                    singleData.Points.ToString & "pts, change: " & singleData.tableRankImprovement.ToString
                Next
            Case 1


            Case 3


                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice-test/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of zennevik2EBELtest.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2EBELtest.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2EBELtest.iLOSwebservice = channelFactory.CreateChannel()

                Dim allHomeAway As Integer
                allHomeAway = 0
                If radTABhome.Checked = True Then
                    allHomeAway = 1
                End If
                If radTABaway.Checked = True Then
                    allHomeAway = 2
                End If
                Dim j As Integer = 0
                TextBox2.Text = ""
                ' Same arguments and record formatting as index 0, through the zennevik2EBELtest
                ' data classes.
                For Each singleData As zennevik2EBELtest.clsSingleTeam In ws.getLeagueTableFromToGameday(222, "WHUAL", 1, numRunde.Value, numCompareRunde.Value, allHomeAway)
                    TextBox2.Text &= vbNewLine & singleData.tableRank.ToString & ". " & singleData.seasonalShortName & " " & singleData.gamesPlayed.ToString & " gp, " & _
                                    (singleData.gamesWon + singleData.gamesWonInOvertime).ToString & "-" & singleData.gamesLostInOvertime.ToString & "-" & singleData.gamesLost.ToString & ", " & _
                                    singleData.goalsScored.ToString & ":" & singleData.goalsReceived.ToString & " " & _
                                    (singleData.goalsScored - singleData.goalsReceived).ToString & ", " & _
                                    singleData.Points.ToString & "pts, change: " & singleData.tableRankImprovement.ToString
                Next
            Case Else
                MessageBox.Show("No service selected")
        End Select


    End Sub

    ''' <summary>
    ''' Sends txtEncounterData.Text unchanged to getEncounterData and lists one line per encounter
    ''' in TextBox2. Index 0 also appends a count line; index 3 does not.
    ''' </summary>
    Private Sub btnGetEncounterData_Click(sender As System.Object, e As System.EventArgs) Handles btnGetEncounterData.Click

        Select Case lisSelectWS.SelectedIndex
            Case 0
                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                ' j starts at 0 like every VB Integer, so an empty reply prints "0 encounters
                ' found."
                Dim j As Integer
                TextBox2.Text = ""
                For Each singleData As localWS.clsEncounterData In ws.getEncounterData(222, "WHUAL", 167, txtEncounterData.Text)
                    j = j + 1
                    ' Each line holds the encounter id, the long name, then games won by side A
                    ' and side B as A:B, e.g. 3:1.
                    TextBox2.Text &= vbNewLine & singleData.encounterID.ToString & _
                                    "," & singleData.longName & _
                                    "," & singleData.gamesWonTeamA.ToString & ":" & singleData.gamesWonTeamB.ToString
                Next
                TextBox2.Text &= vbNewLine & j.ToString & " encounters found."
            Case 1

            Case 3

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice-test/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of zennevik2EBELtest.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2EBELtest.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2EBELtest.iLOSwebservice = channelFactory.CreateChannel()
                TextBox2.Text = ""
                ' The same listing as index 0, through the test deployment's data classes and
                ' without a count.
                For Each singleData As zennevik2EBELtest.clsEncounterData In ws.getEncounterData(222, "WHUAL", 167, txtEncounterData.Text)
                    TextBox2.Text &= vbNewLine & singleData.encounterID.ToString & _
                                    "," & singleData.longName & _
                                    "," & singleData.gamesWonTeamA.ToString & ":" & singleData.gamesWonTeamB.ToString
                Next

            Case Else
                MessageBox.Show("No service selected")
        End Select

    End Sub

    ''' <summary>
    ''' Only index 3 does any work. Indexes 0 and 1 match empty cases, and every other index shows
    ''' the no-service message.
    ''' </summary>
    Private Sub btnGetGamesFromEncounter_Click(sender As System.Object, e As System.EventArgs) Handles btnGetGamesFromEncounter.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0

            Case 1

            Case 3

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000

                Dim endPoint As New EndpointAddress("http://www.zennevik2.example/sytavio/webservice-test/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of zennevik2EBELtest.iLOSwebservice) = _
                New ChannelFactory(Of zennevik2EBELtest.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As zennevik2EBELtest.iLOSwebservice = channelFactory.CreateChannel()
                ' The box is cleared before the numeric check, so bad input still empties it.
                TextBox2.Text = ""
                ' IsNumeric also accepts texts such as " 12" or "1.5", so passing this check does
                ' not make the text a whole number before it is sent.
                If Not IsNumeric(txtEncounterData.Text) Then
                    MessageBox.Show("Encounter ID is not numeric", "Du Todel!")
                    ' Leaves the handler before any service call is made.
                    Exit Sub
                End If
                ' Each line shows date, game name, both short names, the score and the status text
                ' in brackets.
                For Each singleData As zennevik2EBELtest.clsSingleGameQuick In ws.getGamesFromEncounter(222, "WHUAL", 167, txtEncounterData.Text)
                    TextBox2.Text &= vbNewLine & singleData.gameDate.ToString & _
                                    "," & singleData.gameName & _
                                    "," & singleData.teamAseasonalShortName & "-" & singleData.teamBseasonalShortName & " " & _
                                    singleData.goalsA.ToString & ":" & singleData.goalsB.ToString & _
                                    " [" & singleData.gameStatusAsText & "]"
                Next

            Case Else
                MessageBox.Show("No service selected")
        End Select

    End Sub

    ''' <summary>
    ''' Only index 0 calls the service. A single record comes back, and if it is Nothing the field
    ''' reads below throw a NullReferenceException.
    ''' </summary>
    Private Sub btnGetSingleEncounterData_Click(sender As System.Object, e As System.EventArgs) Handles btnGetSingleEncounterData.Click
        Select Case lisSelectWS.SelectedIndex
            Case 0

                Dim binding As New BasicHttpBinding
                binding.MaxReceivedMessageSize = 10000000


                Dim endPoint As New EndpointAddress("http://localhost:52616/LOSwebservice.svc")

                Dim channelFactory As ChannelFactory(Of localWS.iLOSwebservice) = _
                New ChannelFactory(Of localWS.iLOSwebservice)(binding, endPoint)

                For Each op As System.ServiceModel.Description.OperationDescription In _
                   channelFactory.Endpoint.Contract.Operations
                    Dim dataContractBehavior = op.Behaviors.Find(Of System.ServiceModel.Description.DataContractSerializerOperationBehavior)()
                    If (dataContractBehavior IsNot Nothing) Then
                        dataContractBehavior.MaxItemsInObjectGraph = Integer.MaxValue
                    End If
                Next

                ' use it to call the service
                Dim ws As localWS.iLOSwebservice = channelFactory.CreateChannel()

                TextBox2.Text = ""
                ' The encounter text goes over unchanged, with no numeric check as in
                ' btnGetGamesFromEncounter.
                Dim singleData As localWS.clsEncounterData = ws.getSingleEncounterData(222, "WHUAL", 167, txtEncounterData.Text)
                TextBox2.Text &= vbNewLine & singleData.encounterID.ToString & _
                                "," & singleData.longName & _
                                "," & singleData.gamesWonTeamA.ToString & ":" & singleData.gamesWonTeamB.ToString

                Exit Sub
            Case 1
            Case 3

        End Select
    End Sub
End Class
