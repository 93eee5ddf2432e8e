Option Explicit On

Imports e_grep.Print

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' The game report template of every design; the pre-game, line-up and shootout templates are
    ' named by their callers.
    Private Const GAMEREPORT_TEMPLATE As String = "GameReport"

#Region " SAVE GAME REPORT "

    ''' <summary>
    ''' Saves the game report shown in the form: the form is copied into the session report and
    ''' written as an "[HD]" file. When a quick save asked for it (SETT_DO_UPLOAD), the report is
    ''' then uploaded to LOS (DoLos6LiveUpload). Every caller passes False as the second argument.
    ''' </summary>
    Public Sub SaveGameReport(dateipfad As String, flag As Boolean)
        FillGamereport()
        MakeNewStyleXMLSave(Session.Current.Data.Gamereport, dateipfad)
        If Session.Current.Settings.SETT_DO_UPLOAD Then DoLos6LiveUpload()
    End Sub

#End Region

#Region " PRINTING "

    ''' <summary>
    ''' Shows the filled game report (F3, easy access). A QR code image (a data URI, as the upload
    ''' form makes it) is added below the report.
    ''' </summary>
    Private Async Sub ShowFilledGameReport(qrCode As String)
        Dim html As String = Await RenderPrintTemplate(GAMEREPORT_TEMPLATE, False)
        If html Is Nothing Then Exit Sub
        If Not String.IsNullOrEmpty(qrCode) Then html = html.Replace("</body>", "<img src=""" & qrCode & """ /></body>")
        ShowPrintWindow(GAMEREPORT_TEMPLATE, html)
    End Sub

    ''' <summary>Shows the game report with the teams and game data but without entries (Ctrl+F3).</summary>
    Private Sub ShowEmptyGameReport()
        ShowRazorPreGameForm(GAMEREPORT_TEMPLATE, True)
    End Sub

    ''' <summary>Shows the named print template of the settings' design, filled from the report or empty.</summary>
    Private Async Sub ShowRazorPreGameForm(templateName As String, empty As Boolean)
        Dim html As String = Await RenderPrintTemplate(templateName, empty)
        If html IsNot Nothing Then ShowPrintWindow(templateName, html)
    End Sub

    ''' <summary>
    ''' Copies the form into the report and renders the template with the league's print data
    ''' (from LOS for a game that has an id, else from the settings) and the print options of the
    ''' form. A template that is missing or does not compile is reported, and Nothing returned.
    ''' </summary>
    Private Async Function RenderPrintTemplate(templateName As String, empty As Boolean) As Task(Of String)
        FillGamereport()

        Dim leagueData As AdditionalPrintData = Session.Current.Settings.LEAGUE_LOGO
        If Session.Current.Data.GAME_ID > 0 Then
            Dim losData As AdditionalPrintData = Await New Global.SyveRa.LOS6WebApi(Session.Current).GetAdditionalPrintData(Session.Current.Data.GAME_ID)
            If losData IsNot Nothing AndAlso Not String.IsNullOrEmpty(losData.Headline) Then leagueData = losData
        End If

        Dim options As New PrintOptions With {
            .IsEmpty = empty,
            .DoReverseSideNotesExist = Me.cbxRefereeNotes.Checked,
            .ShowAgeGroup = Me.mnuShowAgeOnOfficialLineupToolStripMenuItem.Checked
        }

        Try
            Return Session.Current.PrintManager.GetReport(templateName, Session.Current.Data.Gamereport, leagueData, options)
        Catch ex As Exception
            Dim m As New ui.Forms.MessageForm
            m.SetOperationMode("Print template " & templateName & ": " & ex.Message, "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
            m.ShowDialog()
            Return Nothing
        End Try
    End Function

    Private Sub ShowPrintWindow(templateName As String, html As String)
        Dim title As String = templateName & ": " & Session.Current.Data.Gamereport.HomeTeam.teamName & " - " & Session.Current.Data.Gamereport.AwayTeam.teamName
        Dim f As New GameReportPrintForm(title, html)
        f.Show(Me)
    End Sub

#End Region

End Class
