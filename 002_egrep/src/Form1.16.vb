' Gathers shot and faceoff actions for the current game and turns them into statistics, taking
' them either from the web API download or from the SHOTS and FACEOFFS lists of the local sync
' store. Blocked entries are dropped, then a goal-stats calculator sets team shots and goals
' against, using the goalkeeper changes from the game summary. One pass over the remaining actions
' fills a per-period shot array for each team and per-player dictionaries of shots, faceoff wins
' and faceoff losses, keyed by player id. Those counts go into both rosters through the session's
' update managers. The grids then reload, and the game summary receives per-period shots,
' goalkeeper saves and records before the form recalculates.
Imports egReplLib.Gamereport
Imports SyveRa
Imports egreplib
Imports EvsaRen
Imports egreplibUI
Imports complement
Imports egReplLib
Imports complement.sync
Imports System.Linq
Imports Newtonsoft.Json
Imports complement.encoding.bits
Imports IHDbLibrary
Imports SyncObjects


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being an Async Sub, callers cannot await it, and the code after the download resumes later
    ''' on the UI context. Each call starts from fresh local tallies, so rerunning it rebuilds every
    ''' count rather than adding to earlier results.
    ''' </summary>
    Private Async Sub DoReadShotsOnGoalAndFaceoffs()
        Dim _shotsHome As Integer = 0
        Dim _goalsHome As Integer = 0
        Dim _goalsAwayHome As Integer = 0
        Dim _playersShotsOnGoal As New Dictionary(Of Integer, Integer)
        Dim _playersFaceoffWins As New Dictionary(Of Integer, Integer)
        Dim _playersFaceoffLosses As New Dictionary(Of Integer, Integer)
        ' Both period arrays have 100 slots, indexed directly by period number, with slot 0
        ' holding the running total across all periods.
        Dim _shotsOnGoalPeriods(99) As Integer
        Dim _shotsGoalAgainstPeriods(99) As Integer

        ' Later code reads only this one list, whichever source fills it. It mixes shot and
        ' faceoff actions, and the loop below tells them apart by type.
        Dim _gameactionsList As New List(Of EvsaRen.GameAction)

        ' The menu checkbox picks the source: when checked, actions come from the web API and the
        ' local store is not read at all.
        If (Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Checked) Then
            Dim los6 As New LOS6WebApi(Session.Current)
            ' The download can replace the list with Nothing, and the Nothing check after the
            ' source branches stops the method in that case.
            _gameactionsList = Await los6.DownloadGameAddOnActions(Session.Current.Data.Gamereport.gamedata.gameid)
        ElseIf Me.StoreProvider Is Nothing Then
            ' The local sync port is disabled (or taken), so there are no EGA lists to read.
            Exit Sub
        Else
            ' A missing SHOTS list leaves the shot part empty, and faceoffs are still read below.
            Dim s = Me.StoreProvider.Store.GetList(Of SyncShot)("SHOTS")
            If s IsNot Nothing Then
                Dim ss As List(Of SyncShot) = s.AsList

                ' Only the subtypes SAVE, GOAL, GOAL! and BLOCKED become actions. Any other
                ' subtype is ignored, and a deleted shot is built but never added.
                For Each shot As SyncShot In ss
                    If shot.ShotSubtype = "SAVE" Then
                        Dim sa = New EvsaRen.ShotAction
                        If shot.IsHomeTeam Then
                            sa.Team = TeamSide.Home
                        Else
                            sa.Team = TeamSide.Away
                        End If
                        sa.PlayerNr = shot.FriendlyPlayerJerseyNr
                        sa.HomeTeamPlaysFromLeftToRight = shot.HomePlaysLeftToRight
                        sa.Period = shot.Period
                        sa.ShotType = EvsaRen.ShotType.Save
                        sa.GametimeMMSS = shot.GametimeMMSS
                        If (shot.IsDeleted = False) Then
                            _gameactionsList.Add(sa)
                        End If
                    ElseIf shot.ShotSubtype = "GOAL!" Or shot.ShotSubtype = "GOAL" Then
                        Dim sa = New EvsaRen.ShotAction
                        If shot.IsHomeTeam Then
                            sa.Team = TeamSide.Home
                        Else
                            sa.Team = TeamSide.Away
                        End If
                        sa.PlayerNr = shot.FriendlyPlayerJerseyNr
                        sa.HomeTeamPlaysFromLeftToRight = shot.HomePlaysLeftToRight
                        sa.Period = shot.Period
                        sa.ShotType = EvsaRen.ShotType.Goal
                        sa.GametimeMMSS = shot.GametimeMMSS
                        If (shot.IsDeleted = False) Then
                            _gameactionsList.Add(sa)
                        End If
                    ElseIf shot.ShotSubtype = "BLOCKED" Then
                        Dim sa = New EvsaRen.ShotAction
                        If shot.IsHomeTeam Then
                            sa.Team = TeamSide.Home
                        Else
                            sa.Team = TeamSide.Away
                        End If

                        sa.PlayerNr = shot.FriendlyPlayerJerseyNr

                        sa.HomeTeamPlaysFromLeftToRight = shot.HomePlaysLeftToRight

                        sa.Period = shot.Period
                        sa.ShotType = EvsaRen.ShotType.Blocked
                        sa.GametimeMMSS = shot.GametimeMMSS
                        If (shot.IsDeleted = False) Then
                            _gameactionsList.Add(sa)
                        End If

                    End If

                Next

            End If


            ' A missing FACEOFFS list is skipped in the same way as a missing shot list.
            Dim s2 = Me.StoreProvider.Store.GetList(Of SyncFaceoff)("FACEOFFS")
            If s2 IsNot Nothing Then
                Dim ss As List(Of SyncFaceoff) = s2.AsList
                For Each faceoff As SyncFaceoff In ss
                    Dim fa = New EvsaRen.FaceoffAction
                    ' player nr vs oppnr irrelevant. winning player has playernr, loosing has opp nr. when winner is away, opp nr is home, player nr is away. "playernr" here is jerseynr of official record in game report
                    If faceoff.WinningTeam = 0 Then
                        ' Only WinningTeam 0 counts as a home win, and any other value is treated
                        ' as an away win. Example: WinningTeam 1 with home #12 and away #7 gives
                        ' Team Away, PlayerNr 7, OpponentPlayerNr 12.
                        fa.Team = TeamSide.Home
                        fa.PlayerNr = faceoff.HomePlayerJerseyNr
                        fa.OpponentPlayerNr = faceoff.AwayPlayerJerseyNr

                    Else
                        fa.Team = TeamSide.Away
                        fa.PlayerNr = faceoff.AwayPlayerJerseyNr
                        fa.OpponentPlayerNr = faceoff.HomePlayerJerseyNr

                    End If

                    fa.HomeTeamPlaysFromLeftToRight = faceoff.HomePlaysLeftToRight

                    fa.Period = faceoff.Period

                    fa.GametimeMMSS = faceoff.GametimeMMSS
                    If (faceoff.IsDeleted = False) Then
                        _gameactionsList.Add(fa)
                    End If

                Next
            End If
        End If

        ' Reached only when the download returned Nothing. The local store path always leaves a
        ' list here.
        If _gameactionsList Is Nothing Then Exit Sub
        ' This filter runs before the calculator and the counting loop, so neither of them ever
        ' sees a blocked entry.
        _gameactionsList = _gameactionsList.Where(Function(x) x.ActionSubType <> "BLOCKED").ToList()
        Dim goalstats As New e_grep.Gamereport.GoalStatsCalculator

        ' The calculator receives the action list before the loop below changes periods and player
        ' numbers, so it works on the unchanged values.
        Session.Current.Data.Gamereport.SetShotsAndGoalAgainst(goalstats.Calculate(_gameactionsList, gspGameSummary.GetGKChanges))
        ' The SOG and faceoff columns are cleared first so stale numbers do not remain in the
        ' grids. The rosters are filled again further down.
        Me.RosterGridTeamA.ClearSogAndFaceoffColumns()
        Me.RosterGridTeamB.ClearSogAndFaceoffColumns()


        ' The counter is declared As Object, so adding to it uses late binding.
        Dim objGoalCounterHome As Object = 0


        ' The actions are reference objects, so the period and player-number changes made in this
        ' loop stay in the list later passed to ForceWriteGameActionsToGkSaves.
        For Each shot As EvsaRen.GameAction In _gameactionsList.Where(Function(x) x.IsDeleted = False)

            ' Periods 11 through 90 all collapse into slot 11. Example: a shot in period 12 is
            ' tallied under 11 and is later reported with period 11.
            If shot.Period.HasValue AndAlso shot.Period.Value >= 11 AndAlso shot.Period.Value <= 90 Then
                shot.Period = 11
            End If


            If TypeOf shot Is EvsaRen.ShotAction Then
                ' Only goals and saves count as shots on goal, so any other shot subtype still in
                ' the list adds nothing.
                If (shot.ActionSubType = "GOAL" Or shot.ActionSubType = "GOAL!" Or shot.ActionSubType = "SAVE") Then

                    Dim shotAction As EvsaRen.ShotAction
                    _goalsAwayHome = 0
                    shotAction = shot

                    ' Home shots go into the shots-on-goal array and away shots into the
                    ' shots-against array. Both teams' per-player counts share one dictionary
                    ' keyed by player id.
                    If shotAction.Team = TeamSide.Home Then
                        objGoalCounterHome = objGoalCounterHome + 1
                        ' The period index comes straight from Period.Value, so it must fall
                        ' between 0 and 99 to fit the array.
                        _shotsOnGoalPeriods(shotAction.Period.Value) += 1
                        _shotsOnGoalPeriods(0) += 1
                        If shotAction.PlayerNr Is Nothing Then
                            shotAction.PlayerNr = 0
                        End If
                        ' PlayerNr was just set to 0 when missing, so a shot without a jersey
                        ' number goes to the first home player whose JerseyNumberInt is 0, if
                        ' there is one. A shot whose jersey matches nobody adds to the team totals
                        ' only.
                        Dim playerHome As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersHome
                                                                               Where If(shotAction.PlayerNr Is Nothing, False, c.JerseyNumberInt = shotAction.PlayerNr)
                                                                               ).FirstOrDefault
                        If playerHome IsNot Nothing Then
                            Dim _playerid = playerHome.playerid.Value
                            ' The first shot for a player adds the key with 1, and later shots add
                            ' one to that value.
                            If _playersShotsOnGoal.ContainsKey(_playerid) Then
                                _playersShotsOnGoal.Item(_playerid) += 1
                            Else
                                _playersShotsOnGoal.Add(_playerid, 1)
                            End If
                        End If

                    End If
                    If shotAction.Team = TeamSide.Away Then

                        ' Away saves and goals count as shots against the home side, both per
                        ' period and in the total in slot 0.
                        _shotsGoalAgainstPeriods(shotAction.Period.Value) += 1
                        _shotsGoalAgainstPeriods(0) += 1
                        If shotAction.PlayerNr Is Nothing Then
                            shotAction.PlayerNr = 0
                        End If
                        ' Away shots are matched only against the away roster, using the same rule
                        ' that a missing jersey defaults to 0.
                        Dim playerAway As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersAway
                                                                               Where If(shotAction.PlayerNr Is Nothing, False, c.JerseyNumberInt = shotAction.PlayerNr)
                                                                               ).FirstOrDefault
                        If playerAway IsNot Nothing Then
                            Dim _playerid = playerAway.playerid.Value
                            If _playersShotsOnGoal.ContainsKey(_playerid) Then
                                _playersShotsOnGoal.Item(_playerid) += 1
                            Else
                                _playersShotsOnGoal.Add(_playerid, 1)
                            End If
                        End If

                    End If

                End If
            End If
            ' A faceoff credits a win to the winner on the winning team's roster and a loss to the
            ' opponent on the other roster. A side whose jersey matches nobody is simply not
            ' counted.
            If TypeOf shot Is EvsaRen.FaceoffAction Then

                Dim faceoffAction As EvsaRen.FaceoffAction

                _goalsAwayHome = 0
                faceoffAction = shot
                ' _playersFaceoffWins collects faceoff wins (PlayerNr, winning team) and
                ' _playersFaceoffLosses collects faceoff losses (OpponentPlayerNr, other team),
                ' both for both teams.
                If faceoffAction.Team = TeamSide.Home Then
                    If faceoffAction.PlayerNr Is Nothing Then
                        faceoffAction.PlayerNr = 0
                    End If
                    Dim playerHomeSuccess As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersHome
                                                                                  Where If(faceoffAction.PlayerNr Is Nothing, False, c.JerseyNumberInt = faceoffAction.PlayerNr)
                                                                                  ).FirstOrDefault
                    If playerHomeSuccess IsNot Nothing Then
                        Dim _playeridSuccess = playerHomeSuccess.playerid.Value
                        If _playersFaceoffWins.ContainsKey(_playeridSuccess) Then
                            _playersFaceoffWins.Item(_playeridSuccess) += 1
                        Else
                            _playersFaceoffWins.Add(_playeridSuccess, 1)
                        End If
                    End If

                    If faceoffAction.OpponentPlayerNr Is Nothing Then
                        faceoffAction.OpponentPlayerNr = 0
                    End If
                    ' OpponentPlayerNr is looked up in the away roster because, for a home win,
                    ' the losing player is always away.
                    Dim playerHomeFail As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersAway
                                                                               Where If(faceoffAction.OpponentPlayerNr Is Nothing, False, c.JerseyNumberInt = faceoffAction.OpponentPlayerNr)
                                                                               ).FirstOrDefault
                    If playerHomeFail IsNot Nothing Then
                        Dim _playeridFail = playerHomeFail.playerid.Value
                        If _playersFaceoffLosses.ContainsKey(_playeridFail) Then
                            _playersFaceoffLosses.Item(_playeridFail) += 1
                        Else
                            _playersFaceoffLosses.Add(_playeridFail, 1)
                        End If
                    End If



                End If
                If faceoffAction.Team = TeamSide.Away Then

                    If faceoffAction.PlayerNr Is Nothing Then
                        faceoffAction.PlayerNr = 0
                    End If
                    Dim playerAwaySuccess As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersAway
                                                                                  Where If(faceoffAction.PlayerNr Is Nothing, False, c.JerseyNumberInt = faceoffAction.PlayerNr)
                                                                                  ).FirstOrDefault
                    If playerAwaySuccess IsNot Nothing Then
                        Dim _playeridSuccess = playerAwaySuccess.playerid.Value
                        If _playersFaceoffWins.ContainsKey(_playeridSuccess) Then
                            _playersFaceoffWins.Item(_playeridSuccess) += 1
                        Else
                            _playersFaceoffWins.Add(_playeridSuccess, 1)
                        End If
                    End If

                    If faceoffAction.OpponentPlayerNr Is Nothing Then
                        faceoffAction.OpponentPlayerNr = 0
                    End If
                    ' For an away win the loser is looked up in the home roster, the mirror image
                    ' of the home branch.
                    Dim playerAwayFail As e_grep.Gamereport.clsSinglePlayer = (From c In Session.Current.Data.Gamereport.playersHome
                                                                               Where If(faceoffAction.OpponentPlayerNr Is Nothing, False, c.JerseyNumberInt = faceoffAction.OpponentPlayerNr)
                                                                               ).FirstOrDefault
                    If playerAwayFail IsNot Nothing Then
                        Dim _playeridFail = playerAwayFail.playerid.Value
                        If _playersFaceoffLosses.ContainsKey(_playeridFail) Then
                            _playersFaceoffLosses.Item(_playeridFail) += 1
                        Else
                            _playersFaceoffLosses.Add(_playeridFail, 1)
                        End If
                    End If
                End If
            End If
        Next


        ' The session update manager applies each player's new data. The grids only show the
        ' result after LoadRoster runs further down.
        Dim updateManagerHome As UpdateManager.RosterHomeUpdateManager = Session.Current.RosterHomeUpdateManager
        For Each player As e_grep.Gamereport.clsSinglePlayer In Session.Current.Data.Gamereport.playersHome
            ' Each RosterData starts at zero and copies the player's existing lineup fields, so
            ' only the three stat fields take new values.
            Dim data = New UpdateManager.RosterData
            data.faceoffSuccess = 0
            data.faceoffOpp = 0
            data.shotsOnGoal = 0

            data.playerJerseyNr = player.playerJerseyNr
            data.isStartingPlayer = player.isStartingPlayer
            data.LineupLine = player.LineupLine
            data.positionAsString = player.positionAsString
            data.captain = player.captain
            data.playerAlternativeJerseyNr = player.playerAlternativeJerseyNr
            data.LineupLine = player.LineupLine
            data.gameLicenseID = player.gameLicenseID

            ' These stay 0 for a player who has no entry in a dictionary. Being typed As Object,
            ' they are added with late binding.
            Dim objplayerSuccessHome As Object = 0
            Dim objplayerOppHome As Object = 0
            Dim objplayerGoalHome As Object = 0


            ' Shots come from _playersShotsOnGoal, wins from _playersFaceoffWins, losses from
            ' _playersFaceoffLosses.
            If _playersShotsOnGoal.Any(Function(c) c.Key = player.playerid) Then
                ' A player with no shots keeps 0, because this branch runs only when the player id
                ' is already a key.
                objplayerGoalHome = _playersShotsOnGoal.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If
            If _playersFaceoffWins.Any(Function(c) c.Key = player.playerid) Then
                objplayerSuccessHome = _playersFaceoffWins.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If
            If _playersFaceoffLosses.Any(Function(c) c.Key = player.playerid) Then
                objplayerOppHome = _playersFaceoffLosses.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If

            data.faceoffSuccess = objplayerSuccessHome
            ' faceoffOpp stores the total faceoffs taken, wins plus losses, not the losses alone.
            ' Example: 4 wins and 3 losses give faceoffSuccess 4 and faceoffOpp 7.
            data.faceoffOpp = objplayerSuccessHome + objplayerOppHome
            data.shotsOnGoal = objplayerGoalHome

            updateManagerHome.Update(player, data)
        Next



        Dim updateManagerAway As UpdateManager.RosterAwayUpdateManager = Session.Current.RosterAwayUpdateManager
        ' The away roster goes through the same steps as the home roster, reading from the same
        ' three dictionaries. Its players are found by their own player ids.
        For Each player As e_grep.Gamereport.clsSinglePlayer In Session.Current.Data.Gamereport.playersAway
            Dim data = New UpdateManager.RosterData
            data.faceoffSuccess = 0
            data.faceoffOpp = 0
            data.shotsOnGoal = 0

            data.playerJerseyNr = player.playerJerseyNr
            data.isStartingPlayer = player.isStartingPlayer
            data.LineupLine = player.LineupLine
            data.positionAsString = player.positionAsString
            data.captain = player.captain
            data.playerAlternativeJerseyNr = player.playerAlternativeJerseyNr
            data.LineupLine = player.LineupLine
            data.gameLicenseID = player.gameLicenseID

            Dim objplayerSuccess As Object = 0
            Dim objplayerOpp As Object = 0
            Dim objplayerGoal As Object = 0


            If _playersShotsOnGoal.Any(Function(c) c.Key = player.playerid) Then
                objplayerGoal = _playersShotsOnGoal.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If
            If _playersFaceoffWins.Any(Function(c) c.Key = player.playerid) Then
                objplayerSuccess = _playersFaceoffWins.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If
            If _playersFaceoffLosses.Any(Function(c) c.Key = player.playerid) Then
                objplayerOpp = _playersFaceoffLosses.FirstOrDefault(Function(c) c.Key = player.playerid).Value
            End If

            data.faceoffSuccess = objplayerSuccess
            ' As for home players, this is the total of wins and losses taken.
            data.faceoffOpp = objplayerSuccess + objplayerOpp
            data.shotsOnGoal = objplayerGoal

            updateManagerAway.Update(player, data)


        Next

        ' Reloading both grids shows the values just passed to the update managers in the columns
        ' cleared earlier.
        Me.RosterGridTeamA.LoadRoster()
        Me.RosterGridTeamB.LoadRoster()

        ' Only slots 1, 2, 3, 11 and 99 are sent to the summary. The total in slot 0 and every
        ' other slot are not passed on.
        Me.gspGameSummary.SetSogPerPeriodForBothTeams(1, _shotsOnGoalPeriods(1), _shotsGoalAgainstPeriods(1))
        Me.gspGameSummary.SetSogPerPeriodForBothTeams(2, _shotsOnGoalPeriods(2), _shotsGoalAgainstPeriods(2))
        Me.gspGameSummary.SetSogPerPeriodForBothTeams(3, _shotsOnGoalPeriods(3), _shotsGoalAgainstPeriods(3))
        Me.gspGameSummary.SetSogPerPeriodForBothTeams(11, _shotsOnGoalPeriods(11), _shotsGoalAgainstPeriods(11))
        Me.gspGameSummary.SetSogPerPeriodForBothTeams(99, _shotsOnGoalPeriods(99), _shotsGoalAgainstPeriods(99))
        ' The summary receives the filtered list, including the collapsed periods and the player
        ' numbers set to 0 in the loop.
        Me.gspGameSummary.ForceWriteGameActionsToGkSaves(_gameactionsList)
        ' Goalkeeper records are calculated only after the saves have been written, and the
        ' general recalculation runs last.
        Me.gspGameSummary.CalculateAndSetGkRecords()
        Me.recalculateData()

    End Sub

End Class
