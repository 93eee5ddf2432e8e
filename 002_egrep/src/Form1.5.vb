' Moves a game report between the session's report object (Session.Current.Data.Gamereport) and
' the controls of the main form. FillGamereport reads the form, its grids and the game-summary
' control into the report and derives values such as the game end time, goals per team and
' shootout shots. LoadGameReport goes the other way: it loads a report from a file or an XML
' string into the session, then clears and refills the form, the timing controller and the
' timeline from it. Menu handlers for new, import, export and quick save tie these steps to
' dialogs and to the quick-save file name kept in Session.Current.Settings. The team colour fields
' and the on-ice history dictionaries are shared with the rest of the form, and the history is
' replaced with empty dictionaries after each load.
Imports e_grep.ui.Controls.HockeyPlayer
Imports e_grep.Gamereport
Imports e_grep.talveno.clsFormula
Imports e_grep.ui.extensions
Imports e_grep.My.Resources
Imports e_grep.ui
Imports Newtonsoft.Json
Imports e_grep.model.Json
Imports e_grep.json.Json
Imports e_grep.model.LiveScore
Imports e_grep.ui.Forms
Imports e_grep.ui.Controls.Roster

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Implements ui.ILivescoreLogView

#Region " VARIABLES & CLASS CONSTRUCTOR "

    'Language data

    'Default formtitle

    'Dictionaries for player on ice via shift

#End Region

#Region " PUBLIC FUNCTIONS "

    ''' <summary>
    ''' Goalkeeper records are completed and pending edits in the child controls are validated
    ''' first, so the values read below are the committed ones and not half-typed text.
    ''' </summary>
    Private Sub FillGamereport()
        AutoGKrecords()
        Me.ValidateChildren()

        ' Every field below is written into the report object held by the session, so later steps
        ' that read Session.Current.Data.Gamereport see these values.
        Dim report As Gamereport.CompleteGameReport = Session.Current.Data.Gamereport

        'fill general game data
        report.gamedata.createdBy = "e-grep_v" & My.Application.Info.Version.ToString
        report.gamedata.gamename = Me.txtGameNo.Text
        report.gamedata.gameid = Session.Current.Data.GAME_ID
        report.HomeTeam.teamName = Me.theadTeamA.Teamname
        report.AwayTeam.teamName = Me.theadTeamB.Teamname
        report.HomeTeam.teamShortName = Me.lblTeamAShort.Text
        report.AwayTeam.teamShortName = Me.lblTeamBShort.Text
        report.HomeTeam.teamid = Session.Current.Settings.SETT_TEAMA_TID
        report.AwayTeam.teamid = Session.Current.Settings.SETT_TEAMB_TID
        report.HomeTeam.teamSeasonId = CStr(Session.Current.Settings.SETT_TEAMA_THID)
        report.AwayTeam.teamSeasonId = CStr(Session.Current.Settings.SETT_TEAMB_THID)
        report.gamedata.eventName = Me.txtEventName.Text
        report.gamedata.venueNameOnGR = Me.txtVenueName.Text
        report.gamedata.promoter = Me.txtVeranstalter.Text

        ' Each team colour is stored as three separate red, green and blue components for
        ' foreground and background, taken from the colour fields that LoadGameReport and
        ' ChangeTeamColor keep.
        report.HomeTeam.colorFGred = ColorHomeFG.R
        report.HomeTeam.colorFGgreen = ColorHomeFG.G
        report.HomeTeam.colorFGblue = ColorHomeFG.B
        report.HomeTeam.colorBGred = ColorHomeBG.R
        report.HomeTeam.colorBGgreen = ColorHomeBG.G
        report.HomeTeam.colorBGblue = ColorHomeBG.B
        report.AwayTeam.colorFGred = ColorAwayFG.R
        report.AwayTeam.colorFGgreen = ColorAwayFG.G
        report.AwayTeam.colorFGblue = ColorAwayFG.B
        report.AwayTeam.colorBGred = ColorAwayBG.R
        report.AwayTeam.colorBGgreen = ColorAwayBG.G
        report.AwayTeam.colorBGblue = ColorAwayBG.B

        ' CastInt turns the spectator text into a number, so a non-numeric entry does not stop the
        ' rest of the report from being filled.
        report.gamedata.Attendance = CastInt(Me.txtGameSpectators.Text)
        report.gamedata.comment = Me.txtComments.Text
        report.gamedata.RealStart1 = Me.txtB1.Text
        report.gamedata.RealEnd1 = Me.txtE1.Text
        report.gamedata.RealStart2 = Me.txtB2.Text
        report.gamedata.RealEnd2 = Me.txtE2.Text
        report.gamedata.RealStart3 = Me.txtB3.Text
        report.gamedata.RealEnd3 = Me.txtE3.Text
        report.gamedata.RealStartOT = Me.txtBOT.Text
        report.gamedata.RealEndOT = Me.txtEOT.Text
        report.gamedata.RealStartGWS = Me.txtBGWS.Text
        report.gamedata.RealEndGWS = Me.txtEGWS.Text

        report.gamedata.periodNum = Session.Current.Settings.PERIOD_NUM
        ' Period length is kept in seconds: minutes times 60 plus extra seconds. For example, 20
        ' minutes and 0 extra seconds give 1200.
        report.gamedata.periodLengthSec = Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC
        report.gamedata.overtimeNum = Session.Current.Settings.OVT_NUM
        report.gamedata.overtimeLengthSec = Session.Current.Settings.OVT_LENGTH * 60
        report.gamedata.GwsShots = Session.Current.Settings.GWS_SHOTS
        report.gamedata.PLAYFIELD_LONGSIDE_METERS = Session.Current.Settings.PLAYFIELD_LONGSIDE_METERS
        report.gamedata.PLAYFIELD_SHORTSIDE_METERS = Session.Current.Settings.PLAYFIELD_SHORTSIDE_METERS

        'calculate last game time before writing the XML:
        'if END-GAME is set, the maximum game time decides the game end, else -1 is written to game report

        Select Case Session.Current.NamedGameTime
            ' Worked example with 3 periods of 1200 s and 1 overtime of 300 s, giving regulation
            ' 3600 and 3900 with overtime. A maximum time of 3500 ends at 3600 in period 3. A time
            ' of 3700 is kept as is with period value 11. Exactly 3900 gives period value 99. A
            ' time above 3900 matches none of the three tests, so both fields keep what they held
            ' before.
            Case "END-GAME"
                '1. game end at regulation time
                Dim gameLengthRegulation As Integer = _
                    Session.Current.Data.Gamereport.CalcMaximumGameTime.Seconds
                ' A game that stops before regulation ends is still written as ending at the full
                ' regulation length.
                If gameLengthRegulation < (report.gamedata.periodNum * report.gamedata.periodLengthSec) Then
                    report.gamedata.gameEndTimeSeconds = report.gamedata.periodNum * report.gamedata.periodLengthSec
                    report.gamedata.gameEndPeriod = report.gamedata.periodNum
                End If

                'game end at ot
                If gameLengthRegulation >= (report.gamedata.periodNum * report.gamedata.periodLengthSec) _
                    And _
                    gameLengthRegulation < (report.gamedata.periodNum * report.gamedata.periodLengthSec + report.gamedata.overtimeNum * report.gamedata.overtimeLengthSec) Then
                    report.gamedata.gameEndTimeSeconds = gameLengthRegulation
                    report.gamedata.gameEndPeriod = 11
                End If

                'game end at shootout
                If gameLengthRegulation = (report.gamedata.periodNum * report.gamedata.periodLengthSec + _
                                           report.gamedata.overtimeNum * report.gamedata.overtimeLengthSec) Then
                    report.gamedata.gameEndTimeSeconds = gameLengthRegulation
                    report.gamedata.gameEndPeriod = 99
                End If

            ' Any named game time other than END-GAME writes -1 to both fields.
            Case Else
                report.gamedata.gameEndTimeSeconds = -1
                report.gamedata.gameEndPeriod = -1

        End Select

        ' The shootout flag is passed to GetPeriodFromMMSS for every goal below. It depends only
        ' on the configured shot count being above zero.
        Dim blDoGws As Boolean
        If Session.Current.Settings.GWS_SHOTS > 0 Then blDoGws = True Else blDoGws = False

        ' Commercial permits and officials come from the officials area. The officials list is
        ' copied into a new List, so the report does not share the list object the area returns.
        report.HomeTeam.CommercialPermit = GameOfficialArea.GetCommercialPermit(True)
        report.AwayTeam.CommercialPermit = GameOfficialArea.GetCommercialPermit(False)
        report.gameOfficials = New List(Of clsGameOfficial)(GameOfficialArea.GetGameOfficials)

        'goals
        report.HomeTeam.resetGoals()
        ' Goal tallies are reset before the loop and then rebuilt from report.goals. Each goal's
        ' time in seconds is turned into MMSS text and mapped to a period with the same period and
        ' overtime settings used above.
        report.AwayTeam.resetGoals()
        For Each goal As clsGoal In report.goals
            If goal.scoredByHomeTeam Then
                report.HomeTeam.addGoal(GetPeriodFromMMSS(Gamereport.GameTime.SecToMMSS(goal.gametime), _
                                        report.gamedata.periodNum, _
                                        report.gamedata.periodLengthSec, _
                                        report.gamedata.overtimeNum, _
                                        report.gamedata.overtimeLengthSec, _
                                        blDoGws))
            Else
                report.AwayTeam.addGoal(GetPeriodFromMMSS(Gamereport.GameTime.SecToMMSS(goal.gametime), _
                                        report.gamedata.periodNum, _
                                        report.gamedata.periodLengthSec, _
                                        report.gamedata.overtimeNum, _
                                        report.gamedata.overtimeLengthSec, _
                                        blDoGws))
            End If
        Next

        'gk changes
        report.gkChanges = gspGameSummary.GetGKChanges

        'sog
        gspGameSummary.SaveShotsOnGoalAndTimeouts(report.HomeTeam, report.AwayTeam)

        ' Goalkeeper stats are written into both player lists before the goalkeeper records and
        ' saves are read back.
        gspGameSummary.SaveGkStats(report.playersHome, report.playersAway)

        'gk records
        report.gkRecords = gspGameSummary.GetGkRecords
        report.gkSaves = gspGameSummary.GetGkSaves

        'gws
        report.gameWinningShots.Clear()

        Dim gwsNewReportClass As clsGameWinningShot

        ' Grid columns as read here: 0 is the home score flag, 1 the home shooter, 2 the goalie, 3
        ' the away shooter and 4 the away score flag. A row is kept only when column 1 or column 3
        ' has text.
        For i As Integer = 0 To Me.dgvGWS2.RowCount - 1
            If _
            Not String.IsNullOrEmpty(Me.getDGVvalue(Me.dgvGWS2, 1, i)) _
            Or Not String.IsNullOrEmpty(Me.getDGVvalue(Me.dgvGWS2, 3, i)) _
            Then

                gwsNewReportClass = New Gamereport.clsGameWinningShot

                If Me.getDGVvalue(Me.dgvGWS2, 1, i) <> "" Then
                    ' CastIntNeg converts the cell text to a number. An empty goalie cell goes
                    ' through the same conversion.
                    gwsNewReportClass.player = CInt(CastIntNeg(Me.getDGVvalue(Me.dgvGWS2, 1, i)))
                    gwsNewReportClass.goalie = CInt(CastIntNeg(Me.getDGVvalue(Me.dgvGWS2, 2, i)))
                    ' A score flag counts as true for "1" or for "true" in any letter case, which
                    ' covers both text and checkbox cell values.
                    If Me.getDGVvalue(Me.dgvGWS2, 0, i) = "1" Or Me.getDGVvalue(Me.dgvGWS2, 0, i).ToString.ToUpper = "TRUE" Then
                        gwsNewReportClass.hasScored = True
                    Else
                        gwsNewReportClass.hasScored = False
                    End If
                    gwsNewReportClass.isHomeTeam = True
                    ' Shot order comes from the grid row position, counted from 1. Row 0 becomes
                    ' shot 1, row 4 becomes shot 5.
                    gwsNewReportClass.gwsShotOrder = i + 1
                End If

                If Me.getDGVvalue(Me.dgvGWS2, 3, i) <> "" Then
                    gwsNewReportClass.player = CInt(CastIntNeg(Me.getDGVvalue(Me.dgvGWS2, 3, i)))
                    gwsNewReportClass.goalie = CInt(CastIntNeg(Me.getDGVvalue(Me.dgvGWS2, 2, i)))
                    If Me.getDGVvalue(Me.dgvGWS2, 4, i) = "1" Or Me.getDGVvalue(Me.dgvGWS2, 4, i).ToString.ToUpper = "TRUE" Then
                        gwsNewReportClass.hasScored = True
                    Else
                        gwsNewReportClass.hasScored = False
                    End If
                    gwsNewReportClass.isHomeTeam = False
                    gwsNewReportClass.gwsShotOrder = i + 1
                End If

                report.gameWinningShots.Add(gwsNewReportClass)
            End If
        Next

        ' The last action time is copied from the report's current game time.
        report.gamedata.lastActionGameTimeAsMMSS = report.gamedata.currentGameTime

        'auto additional players
        If Session.Current.Settings.IS_DEB = True AndAlso Me.cbxRefereeNotes.Checked = False Then
            e_grep.SupplementaryReportAutoFill.AdditionalGuestPlayers()
        End If

        'auto annotations
        e_grep.SupplementaryReportAutoFill.RemoveReports()

        '/*AUTOPENALITY ANNOTATION*/
        e_grep.SupplementaryReportAutoFill.PenaltyReport()

        'auto-set referee comments flag
        Me.cbxRefereeNotes.Checked = Session.Current.Data.Gamereport.supplementaryReports.Any

    End Sub

    ''' <summary>
    ''' A livescore message is sent to two places: the upload label on this form and the log in the
    ''' game-summary control.
    ''' </summary>
    Public Sub DisplayLivescoreLogInformation(longText As String, foreColor As Color, backColor As Color) Implements ui.ILivescoreLogView.DisplayLivescoreLogInformation
        SetLiveScoreUploadInformation(longText, foreColor, backColor)
        gspGameSummary.SetLiveScoreLog(longText, foreColor, backColor)
    End Sub

    ''' <summary>
    ''' The upload label counts as active while it has any text. Setting empty text makes this
    ''' return False.
    ''' </summary>
    Public Function GetLiveScoreUploadInformationIsActive() As Boolean
        Return (Me.lblUploadInfo.Text <> String.Empty)
    End Function

    Public Sub SetLiveScoreUploadInformation(text As String, foreColor As Color, backColor As Color) Implements ui.ILivescoreLogView.SetLiveScoreUploadInformation
        Me.lblUploadInfo.Text = text
        Me.lblUploadInfo.BackColor = backColor
        Me.lblUploadInfo.ForeColor = foreColor
        ' The countdown starts only for non-empty text. Passing an empty string clears the label
        ' and its colours without starting it.
        If text <> String.Empty Then StartLivescoreLogInformationCountdown()
    End Sub

#End Region

#Region " PRIVATE FUNCTIONS "

    ''' <summary>
    ''' Looks through the chosen team's player list and returns the first player whose jersey text
    ''' is equal. It returns Nothing when nothing matches. The check compares text, so "07" and "7"
    ''' do not match.
    ''' </summary>
    Private Function getSinglePlayerFromJerseyNr(isHome As Boolean, jerseyNR As String) As clsSinglePlayer

        Select Case isHome
            Case False
                For Each p As clsSinglePlayer In Session.Current.Data.Gamereport.playersAway
                    If p.playerJerseyNr = jerseyNR Then
                        Return p
                    End If
                Next
            Case True
                For Each p As clsSinglePlayer In Session.Current.Data.Gamereport.playersHome
                    If p.playerJerseyNr = jerseyNR Then
                        Return p
                    End If
                Next
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns one of the first four space-separated parts of s, chosen by partNr from 1 to 4. For
    ''' "first middle last", part 2 gives "middle" and part 4 gives "". A partNr outside 1 to 4, or
    ''' a part that is not there, gives "". Double spaces produce empty parts.
    ''' </summary>
    Private Function splitName(ByVal s As String, ByVal partNr As Integer) As String
        Dim splitData As String()
        splitData = s.Split(" "c)

        Select Case partNr
            Case 1
                If splitData.Length > 0 Then Return splitData(0)
            Case 2
                If splitData.Length > 1 Then Return splitData(1)
            Case 3
                If splitData.Length > 2 Then Return splitData(2)
            Case 4
                If splitData.Length > 3 Then Return splitData(3)
            Case Else
                Return ""
        End Select

        Return ""
    End Function

    ''' <summary>
    ''' Takes the largest goal time in seconds and formats it with GameTime.ToMMSS. With no goals it
    ''' formats 0 seconds, because Max would throw on an empty list.
    ''' </summary>
    Public Function getHighestGametimeValue() As String
        Dim highestGtValue As Integer = 0
        Dim report As CompleteGameReport = Session.Current.Data.Gamereport
        If report.goals.Count > 0 Then
            highestGtValue = report.goals.Max(Function(g) g.gametime)
        End If

        Return GameTime.FromSeconds(highestGtValue).ToMMSS()
    End Function

    Private Sub ExportQuickGameReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportQuickGameReportToolStripMenuItem.Click
        ' The quick-functions view is closed and child controls are validated before saving, so
        ' the save and the livescore upload see the committed field values.
        egreplibUI.QuickFunctions.Close(Me)
        Me.ValidateChildren()
        Me.DoSaveAndLiveScore()
    End Sub

    Private Sub QuickSavePreGameUploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuickSavePreGameUploadToolStripMenuItem.Click
        ' This shortcut does nothing while the quick-export menu item is disabled.
        If Not Me.ExportQuickGameReportToolStripMenuItem.Enabled Then Exit Sub

        ' Without a quick-save file name there is nowhere to save, so only a message is shown.
        If Session.Current.Settings.QUICKSAVE_FILENAME = "" Then
            Dim saveMessage As New MessageForm
            saveMessage.SetOperationMode(langData("609"), _
                                         "EGREP", _
                                         MessageFormButtonOptions.OkButtonOnly, _
                                         "", _
                                         "")
            Dim dummy As DialogResult = saveMessage.ShowDialog
        Else
            ' Data is recalculated before saving. Both upload flags are set to True before
            ' SaveGameReport runs, so that save goes out with upload turned on.
            Me.ReCalcMenuItem_Click(Nothing, Nothing)
            Session.Current.Settings.SETT_DO_UPLOAD = True
            Session.Current.Settings.SETT_DO_UPLOAD_NOLIVE = True
            SaveGameReport(Session.Current.Settings.QUICKSAVE_FILENAME, False)
            ' The window title shows the quick-save file name and the time of day of the save.
            Me.Text = FORM_TITLE & " [" & Session.Current.Settings.QUICKSAVE_FILENAME & "," & TimeOfDay & "]"
        End If
    End Sub

    Private Sub ExportGameReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportGameReportToolStripMenuItem.Click
        Me.ValidateChildren()
        Dim path As String
        ' A new file is asked for when the quick-save option is unchecked or no quick-save name is
        ' set. Otherwise the existing quick-save file is overwritten without a dialog.
        If Me.UseQuickSaveOnCTRLF4ToolStripMenuItem.Checked = False _
            Or Session.Current.Settings.QUICKSAVE_FILENAME = "" Then

            'get new file path and save game report in subroutine
            dlgSave.InitialDirectory = Session.Current.Settings.SETT_LOADSAVE_DIRECTORY
            dlgSave.Filter = "e-grep game report (*.xml)|*.xml"
            dlgSave.FilterIndex = 1
            ' Cancelling the dialog leaves the file name, upload flags and title unchanged.
            If dlgSave.ShowDialog = DialogResult.Cancel Then Exit Sub
            path = dlgSave.FileName.ToString
            ' The chosen path becomes the quick-save file name for later quick saves. Both upload
            ' flags are cleared for this save path.
            Session.Current.Settings.QUICKSAVE_FILENAME = path
            Me.Text = FORM_TITLE & " [" & Session.Current.Settings.QUICKSAVE_FILENAME & "," & TimeOfDay & "]"
            Session.Current.Settings.SETT_DO_UPLOAD = False
            Session.Current.Settings.SETT_DO_UPLOAD_NOLIVE = False
        Else
            path = Session.Current.Settings.QUICKSAVE_FILENAME
        End If
        SaveGameReport(path, False)
    End Sub

    Private Sub txtGameDate_MouseClick(sender As Object, e As MouseEventArgs) Handles txtGameDate.MouseClick
        Dim todayDate As DateTime
        ' The calendar is preset to today's date at midnight and brought to the front, so it shows
        ' above the other fields while open.
        todayDate = New DateTime(DateTime.Today.Year, DateTime.Today.Month, DateTime.Today.Day)
        Me.mcalGameDate.SetDate(todayDate)
        Me.mcalGameDate.BringToFront()
        Me.mcalGameDate.Visible = True
    End Sub

    Private Sub mcalGameDate_DateSelected(sender As Object, e As DateRangeEventArgs) Handles mcalGameDate.DateSelected
        ' The date text is always updated. The scheduled start is written only when a report
        ' exists in the session.
        Me.txtGameDate.Text = e.Start.ToShortDateString
        If Session.Current.Data.Gamereport IsNot Nothing Then

            'do try for planned time, if not planned start time is in report anymore
            Dim hour As Integer = 0
            Dim minute As Integer = 0

            Try
                ' The start time is read as "HH:MM". If parsing fails, the start is midnight. Text
                ' without a colon is read as an hour only, so "19" becomes 19:00.
                Dim startTimeSplitted As List(Of String) = Me.txtGameStart.Text.Trim.Split(":"c).ToList
                ' Hour and minute are assigned one at a time. If the hour parses but the minute
                ' does not, as in "19:x", the hour is kept and the start becomes 19:00.
                hour = Convert.ToInt32(startTimeSplitted.First.Trim)
                If startTimeSplitted.Count > 1 Then minute = Convert.ToInt32(startTimeSplitted.Last.Trim)
            Catch ex As Exception

            End Try

            ' The date from the calendar starts at midnight, so adding the parsed hour and minute
            ' gives the full start. For example, the selected day plus "19:30" gives that day at
            ' 19:30.
            Dim newStart = e.Start.AddHours(hour).AddMinutes(minute)

            Session.Current.Data.Gamereport.gamedata.ScheduledGameStart = newStart
        End If
        ' The calendar is hidden after every selection, whether or not a report exists.
        Me.mcalGameDate.Visible = False
    End Sub

    Private Sub ImportAlternativeJerseysToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportAlternativeJerseysToolStripMenuItem.Click
        ' Flips the checked state of the menu item on each click.
        Select Case Me.ImportAlternativeJerseysToolStripMenuItem.Checked
            Case False
                Me.ImportAlternativeJerseysToolStripMenuItem.Checked = True
            Case True
                Me.ImportAlternativeJerseysToolStripMenuItem.Checked = False
        End Select
    End Sub

    Private Sub NewGameReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewGameReportToolStripMenuItem.Click
        ' The announcer text is rebuilt even when the user declines the reset.
        Me.ClearGameReport()
        BuildAnnouncerText()
    End Sub

    Private Sub ClearGameReport()
        Dim userAnswer As New DialogResult
        Dim mf As New MessageForm
        mf.SetOperationMode(langData("191") & ControlChars.CrLf & _
                            langData("192"), _
                            langData("47"), _
                            MessageFormButtonOptions.ButtonsYesNo, _
                            "", _
                            "")
        userAnswer = mf.ShowDialog

        ' Answering No leaves the current report and the form untouched.
        If userAnswer = DialogResult.No Then Exit Sub

        Try
            ' Drawing is suspended while the form is cleared. Finally resumes it even if
            ' loading the new report throws.
            Me.SuspendDrawing()
            ' The session gets a new report, read as an import reads one (game id 0, the game rules
            ' in effect, no quick-save file), and the form is cleared and filled from it.
            Me.LoadGameReport("", True, True, True, True, True, True, True, True, True, True, True, True, _
                              True, True, True, True, True, True, _
                              "<game><gamedata><creator></creator></gamedata><livetime>0000</livetime></game>", True, Nothing)
        Finally
            Me.ResumeDrawing(True)
        End Try
        ' After a reset the on-ice history starts empty, so it holds no shifts from the previous
        ' game.
        PlayersOnIceHomeHistory = New SortedDictionary(Of Integer, List(Of Integer))
        PlayersOnIceAwayHistory = New SortedDictionary(Of Integer, List(Of Integer))
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click

        About.ShowDialog()
    End Sub

    Private Sub CheckForErrorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CheckForErrorsToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)
        Me.DoTheErrorCheck()
    End Sub

    ''' <summary>
    ''' Individual shots on goal and faceoffs are recalculated before the checks run, so the checks
    ''' compare up-to-date totals.
    ''' </summary>
    Private Sub DoTheErrorCheck()
        Me.RecalcIndividualSoGAndFaceoffs()
        Session.Current.CheckManager.CheckDefaultErrors()
    End Sub


    Private Function FindCurrentGoalkeeperNumber(homeTeam As Boolean) As String
        Dim result As Object = gspGameSummary.FindCurrentGoalkeeperNumber(homeTeam)

        ' The game-summary control returns "-" when it has no current goalkeeper. That case is
        ' turned into "-1" here, and any other value is returned as text.
        If result = "-" Then Return "-1"

        Return CStr(result)
    End Function

    Private Sub ImportGameReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportGameReportToolStripMenuItem.Click

        dlgOpen.InitialDirectory = Session.Current.Settings.SETT_LOADSAVE_DIRECTORY
        dlgOpen.Filter = "e-grep game report (*.xml)|*.xml"
        dlgOpen.FilterIndex = 1

        ' Without a quick-save file, the dialog starts with the load/save directory as its name.
        Dim initialFileName As String = Session.Current.Settings.QUICKSAVE_FILENAME
        ' When no quick-save file is set, the dialog starts with the load/save directory as its
        ' file name.
        If initialFileName = "" Then
            initialFileName = Session.Current.Settings.SETT_LOADSAVE_DIRECTORY
        End If
        dlgOpen.FileName = initialFileName

        ' Cancelling the dialog leaves the current report loaded.
        If dlgOpen.ShowDialog = DialogResult.Cancel Then Exit Sub

        Dim dateipfad As String = dlgOpen.FileName.ToString

        ' Every section flag is set, the XML string is empty so the file is read, the ruleset
        ' question is on and there is no additional data.
        Me.LoadGameReport(dateipfad, _
                          True, True, True, _
                          True, True, True, _
                          True, True, True, _
                          True, True, True, _
                          True, True, True, _
                          True, True, True, _
                          "", _
                          True, _
                          Nothing)

        ' The on-ice history is emptied after the import, because it describes shifts of the
        ' previous report.
        PlayersOnIceHomeHistory = New SortedDictionary(Of Integer, List(Of Integer))
        PlayersOnIceAwayHistory = New SortedDictionary(Of Integer, List(Of Integer))

        ' The announcer text is rebuilt from the newly loaded report.
        BuildAnnouncerText()
    End Sub

#End Region

#Region " LOAD GAME REPORT "

    ''' <summary>
    ''' Loads a report into the session and rebuilds the form in a fixed order: load, colours,
    ''' title, clearing the chosen sections, filling the fields, validation, recalculation, then
    ''' timing and timeline. With an empty xmlstring the file at dateipfad is read. Otherwise the
    ''' XML is parsed and dateipfad only becomes the quick-save name.
    ''' </summary>
    Public Sub LoadGameReport(ByVal dateipfad As String, _
                              ByVal _gamesummary As Boolean, ByVal _gamedata As Boolean, _
                              ByVal _gameofficials As Boolean, ByVal _Aplayers As Boolean, _
                              ByVal _Bplayers As Boolean, ByVal _Agoals As Boolean, _
                              ByVal _Bgoals As Boolean, ByVal _Aplusmin As Boolean, _
                              ByVal _Bplusmin As Boolean, ByVal _Apen As Boolean, _
                              ByVal _Bpen As Boolean, ByVal _GKrecords As Boolean, _
                              ByVal _GKchanges As Boolean, ByVal _sog As Boolean, _
                              ByVal _GKsaves As Boolean, ByVal _comments As Boolean, _
                              ByVal _SETO As Boolean, ByVal _GWS As Boolean, _
                              ByVal xmlstring As String, _
                              askForGameRuleset As Boolean, _
                              additionalData As EgrepAdditionalData)

        ' The report file holds no team colours, so the colours shown are read before the load and
        ' written into the loaded report below.
        ColorHomeFG = Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorFGred, Session.Current.Data.Gamereport.HomeTeam.colorFGgreen, Session.Current.Data.Gamereport.HomeTeam.colorFGblue)
        ' Color.FromArgb with three components gives a fully opaque colour. It throws if any
        ' component is outside 0 to 255.
        ColorHomeBG = Color.FromArgb(Session.Current.Data.Gamereport.HomeTeam.colorBGred, Session.Current.Data.Gamereport.HomeTeam.colorBGgreen, Session.Current.Data.Gamereport.HomeTeam.colorBGblue)

        ColorAwayFG = Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorFGred, Session.Current.Data.Gamereport.AwayTeam.colorFGgreen, Session.Current.Data.Gamereport.AwayTeam.colorFGblue)
        ColorAwayBG = Color.FromArgb(Session.Current.Data.Gamereport.AwayTeam.colorBGred, Session.Current.Data.Gamereport.AwayTeam.colorBGgreen, Session.Current.Data.Gamereport.AwayTeam.colorBGblue)

        If String.IsNullOrEmpty(xmlstring) Then
            Session.Current.LoadFromFile(dateipfad)
        Else
            Session.Current.LoadFromXml(xmlstring)
            Session.Current.Settings.QUICKSAVE_FILENAME = dateipfad
        End If

        ' The colours read before the load are applied again after it, so loading a report keeps
        ' the colours shown before.
        ChangeTeamColor(True, ColorHomeFG, ColorHomeBG)
        ChangeTeamColor(False, ColorAwayFG, ColorAwayBG)

        ' The birthdate check runs only when the caller does not ask about the game ruleset. Both
        ' import and reset pass True here, so they skip it.
        If Not askForGameRuleset Then
            Me.CheckForPlayerBirthdate()
        End If

        Me.Text = FORM_TITLE & " [" & Session.Current.Settings.QUICKSAVE_FILENAME & "," & TimeOfDay & "]"

        ' Only the form sections whose flags are True are cleared and set up again.
        ClearAndSetup(_gamesummary, _gamedata, _gameofficials, _Aplayers, _
                      _Bplayers, _Agoals, _Bgoals, _Aplusmin, _Bplusmin, _
                      _Apen, _Bpen, _GKrecords, _GKchanges, _sog, _GKsaves, _
                      _comments, _SETO)

        ' When additional data is given, its commercial permits replace the loaded ones before the
        ' form fields are filled, so the form shows these values.
        If Not IsNothing(additionalData) Then
            Session.Current.Data.Gamereport.HomeTeam.CommercialPermit = additionalData.HomeTeamCommercialPermit
            Session.Current.Data.Gamereport.AwayTeam.CommercialPermit = additionalData.AwayTeamCommercialPermit
        End If

        PopulateFormFieldsFromGamereport(Session.Current.Data.Gamereport)

        ' Forced validation is on only for this one ValidateChildren call, so the officials area
        ' checks all of its fields once after the load and goes back to its normal behaviour.
        GameOfficialArea.SetForceValidation(True)
        Me.ValidateChildren()
        GameOfficialArea.SetForceValidation(False)

        Me.recalculateData()

        RosterGridTeamA.ResetCellStyle()
        RosterGridTeamB.ResetCellStyle()

        ' The timing ruleset uses the same lengths in seconds as FillGamereport. For example, 3
        ' periods of 20 minutes plus 0 seconds and 1 overtime of 5 minutes give 1200 and 300.
        Dim gameRulesetNow As New GametimeRuleset(Session.Current.Settings.PERIOD_NUM, _
                                                  Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, _
                                                  Session.Current.Settings.OVT_NUM, _
                                                  Session.Current.Settings.OVT_LENGTH * 60)

        ' The stopwatch gets the ruleset together with the count direction chosen in the menu, so
        ' its period limits match the loaded settings.
        StopwatchTimingController1.SetTimingRuleset(gameRulesetNow, Me.ClockIsUpcountToolStripMenuItem.Checked)

        ' The timeline and period tabs are rebuilt after the ruleset is set, since both depend on
        ' the number and length of periods.
        InitializeTimeLineBar()
        SetPeriodTabButtons()

        ' A stored time of "0000" means the game has not started, so the live time is shown as
        ' WARM-UP rather than zero.
        If Session.Current.Data.Gamereport.gamedata.currentGameTimeAsText = "0000" Then 'start of loaded game, put "WARM-UP" in game time field
            Session.Current.LiveSituation.SetCurrentGameTimeAsText("WARM-UP", Session.Current.Data.Gamereport, True)
        End If

        ' The timeline marker is placed from the live situation's text, which may now be WARM-UP,
        ' and then the roster list is synchronised with the loaded players.
        PutCurrentLiveTimeOnTimeline(Session.Current.LiveSituation.GametimeAsText)
        SyncRosterList()

    End Sub


#End Region

End Class
