Imports System.IO
Imports System.Text
Imports e_grep.ui.Controls.Summary
Imports Newtonsoft.Json
Imports SyveRa

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Admin mode, as the upload form reads it: adminmode.dat beside the program holds a
    ''' compressed LoginDataStorage, and when its computer name is this machine's, the league of
    ''' the current game is an admin-mode league (the Stats tab stays).
    ''' </summary>
    Private Sub LoadAdminModeLeagues()
        Dim adminFile As String = Path.Combine(Application.StartupPath, "adminmode.dat")
        If Not File.Exists(adminFile) Then Exit Sub

        Dim uncompString As New HDCryptTools.clsCompressedString(New UTF8Encoding(False), "HD")
        uncompString.Compressed = File.ReadAllText(adminFile)
        Dim storage = JsonConvert.DeserializeObject(Of LoginDataStorage)(uncompString.UnCompressed)

        If storage IsNot Nothing AndAlso String.Equals(storage.ComputerName, SystemInformation.ComputerName, StringComparison.OrdinalIgnoreCase) Then
            Session.Current.AdminModeLeagues = New List(Of Integer) From {Session.Current.Data.Gamereport.gamedata.divisionID}
        End If
    End Sub

    ''' <summary>
    ''' The Highlight button of the summary panel: sends a highlight of the current game phase to
    ''' the league server, like the period markers (PeriodChangeAddSendToServer). Errors are
    ''' swallowed there too.
    ''' </summary>
    Private Async Sub HighlightSendToServer(sender As Object, e As HighlightEventArgs) Handles gspGameSummary.HighlightWasTriggered
        Try
            Dim process = "EGREP " & My.Application.Info.Version.ToString
            Dim los6 = New LOS6WebApi(Session.Current)

            Dim highlight As New PeriodHighlight()
            highlight.Period = Session.Current.LiveSituation.PeriodEgrepFormat
            highlight.EventName = e.HighlightType
            highlight.EventFullname = Session.Current.LiveSituation.GametimeAsText

            Dim json = JsonConvert.SerializeObject(highlight)
            Await los6.SendGameHighlightToServer(Session.Current.Data.Gamereport.gamedata.gameid, e.HighlightType, process, json)
        Catch ex As Exception
        End Try
    End Sub

End Class
