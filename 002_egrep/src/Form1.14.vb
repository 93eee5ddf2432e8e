' Turns goal and penalty updates into JSON highlight records and posts them to a web API for the
' current game. Each method fills a highlight object from the event args and from
' Session.Current's game report. It maps jersey numbers to roster entries, serializes the object
' with Newtonsoft, and awaits SendGameHighlightToServer with a type tag: "GOAL", "GOAL-DELETE" or
' "PENALTY". Because the methods are Async Sub, callers cannot await them. Any exception is caught
' and discarded.
Imports e_grep.Gamereport
Imports System.Xml.Serialization
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports e_grep.HUDCfgs
Imports e_grep.LuaSrcGen
Imports e_grep.clsUserHistory
Imports Kjs.AppLife.Update
Imports e_grep.UpdateManager


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Einstellungen"

#End Region

    Private Async Sub GoalAddSendToServer(e As UpdateManager.GoalUpdateEventArgs)

        Try
            ' The app identifier is a fixed prefix plus the assembly version, so each highlight
            ' records which build sent it.
            Dim highlightsApp As String = "EGREP " & My.Application.Info.Version.ToString

            Dim w = New SyveRa.LOS6WebApi(Session.Current)
            ' Declared As Object, so the property assignments below are late-bound: a name that
            ' GoalHighlight lacks throws only at run time, and that exception is caught below.
            Dim highlightData As Object = New GoalHighlight

            highlightData.GametimeSeconds = e.Goal.gametime
            highlightData.GametimeMMSS = e.Goal.GameTimeMMSS
            ' The score is counted from the whole goal list at call time, not taken from the
            ' event. For example, 3 home goals, 1 away goal and separator ":" give "3:1".
            highlightData.Score = String.Format("{0}{1}{2}", Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = True).Count, Session.Current.Settings.SETT_SEPARATOR_CHAR, Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = False).Count)
            highlightData.ScoredByHome = e.Goal.scoredByHomeTeam


            ' Assists are looked up in the scorer's roster, so an assist number from the other team
            ' yields no Assist entry.
            Dim playersScorerSide = If(e.Goal.scoredByHomeTeam, Session.Current.Data.Gamereport.playersHome, Session.Current.Data.Gamereport.playersAway)
            ' Goals hold jersey numbers. A negative number means no player; a number not found in
            ' the roster leaves Scorer unset rather than failing.
            If e.Goal.scoredBy >= 0 Then
                Dim playerS = playersScorerSide.Where(Function(x) x.JerseyNumberInt = e.Goal.scoredBy).FirstOrDefault
                If playerS IsNot Nothing Then
                    ' Both the jersey text and the player id go out, so the server receives the
                    ' roster's identity rather than the bare number from the goal.
                    highlightData.Scorer = New HighlightPlayerData(playerS.playerJerseyNr, playerS.playerid)
                End If
            End If

            If e.Goal.assistBy >= 0 Then
                Dim playerA = playersScorerSide.Where(Function(x) x.JerseyNumberInt = e.Goal.assistBy).FirstOrDefault
                If playerA IsNot Nothing Then
                    highlightData.Assist = New HighlightPlayerData(playerA.playerJerseyNr, playerA.playerid)
                End If
            End If

            ' The second assist follows the same rule: a negative or unknown number leaves Assist2
            ' unset.
            If e.Goal.assist2By >= 0 Then
                Dim playerA2 = playersScorerSide.Where(Function(x) x.JerseyNumberInt = e.Goal.assist2By).FirstOrDefault
                If playerA2 IsNot Nothing Then
                    highlightData.Assist2 = New HighlightPlayerData(playerA2.playerJerseyNr, playerA2.playerid)
                End If
            End If


            ' Unset player properties are serialized as whatever defaults GoalHighlight gives
            ' them.
            Dim jsonhighlight = JsonConvert.SerializeObject(highlightData)


            ' The server's reply is stored but not inspected.
            Dim ret = Await w.SendGameHighlightToServer(Session.Current.Data.Gamereport.gamedata.gameid, "GOAL", highlightsApp, jsonhighlight)
        Catch ex As Exception
        End Try

    End Sub


    Private Async Sub GoalDeleteSendToServer(e As UpdateManager.GoalUpdateEventArgs)

        Try
            Dim highlightsApp As String = "EGREP " & My.Application.Info.Version.ToString

            Dim w = New SyveRa.LOS6WebApi(Session.Current)
            ' A deletion carries time, side and score but no player fields.
            Dim highlightData As Object = New GoalHighlight

            highlightData.GametimeSeconds = e.Goal.gametime
            highlightData.GametimeMMSS = e.Goal.GameTimeMMSS
            highlightData.ScoredByHome = e.Goal.scoredByHomeTeam

            ' The score is recomputed from the goal list as it stands when this runs.
            highlightData.Score = String.Format("{0}{1}{2}", Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = True).Count, Session.Current.Settings.SETT_SEPARATOR_CHAR, Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = False).Count)

            Dim jsonhighlight = JsonConvert.SerializeObject(highlightData)


            ' The same endpoint is used as for additions; only the type tag differs.
            Dim ret = Await w.SendGameHighlightToServer(Session.Current.Data.Gamereport.gamedata.gameid, "GOAL-DELETE", highlightsApp, jsonhighlight)
        Catch ex As Exception
        End Try

    End Sub

    Private Async Sub PenaltyAddSendToServer(e As UpdateManager.PenaltyUpdateEventArgs)

        Try
            Dim highlightsApp As String = "EGREP " & My.Application.Info.Version.ToString

            Dim w = New SyveRa.LOS6WebApi(Session.Current)
            Dim highlightData As Object = New PenaltyHighlight

            highlightData.GametimeSeconds = e.Penalty.gametime
            ' Goals supply their own MM:SS text, while penalties format it here from the seconds
            ' value through GameTime.
            highlightData.GametimeMMSS = GameTime.FromSeconds(e.Penalty.gametime).ToMMSS("")
            highlightData.AgainstHomeTeam = e.Penalty.isHomeTeam

            ' The offender and the serving player are both looked up in the penalised team's
            ' roster only.
            Dim playersPenalisedSide = If(e.Penalty.isHomeTeam, Session.Current.Data.Gamereport.playersHome, Session.Current.Data.Gamereport.playersAway)
            If e.Penalty.offender >= 0 Then
                Dim playerO = playersPenalisedSide.Where(Function(x) x.JerseyNumberInt = e.Penalty.offender).FirstOrDefault
                If playerO IsNot Nothing Then
                    highlightData.Offender = New HighlightPlayerData(playerO.playerJerseyNr, playerO.playerid)
                End If
            End If

            ' The serving player is resolved separately from the offender and may be a different
            ' player; an unknown number leaves ServedBy unset.
            If e.Penalty.servedBy >= 0 Then
                Dim playerServing = playersPenalisedSide.Where(Function(x) x.JerseyNumberInt = e.Penalty.servedBy).FirstOrDefault
                If playerServing IsNot Nothing Then
                    highlightData.ServedBy = New HighlightPlayerData(playerServing.playerJerseyNr, playerServing.playerid)
                End If
            End If

            highlightData.Offense = e.Penalty.penaltyType
            ' The duration is passed through in seconds, unchanged from the penalty record.
            highlightData.DurationSeconds = e.Penalty.penaltyLengthSeconds

            Dim jsonhighlight = JsonConvert.SerializeObject(highlightData)

            ' As with goals, the reply is ignored, and a failed send ends silently in the Catch.
            Dim ret = Await w.SendGameHighlightToServer(Session.Current.Data.Gamereport.gamedata.gameid, "PENALTY", highlightsApp, jsonhighlight)
        Catch ex As Exception
        End Try

    End Sub


End Class
