' Derives game statistics from a game report and writes them back into that report. The lead/trail
' routine steps second by second up to the current game time and tracks the sign of the home goal
' differential. Each stretch between sign changes is credited to leading, tied or trailing time,
' and the totals are mirrored for the away team. It then flags the game-winning or game-tying
' goals and stores their scorers' player IDs. The penalty routine zeroes and recounts each
' player's penalties and minutes, matching jersey numbers against the rosters of the report given
' to the constructor, while the lead/trail routine reads goals and totals from the session's
' current report.
Imports e_grep.Gamereport
Public Class PPPKFormula
    Dim homePenalties As List(Of clsPenalty)
    Dim awayPenalties As List(Of clsPenalty)
    Dim preSortPenalties As List(Of clsPenalty)
    Dim zwischenListeHome As List(Of clsPenalty)
    Dim zwischenListeAway As List(Of clsPenalty)
    Dim listPlayersOutHome As List(Of clsPenalty)
    Dim listPlayersOutAway As List(Of clsPenalty)
    Dim zeitgleichePenalties As List(Of clsPenalty)
    Dim savedata As CompleteGameReport
    Dim minorMinutes As Integer
    Dim majorMinutes As Integer

    ''' <summary>
    ''' Keeps the report used for roster lookups and the last-goal time; the minute values are
    ''' stored as given.
    ''' </summary>
    Public Sub New(ByVal gameReport As CompleteGameReport, ByVal minorMinutes As Integer, ByVal majorMinutes As Integer)
        savedata = gameReport
        Me.minorMinutes = minorMinutes
        Me.majorMinutes = majorMinutes
    End Sub


    ''' <summary>
    ''' Tracks the sign of the goal differential through the game. The goal list is rescanned for
    ''' every second, so goals are found in time order even if the list is not sorted.
    ''' </summary>
    Public Sub calcLeadTrailTimes()
        Dim startTime As Integer
        Dim stopTime As Integer
        Dim leadTime As Integer = 0
        Dim tieTime As Integer = 0
        Dim trailTime As Integer = 0
        Dim delta As Integer = 0
        Dim status As Object = 0
        Dim laststatus As Integer = 0
        Dim lasttime As Integer = 0
        ' Declared without a value, so it stays 0 for any state text not listed below, and the
        ' scan then covers second 0 only.
        Dim calcPeriodTime As Integer
        Dim leadTrailLog As System.Text.StringBuilder = New System.Text.StringBuilder

        With Session.Current.Data.Gamereport
            ' A numeric game time is turned into seconds; otherwise the state label sets how many
            ' seconds have been played.
            If IsNumeric(.gamedata.currentGameTime) Then
                calcPeriodTime = Gamereport.GameTime.MMSSToSec(.gamedata.currentGameTime)
            Else
                ' START-n means the periods before n are complete, and END-n means n periods are
                ' complete; overtime and shootout labels add whole periods plus the overtime
                ' length.
                Select Case .gamedata.currentGameTime
                    Case "WARM-UP"
                        calcPeriodTime = 0
                    Case "PRE-GAME"
                        calcPeriodTime = 0
                    Case "START-1"
                        calcPeriodTime = 0
                    Case "START-2"
                        calcPeriodTime = .gamedata.periodLengthSec * 1
                    Case "START-3"
                        calcPeriodTime = .gamedata.periodLengthSec * 2
                    Case "START-4"
                        calcPeriodTime = .gamedata.periodLengthSec * 3
                    Case "START-OVT"
                        calcPeriodTime = .gamedata.periodLengthSec * .gamedata.periodNum
                    Case "START-GWS"
                        calcPeriodTime = .gamedata.periodLengthSec * .gamedata.periodNum + .gamedata.overtimeLengthSec
                    Case "END-1"
                        calcPeriodTime = .gamedata.periodLengthSec * 1
                    Case "END-2"
                        calcPeriodTime = .gamedata.periodLengthSec * 2
                    Case "END-3"
                        calcPeriodTime = .gamedata.periodLengthSec * 3
                    Case "END-4"
                        calcPeriodTime = .gamedata.periodLengthSec * 4
                    Case "END-OVT"
                        calcPeriodTime = .gamedata.periodLengthSec * .gamedata.periodNum + .gamedata.overtimeLengthSec
                    Case "END-GWS"
                        calcPeriodTime = .gamedata.periodLengthSec * .gamedata.periodNum + .gamedata.overtimeLengthSec
                    ' Scans up to the latest goal so every recorded goal is seen; with no goals
                    ' this is -1 and the loop does not run.
                    Case "END-GAME"
                        calcPeriodTime = GetLastGoalTimeSec()
                    Case "BREAK"
                        calcPeriodTime = 0
                End Select
            End If

            leadTrailLog.AppendLine("LIVETIME FROM 0 to " & calcPeriodTime.ToString & " [" & GameTime.SecToMMSS(GetLastGoalTimeSec()) & "]")

            ' Inclusive bounds, so a goal exactly at the current time is still counted.
            For startTime = 0 To calcPeriodTime
                For Each goal As clsGoal In .goals
                    If goal.gametime = startTime Then
                        leadTrailLog.AppendLine("Goal found at @" & startTime.ToString)
                        If goal.scoredByHomeTeam Then
                            ' laststatus is the running home-minus-away goal count; status keeps
                            ' only its sign, because differentials beyond one goal need no extra
                            ' state.
                            laststatus += 1
                        Else
                            laststatus -= 1
                        End If
                        Select Case laststatus
                            ' Going from tied to a one-goal home lead closes a tied stretch. A
                            ' move from 2 back to 1 finds status already 1 and changes nothing.
                            Case 1
                                If status <> 1 Then
                                    delta = startTime - lasttime
                                    tieTime += delta
                                    status = 1
                                    lasttime = startTime
                                    leadTrailLog.AppendLine("@" & startTime.ToString & ": " & delta.ToString & " HOME +1 goal")
                                End If
                            ' Returning to level closes a lead stretch or a trailing stretch,
                            ' depending on which side had been ahead.
                            Case 0
                                If status = 1 Then
                                    delta = startTime - lasttime
                                    leadTime += delta
                                    status = 0
                                    lasttime = startTime
                                    leadTrailLog.AppendLine("@" & startTime.ToString & ": " & delta.ToString & " HOME +0 goals, HOME LOSES LEAD")
                                End If
                                If status = -1 Then
                                    delta = startTime - lasttime
                                    trailTime += delta
                                    status = 0
                                    lasttime = startTime
                                    leadTrailLog.AppendLine("@" & startTime.ToString & ": " & delta.ToString & " HOME 0, AWAY LOSES LEAD")
                                End If
                            ' Going from tied to a one-goal away lead closes a tied stretch.
                            Case -1
                                If status <> -1 Then
                                    delta = startTime - lasttime
                                    tieTime += delta
                                    status = -1
                                    lasttime = startTime
                                    leadTrailLog.AppendLine("@" & startTime.ToString & ": " & delta.ToString & " HOME -1 goal")
                                End If
                        End Select
                    End If
                Next
            Next

            ' The final stretch runs to the later of the last goal and the end of regulation, so
            ' the three totals sum to at least the regulation length.
            calcPeriodTime = GetLastGoalTimeSec()
            If calcPeriodTime < (.gamedata.periodLengthSec * .gamedata.periodNum) Then
                calcPeriodTime = .gamedata.periodLengthSec * .gamedata.periodNum
            End If

            ' Example with 1200-second periods, 3 periods and goals home@300, away@900, home@1500:
            ' tie 300, lead 600, tie 600, and then this segment adds 3600-1500=2100 to lead,
            ' giving lead 2700, tie 900 and trail 0.
            delta = calcPeriodTime - lasttime
            Select Case status
                Case 1
                    leadTime += delta
                    leadTrailLog.AppendLine("@END (" & calcPeriodTime.ToString & "): " & delta.ToString & " HOME 1")
                Case 0
                    tieTime += delta
                    leadTrailLog.AppendLine("@END (" & calcPeriodTime.ToString & "): " & delta.ToString & " HOME 0")
                Case -1
                    trailTime += delta
                    leadTrailLog.AppendLine("@END (" & calcPeriodTime.ToString & "): " & delta.ToString & " HOME -1")
            End Select

            ' Overwrites the trace file on each call instead of appending to it.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\leadtrail.log", leadTrailLog.ToString, False)

            .HomeTeam.timeLeading = leadTime
            .HomeTeam.timeTied = tieTime
            .HomeTeam.timeTrailing = trailTime

            ' The away team's leading time is the home team's trailing time, and the reverse.
            .AwayTeam.timeLeading = trailTime
            .AwayTeam.timeTied = tieTime
            .AwayTeam.timeTrailing = leadTime


            Dim gameWinningGoalPlayerId As Integer = -1
            Dim gameTieingGoalPlayerId As Integer = -1
            Dim pointWinningGoalPlayerId As Integer = -1

            Dim teamGoalCount As Integer = 0
            Dim matchgoalcount As Integer
            Dim goaldelta As Integer = .HomeTeam.goalsTotal - .AwayTeam.goalsTotal
            ' Clears earlier flags so a recalculation after an edit never leaves two goals marked.
            For Each goal As clsGoal In .goals
                goal.isGWG = False
                goal.isGTG = False
            Next
            Select Case goaldelta
                Case Is > 0 'home win
                    ' The winner's goal numbered one more than the loser's total is the winning
                    ' goal; at 4-2 it is the third home goal in list order. If the list holds
                    ' fewer goals than the totals, nothing is marked and the stored IDs keep their
                    ' old values.
                    matchgoalcount = .AwayTeam.goalsTotal + 1
                    For Each goal As clsGoal In .goals
                        If goal.scoredByHomeTeam = True Then
                            teamGoalCount += 1
                            If teamGoalCount = matchgoalcount Then
                                goal.isGWG = True
                                .gamedata.gameWinningGoalPlayerIDHome = GetIDfromJerseyNr(0, goal.scoredBy)
                                .gamedata.gameWinningGoalPlayerIDAway = -1
                                .gamedata.gameTieingGoalPlayerIDHome = -1
                                .gamedata.gameTieingGoalPlayerIDAway = -1
                                Exit For
                            End If
                        End If
                    Next
                ' On a draw each team's last goal in list order is marked as tying. With no
                ' goals nothing is marked and the stored IDs keep their earlier values.
                Case Is = 0 'unentschieden
                    matchgoalcount = .HomeTeam.goalsTotal
                    For Each goal As clsGoal In .goals
                        If goal.scoredByHomeTeam = True Then
                            teamGoalCount += 1
                            If teamGoalCount = matchgoalcount Then
                                goal.isGTG = True
                                .gamedata.gameWinningGoalPlayerIDHome = -1
                                .gamedata.gameWinningGoalPlayerIDAway = -1
                                .gamedata.gameTieingGoalPlayerIDHome = GetIDfromJerseyNr(0, goal.scoredBy)
                                .gamedata.gameTieingGoalPlayerIDAway = -1
                                Exit For
                            End If
                        End If
                    Next
                    ' The counter restarts for the away scan, and this scan does not reset the
                    ' home tying ID set just above.
                    teamGoalCount = 0
                    matchgoalcount = .AwayTeam.goalsTotal
                    For Each goal As clsGoal In .goals
                        If goal.scoredByHomeTeam = False Then
                            teamGoalCount += 1
                            If teamGoalCount = matchgoalcount Then
                                goal.isGTG = True
                                .gamedata.gameWinningGoalPlayerIDHome = -1
                                .gamedata.gameWinningGoalPlayerIDAway = -1
                                .gamedata.gameTieingGoalPlayerIDAway = GetIDfromJerseyNr(1, goal.scoredBy)
                                Exit For
                            End If
                        End If
                    Next
                Case Is < 0 'away win
                    ' Mirrors the home-win case: at 1-3 the second away goal in list order wins.
                    matchgoalcount = .HomeTeam.goalsTotal + 1
                    For Each goal As clsGoal In .goals
                        If goal.scoredByHomeTeam = False Then
                            teamGoalCount += 1
                            If teamGoalCount = matchgoalcount Then
                                goal.isGWG = True
                                .gamedata.gameWinningGoalPlayerIDHome = -1
                                .gamedata.gameWinningGoalPlayerIDAway = GetIDfromJerseyNr(1, goal.scoredBy)
                                .gamedata.gameTieingGoalPlayerIDHome = -1
                                .gamedata.gameTieingGoalPlayerIDAway = -1
                                Exit For
                            End If
                        End If
                    Next
            End Select


        End With
    End Sub


    ''' <summary>
    ''' Returns the largest goal time in seconds, or -1 with no goals. The result is a string that
    ''' callers convert back to an integer, e.g. goals at 300 and 1500 give "1500".
    ''' </summary>
    Private Function GetLastGoalTimeSec() As String
        Dim current As Integer = -1
        For Each goal As clsGoal In savedata.goals
            If current < goal.gametime Then
                current = goal.gametime
            End If
        Next
        Return current
    End Function
    ''' <summary>
    ''' Resets every player's counters first, so repeated calls do not add to earlier totals.
    ''' </summary>
    Public Sub calcPIM()
        Dim isHome As Boolean = True
        For Each player As clsSinglePlayer In savedata.playersHome
            player.numberOfPenalties = 0
            player.penaltyMinutes = 0
        Next
        For Each player As clsSinglePlayer In savedata.playersAway
            player.numberOfPenalties = 0
            player.penaltyMinutes = 0
        Next
        For Each penalty As clsPenalty In savedata.penalties
            isHome = penalty.isHomeTeam
            If isHome = False Then
                For Each player As clsSinglePlayer In savedata.playersAway
                    If Not String.IsNullOrEmpty(player.playerJerseyNr) Then
                        If IsNumeric(player.playerJerseyNr) Then
                            ' The jersey string is compared numerically with the offender number,
                            ' so "07" matches 7; the IsNumeric check keeps that conversion from
                            ' failing on text jerseys. Every player wearing a matching number is
                            ' credited.
                            If player.playerJerseyNr = penalty.offender Then
                                player.numberOfPenalties += 1
                                ' The division is floating-point: a 120-second penalty adds 2 and
                                ' a 90-second one adds 1.5 before assignment.
                                player.penaltyMinutes += penalty.penaltyLengthSeconds / 60
                            End If
                        End If
                    End If
                Next
            Else
                If isHome = True Then
                    For Each player As clsSinglePlayer In savedata.playersHome
                        If Not String.IsNullOrEmpty(player.playerJerseyNr) Then
                            If IsNumeric(player.playerJerseyNr) Then
                                If player.playerJerseyNr = penalty.offender Then
                                    player.numberOfPenalties += 1
                                    player.penaltyMinutes += penalty.penaltyLengthSeconds / 60
                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Team 0 searches the home roster and any other value searches the away roster. The first
    ''' numerically equal jersey wins, and blank or non-numeric jerseys are skipped.
    ''' </summary>
    Private Function GetIDfromJerseyNr(ByVal team As Integer, ByVal jerseynr As Integer) As Integer
        Dim list As List(Of clsSinglePlayer)
        If team = 0 Then
            list = savedata.playersHome
        Else
            list = savedata.playersAway
        End If
        For Each player As clsSinglePlayer In list
            If Not String.IsNullOrEmpty(player.playerJerseyNr) Then
                If IsNumeric(player.playerJerseyNr) Then
                    If player.playerJerseyNr = jerseynr Then
                        Return player.playerid
                    End If
                End If
            End If
        Next
        ' 0 signals that no player matched, which differs from the -1 used for "no scorer" in the
        ' game data.
        Return 0
    End Function

End Class
