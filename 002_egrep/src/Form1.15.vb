' Turns a live-time label such as "START-2" or "END-GAME" into a period number and event name,
' then posts them as a JSON period highlight for the current game through the LOS6 web API. Labels
' that are not mapped are dropped before anything is sent.
Imports egreplib
Imports LOSWebServicePowerplayConnector
Imports PowerplayAnalyzer
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Converters
Imports SyveRa

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Async Sub PeriodChangeAddSendToServer(livetimeStr As String)
        Try
            Dim process = "EGREP " & My.Application.Info.Version.ToString
            Dim los6 = New LOS6WebApi(Session.Current)

            ' Declared As Object, so Period, EventName and EventFullname are resolved late-bound
            ' at run time.
            Dim periodHighlight As Object = New PeriodHighlight()
            Dim period = 0
            Dim eventname = ""

            ' The prefix gives the event name, so "START-OT" yields "START". WARM-UP and PRE-GAME
            ' set their own name in the Select below.
            If livetimeStr.StartsWith("START") Then
                eventname = "START"
            End If

            If livetimeStr.StartsWith("END") Then
                eventname = "END"
            End If

            Dim evName = livetimeStr

            ' Both overtime spellings map to 11, PS and GWS map to 99, and END-GAME maps to 100.
            ' For example, "END-3" gives period 3 with event name "END".
            Select Case evName
                Case "WARM-UP"
                    period = 0
                    eventname = "WARM-UP"
                Case "PRE-GAME"
                    period = 0
                    eventname = "PRE-GAME"
                Case "START-1"
                    period = 1
                Case "START-2"
                    period = 2
                Case "START-3"
                    period = 3
                Case "START-4"
                    period = 4
                Case "START-OT"
                    period = 11
                Case "START-OVT"
                    period = 11
                Case "START-PS"
                    period = 99
                Case "START-GWS"
                    period = 99

                Case "END-1"
                    period = 1
                Case "END-2"
                    period = 2
                Case "END-3"
                    period = 3
                Case "END-4"
                    period = 4
                Case "END-OT"
                    period = 11
                Case "END-OVT"
                    period = 11
                Case "END-GAME"
                    period = 100

                ' -1 marks labels that are not sent, and the check below exits on it.
                Case Else
                    ' not for server
                    period = -1
            End Select

            If period < 0 Then
                Exit Sub
            End If
            periodHighlight.Period = period
            periodHighlight.EventName = eventname
            periodHighlight.EventFullname = livetimeStr

            Dim json = JsonConvert.SerializeObject(periodHighlight)

            ' The game id comes from the current session's game report, and the highlight is sent
            ' under the "PERIOD" type with the version-tagged process string.
            Dim answerSendHighlight = Await los6.SendGameHighlightToServer(Session.Current.Data.Gamereport.gamedata.gameid, "PERIOD", process, json)
        Catch ex As Exception
        End Try

    End Sub
End Class
