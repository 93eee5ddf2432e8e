Imports System.IO
Imports System.Text
Imports System.Xml
Imports e_grep.ui.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " LEAGUE SERVER (LOS6): DOWNLOAD, UPLOAD, ROSTER AND ACCESS CODE "

    ''' <summary>
    ''' Asks for the game id (the loaded game's id is offered) and downloads that game from the
    ''' league server (Ctrl+D, easy access DOWNLOADGAMEREPORT).
    ''' </summary>
    Private Async Sub DoLos6Download()
        Dim offered As String = If(Session.Current.Data.GAME_ID > 0, CStr(Session.Current.Data.GAME_ID), "")
        Dim answer As String = InputBox(langData("60") & " (ID)", "EGREP", offered)
        Dim gameId As Integer
        If Not Integer.TryParse(answer.Trim, gameId) OrElse gameId <= 0 Then Exit Sub

        Await DownloadGameReportFromLos(gameId)
        BuildAnnouncerText()
    End Sub

    ''' <summary>
    ''' The presaved-lineup info decides which empty report is fetched: once a team has saved its
    ''' lineup for the game, the report comes with the saved lineups. The report is loaded like an
    ''' imported one; its quick-save file is &lt;game id&gt;.xml in the load/save folder.
    ''' </summary>
    Private Async Function DownloadGameReportFromLos(gameId As Integer) As Task(Of Boolean)
        Dim api As New SyveRa.LOS6WebApi(Session.Current)
        Dim presaved As SyveRa.LineupData = Await api.GetPresavedGameReportForEgrep(gameId)
        Dim download As EvsaRen.GameReportForEgrep = Nothing
        If presaved IsNot Nothing Then
            Dim withSavedLineups As Boolean = presaved.SavedVersionHomeTimestamp.HasValue OrElse presaved.SavedVersionAwayTimestamp.HasValue
            download = Await api.GetEmptyGameReport(gameId, True, True, withSavedLineups)
        End If
        If download Is Nothing OrElse String.IsNullOrEmpty(download.XmlData) Then
            ShowLosMessage(langData("592"))
            Return False
        End If
        Dim additionalData As EgrepAdditionalData = Await api.GetEgrepAdditionalData(gameId)

        Dim quickSaveFile As String = Path.Combine(Application.StartupPath, Session.Current.Settings.SETT_LOADSAVE_DIRECTORY, gameId & ".xml")
        Me.LoadGameReport(quickSaveFile,
                          True, True, True,
                          True, True, True,
                          True, True, True,
                          True, True, True,
                          True, True, True,
                          True, True, True,
                          download.XmlData,
                          False,
                          additionalData)

        ' Shift histories start empty for the newly loaded report, as after an import.
        PlayersOnIceHomeHistory = New SortedDictionary(Of Integer, List(Of Integer))
        PlayersOnIceAwayHistory = New SortedDictionary(Of Integer, List(Of Integer))
        Return True
    End Function

    ''' <summary>
    ''' Opens the upload form for the filled report (end of FinalizeGameReportAndUpload). The form
    ''' checks the game at the league server first; a game the server does not know is not offered
    ''' for upload. After an upload with a confirmation code, the game report is shown with the
    ''' code's QR image.
    ''' </summary>
    Private Sub DoLos6Upload(errorMsg As List(Of String), userConfirmsErrors As Boolean)
        Dim report As Gamereport.CompleteGameReport = Session.Current.Data.Gamereport
        Dim uploadForm As New SyveRa.GameReportUploadForm
        uploadForm.SetValues(report, GameReportXmlForUpload(report), Session.Current.LiveSituation.GametimeAsText, txtMyName.Text, 3, errorMsg, userConfirmsErrors)
        If Not uploadForm.GameIsOk Then
            ShowLosMessage(langData("592"))
            Exit Sub
        End If
        uploadForm.ShowDialog(Me)
        If uploadForm.showGameReportAfterClose Then
            ShowFilledGameReport(uploadForm.qrCode)
        End If
    End Sub

    ''' <summary>
    ''' Sends the report just saved to the league server: live (status 1), or with
    ''' SETT_DO_UPLOAD_NOLIVE as a pre-game report (status 0). Called after a save that has
    ''' SETT_DO_UPLOAD set; the answer goes to the live-score log.
    ''' </summary>
    Private Sub DoLos6LiveUpload()
        Dim report As Gamereport.CompleteGameReport = Session.Current.Data.Gamereport
        Dim status As Integer = If(Session.Current.Settings.SETT_DO_UPLOAD_NOLIVE, 0, 1)
        Dim xml As String = GameReportXmlForUpload(report)
        Dim result As String
        Using uploader As New SyveRa.GameReportUploadForm
            uploader.SetValues(report, xml, Session.Current.LiveSituation.GametimeAsText, txtMyName.Text, status, Nothing)
            result = uploader.DoLiveScoring(report.gamedata.gameid, xml, status, Nothing)
        End Using
        If result = "-3" OrElse result = "-1" Then
            DisplayLivescoreLogInformation(String.Format("{0:HH:mm:ss} {1}", Now, langData("586")), Color.White, Color.Red)
        Else
            DisplayLivescoreLogInformation(String.Format("{0:HH:mm:ss} {1}", Now, langData("583")), Color.Black, Color.LightGreen)
        End If
    End Sub

    ''' <summary>The report in the exchange layout as UTF-8 XML text, as it is uploaded.</summary>
    Private Function GameReportXmlForUpload(report As Gamereport.CompleteGameReport) As String
        Dim converter As New Gamereport.GameReportXmlConverter(Session.Current.Settings.GetGameSettings(), "<default creator>")
        Using ms As New MemoryStream()
            Using writer As XmlWriter = XmlWriter.Create(ms, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                converter.WriteXmlData(writer, report)
            End Using
            Return Encoding.UTF8.GetString(ms.ToArray())
        End Using
    End Function

    ''' <summary>
    ''' Completes missing birthdates of the loaded report's players from the league server (after
    ''' LoadGameReport). Players without a person id, or whose birthdate is known, are not asked
    ''' for.
    ''' </summary>
    Private Async Sub CheckForPlayerBirthdate()
        Dim report As Gamereport.CompleteGameReport = Session.Current.Data.Gamereport
        Dim missing = report.playersHome.Concat(report.playersAway).Where(Function(p) p.playerid.GetValueOrDefault() > 0 AndAlso Not p.dateOfBirth.HasValue).ToList()
        If missing.Count = 0 Then Exit Sub

        Dim api As New SyveRa.LOS6WebApi(Session.Current)
        Dim dates As List(Of PersonBirthdateInfo) = Await api.GetPlayerbirthdates(missing.Select(Function(p) p.playerid.Value).Distinct().ToList())
        If dates Is Nothing Then Exit Sub
        For Each player In missing
            Dim found = dates.FirstOrDefault(Function(d) d.PersonId = player.playerid.Value AndAlso d.Birthdate.HasValue)
            If found IsNot Nothing Then player.dateOfBirth = found.Birthdate
        Next
    End Sub

    ''' <summary>
    ''' Last-minute roster update (Ctrl+L): the form lists the players and officials the league
    ''' server allows for both teams and adds the chosen ones through the roster update managers.
    ''' </summary>
    Private Sub LastMinuteRosterUpdateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LastMinuteRosterUpdateToolStripMenuItem1.Click
        egreplibUI.QuickFunctions.Close(Me)
        Dim rosterForm As New SyveRa.LastMinuteRosterUpdateForm
        rosterForm.SetValues(langData("41"), langData("141"), langData("459"), langData("460"), Session.Current)
        rosterForm.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Shows the game access code (Ctrl+G) of the loaded game in the EGA tab, where the EGA app's
    ''' user reads it.
    ''' </summary>
    Private Async Sub ShowGameAccessCodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowGameAccessCodeToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)
        Dim api As New SyveRa.LOS6WebApi(Session.Current)
        Dim code As String = Await api.GetGameAccessCode(Session.Current.Data.GAME_ID)
        If String.IsNullOrEmpty(code) Then
            ShowLosMessage(langData("592"))
            Exit Sub
        End If
        lblGameAccessCode.Text = code
        gboxGameAccessCode.Visible = True
        tabRight.SelectedTab = tabEGA
    End Sub

    Private Sub ShowLosMessage(text As String)
        Dim m As New MessageForm
        m.SetOperationMode(text, "EGREP", MessageFormButtonOptions.OK, "", "")
        m.ShowDialog()
    End Sub

#End Region

End Class
