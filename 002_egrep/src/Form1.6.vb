' Fills the main game-report form from a complete game report and handles the menu, keyboard, load
' and shown events around it. PopulateFormFieldsFromGamereport suspends drawing, resets the form,
' and copies game data, officials, period times and the shootout grid into controls. It then calls
' ReCalcMenuItem_Click, which leads to recalculateData: the summary panel recalculates, goalie
' records update, and the shots and faceoff labels refresh. The summary panel gets goals,
' penalties and rosters through events, and the handlers answer from
' Session.Current.Data.Gamereport, the report the phase menu items also update. Form1_Load removes
' old autosave files, and Form1_Shown restores splitter positions from a JSON user-options file.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Web
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic.CompilerServices
Imports e_grep.egreplib
Imports e_grep.Gamereport
Imports e_grep.egreplibUI
Imports e_grep.egreplibUI.QuickFunctions
Imports e_grep.SyveRa
Imports e_grep.LOSWebServicePowerplayConnector
Imports e_grep.SyncObjects
Imports Kjs.Library.Settings.Statics
Imports Newtonsoft.Json
Imports e_grep.ui.Forms
Imports e_grep.ui.extensions
Imports System.IO.File
Imports e_grep.egreplib.Gamereport.CalrafenExtensions
Imports e_grep.ui.Controls.Summary
Imports e_grep.Lang
Imports e_grep.ui.Forms.Roster
Imports e_grep.ui
Imports e_grep.Timing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every visible area from report. The whole body is inside Try/Finally, so drawing is
    ''' resumed even when a step throws partway and leaves the form half filled.
    ''' </summary>
    Sub PopulateFormFieldsFromGamereport(report As CompleteGameReport)

        Try
            ' Suspending drawing lets the many control updates below show as one repaint when
            ' ResumeDrawing runs in the Finally block.
            ControlHelper.SuspendDrawing(Me)
            Dim numOfPenalties As Integer = 0

            Dim gamestrengthTexts = IcehockeyHelper.GetGameStrengthAsStringDict

            Dim goaltext = Session.Current.PELROMEXNames.Goals

            Const AG As String = "AG"
            Const PS As String = "PS"
            Const EN As String = "EN"

            ' Every flag is passed as True and this call comes before any field is assigned, so
            ' all later assignments write into a form that ClearAndSetup has already reset.
            Me.ClearAndSetup(True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True)
            Me.txtEventName.Text = report.gamedata.eventName
            Me.txtVenueName.Text = report.gamedata.venueNameOnGR
            ' A report without a scheduled start (a new one, F6) leaves date and start empty.
            If report.gamedata.ScheduledGameStart <> Date.MinValue Then
                ' ToShortDateString follows the current culture, while the start time is always
                ' 24-hour HH:mm, so a 7:30 pm start shows as 19:30.
                Me.txtGameDate.Text = report.gamedata.ScheduledGameStart.ToShortDateString
                Me.txtGameStart.Text = report.gamedata.ScheduledGameStart.ToString("HH:mm")
            End If
            Me.txtGameSpectators.Text = report.gamedata.Attendance.ToString
            Me.txtGameNo.Text = report.gamedata.gamename

            Me.theadTeamA.Teamname = report.HomeTeam.teamName
            Me.theadTeamB.Teamname = report.AwayTeam.teamName

            Me.lblTeamAShort.Text = report.HomeTeam.teamShortName
            Me.lblTeamBShort.Text = report.AwayTeam.teamShortName

            Me.txtAlterklasse.Text = report.gamedata.divisionSuffixname
            Me.txtVeranstalter.Text = report.gamedata.promoter


            ' LoadRoster and the reload calls below take no report argument. Only the summary
            ' panel, the officials area and the live situation receive report directly.
            Me.RosterGridTeamB.LoadRoster()
            Me.RosterGridTeamA.LoadRoster()


            ' The shared grid methods take the side as a Boolean: True for the home grids, False
            ' for the away grids.
            Me.GoalGridHome.ReloadGoalsList(True)
            Me.GoalGridAway.ReloadGoalsList(False)
            Me.PenaltyGridHome.ReloadPenaltiesList(True)
            Me.PenaltyGridAway.ReloadPenaltiesList(False)

            gspGameSummary.SetGameReport(report)
            ' The score is counted from the goals list, not read from a stored field. With 3 goals
            ' where scoredByHomeTeam is True, 2 where it is False, and ':' as separator, the label
            ' reads 3:2.
            lblCurrentScore.Text = String.Format("{0}{1}{2}", report.Goals.Where(Function(x) x.scoredByHomeTeam).Count, Session.Current.Settings.SETT_SEPARATOR_CHAR, report.Goals.Where(Function(x) Not x.scoredByHomeTeam).Count)

            ' ---------------
            ' --- OFFICIALS --
            ' ---------------

            GameOfficialArea.ResetGameOfficials()
            ' The officials area is emptied first and then given each official in list order, so
            ' repeated populating does not duplicate entries.
            For Each go In report.gameOfficials
                GameOfficialArea.AddGameOfficial(go)
            Next

            ' The Boolean selects the side the permit belongs to: True for home, False for away.
            GameOfficialArea.SetCommercialPermit(report.HomeTeam.CommercialPermit, True)
            GameOfficialArea.SetCommercialPermit(report.AwayTeam.CommercialPermit, False)

            GameOfficialArea.DrawInterface(False)

            ' -------------------------------
            ' --- LIVE SITUATION    ---------
            ' -------------------------------
            txtComments.Text = report.gamedata.comment
            ' Live time is restored from the stored text of the report parameter, while the phase
            ' menu items further down pass the session's report instead.
            Session.Current.LiveSituation.SetCurrentGameTimeAsText(report.gamedata.currentGameTimeAsText, report, True)


            ' Actual times are copied as stored. Each B/E pair holds begin and end for periods 1
            ' to 3, overtime, and the game-winning-shot phase.
            txtGameHasStarted.Text = report.gamedata.RealGameStart
            txtGameHasEnded.Text = report.gamedata.RealGameEnd

            txtB1.Text = report.gamedata.RealStart1
            txtE1.Text = report.gamedata.RealEnd1

            txtB2.Text = report.gamedata.RealStart2
            txtE2.Text = report.gamedata.RealEnd2

            txtB3.Text = report.gamedata.RealStart3
            txtE3.Text = report.gamedata.RealEnd3

            txtBOT.Text = report.gamedata.RealStartOT
            txtEOT.Text = report.gamedata.RealEndOT

            txtBGWS.Text = report.gamedata.RealStartGWS
            txtEGWS.Text = report.gamedata.RealEndGWS


            ' ----------------------------------------------------
            ' ---   G A M E    W I N N I N G    S H O T S   ------
            ' ----------------------------------------------------

            Dim cntHome As Integer = 0
            ' Running shootout goals per side, used to print the score after each shot.
            Dim cntAway As Integer = 0

            ' Clearing first keeps repeated populating from appending a second copy of the shots.
            dgvGWS2.Rows.Clear()


            ' Shots are taken in list order, and a counter is raised before its row is added, so
            ' each row shows the score after that shot. Home scores, away scores, home misses
            ' gives 1:0, 1:1, 1:1 with ':' as separator.
            For Each shot In report.gameWinningShots
                If shot.isHomeTeam Then
                    If shot.hasScored Then cntHome += 1
                    ' Columns are home result, home shooter, goalie, away shooter, away result,
                    ' score. A home row leaves the away shooter empty and the away result "0", and
                    ' an away row mirrors this, so the goalie column is shared by both sides.
                    dgvGWS2.Rows.Add(New Object() {BooleanToString(shot.hasScored), shot.player.ToString, shot.goalie.ToString, "", "0", String.Join(Session.Current.Settings.SETT_SEPARATOR_CHAR, cntHome, cntAway)})
                Else
                    If shot.hasScored Then cntAway += 1
                    dgvGWS2.Rows.Add(New Object() {"0", "", shot.goalie.ToString, shot.player.ToString, BooleanToString(shot.hasScored), String.Join(Session.Current.Settings.SETT_SEPARATOR_CHAR, cntHome, cntAway)})
                End If
            Next

            ' Recalculating after the fill makes the summary, goalie records and the shots and
            ' faceoff labels reflect the report just loaded. Passing Nothing is harmless because
            ' the handler ignores its arguments.
            ReCalcMenuItem_Click(Nothing, Nothing)

            RosterGridTeamA.ResetCellStyle()
            RosterGridTeamB.ResetCellStyle()

            ' The checkbox follows the session's report, not the report parameter.
            If Session.Current.Data.Gamereport.supplementaryReports.Count > 0 Then
                cbxRefereeNotes.Checked = True
            Else
                cbxRefereeNotes.Checked = False
            End If
        Finally
            ' The True argument is passed on every exit path, including when an exception leaves
            ' the Try.
            ControlHelper.ResumeDrawing(Me, True)
        End Try

    End Sub


    ''' <summary>
    ''' Converts a shot result into the "1"/"0" text that the shootout grid cells hold.
    ''' </summary>
    Function BooleanToString(value As Boolean) As String
        If value = True Then Return "1"
        Return "0"
    End Function

    ''' <summary>
    ''' Turns a typed clock value into total seconds. After ReturnNumbersOnly, the last two
    ''' characters are seconds and anything before them is minutes; an empty result has no matching
    ''' length and returns 0.
    ''' </summary>
    Function getSecFromTimeAbs(zeit As String) As Integer

        zeit = ReturnNumbersOnly(zeit)
        Dim iminutes As Integer = 0
        Dim isekunden As Integer = 0


        ' One or two characters are all seconds: a reduced value of 45 gives 45 seconds.
        If (zeit.Length = 1) Then
            isekunden = Int(zeit)
        End If

        If (zeit.Length = 2) Then
            isekunden = Int(zeit)
        End If

        ' Three characters mean one minute digit: 930 gives 9*60+30 = 570.
        If (zeit.Length = 3) Then
            iminutes = Int(zeit.Substring(0, 1))
            isekunden = Int(zeit.Substring(1, 2))
        End If

        ' Minutes are not capped: 1234 gives 12*60+34 = 754, and 10500 gives 105*60 = 6300.
        If (zeit.Length >= 4) Then
            iminutes = Int(zeit.Substring(0, zeit.Length - 2))
            isekunden = Int(zeit.Substring(zeit.Length - 2, 2))
        End If

        ' Seconds above 59 are not carried over, so 199 gives 1*60+99 = 159.
        Return iminutes * 60 + isekunden
    End Function

    ''' <summary>
    ''' Runs QuickFunctions.Close on the form before opening the filled report view, as the
    ''' empty-report menu item also does.
    ''' </summary>
    Private Sub PrintGameReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintGameReportToolStripMenuItem.Click

        egreplibUI.QuickFunctions.Close(Me)


        ShowFilledGameReport("")

    End Sub


    ''' <summary>
    ''' Also called directly with Nothing arguments from PopulateFormFieldsFromGamereport and
    ''' RecalculateDataToolStripMenuItem_Click, so it must not depend on sender or e.
    ''' </summary>
    Sub ReCalcMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReCalcMenuItem.Click
        recalculateData()
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is an Object. Null, empty, non-numeric and
    ''' out-of-Int32-range text all give 0 through the catch; " 7 " gives 7, "7a" gives 0.
    ''' </summary>
    Public Function GetIntegerValueFromCellValue(cellValue As String)
        If String.IsNullOrEmpty(cellValue) Then Return 0
        Dim intValue As Object
        Try
            intValue = Convert.ToInt32(cellValue.Trim)
        Catch ex As Exception
            Return 0
        End Try
        Return intValue

    End Function

    ''' <summary>
    ''' The order matters: RecalcIndividualSoGAndFaceoffs reads gspGameSummary.TotalShotsOnGoal, so
    ''' the summary must recalculate first for that label to be current.
    ''' </summary>
    Sub recalculateData()


        gspGameSummary.Recalculate()

        AutoGKrecords()

        RecalcIndividualSoGAndFaceoffs()
    End Sub

    ''' <summary>
    ''' The summary panel asks the form for its data, and it is answered from the session's report,
    ''' not from the report passed to SetGameReport.
    ''' </summary>
    Private Sub HandleFetchGoalsAndPenaltiesEvent(sender As Object, args As FetchGoalsAndPenaltiesEventArgs) Handles gspGameSummary.FetchGoalsAndPenalties
        args.Goals = Session.Current.Data.Gamereport.goals
        args.Penalties = Session.Current.Data.Gamereport.penalties
    End Sub

    ''' <summary>
    ''' The rosters come from the same session report, so they match the goals and penalties handed
    ''' over above.
    ''' </summary>
    Private Sub HandleRostersEvent(sender As Object, args As FetchRostersEventArgs) Handles gspGameSummary.FetchRosters
        args.HomePlayers = Session.Current.Data.Gamereport.playersHome
        args.AwayPlayers = Session.Current.Data.Gamereport.playersAway
    End Sub

    ''' <summary>
    ''' A time picked in the summary panel becomes the live game time in MM:SS form.
    ''' </summary>
    Private Sub HandleLivetimeChangeEvent(sender As Object, args As ChangeLivetimeEventArgs) Handles gspGameSummary.ChangeLivetime
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(args.Gametime.MMSS, False)
    End Sub

    ''' <summary>
    ''' This handler subscribes to the same ChangeLivetime event with the same body, so each raise
    ''' of that event sets the live time twice.
    ''' </summary>
    Private Sub HandleImportEvent(sender As Object, args As ChangeLivetimeEventArgs) Handles gspGameSummary.ChangeLivetime
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(args.Gametime.MMSS, False)

    End Sub

    ''' <summary>
    ''' The error-check list is replaced, not appended to, so only the log of the latest import
    ''' stays visible.
    ''' </summary>
    Private Sub HandleImportSavesFromEgaEvent(sender As Object, args As ImportSavesFromEgaEventArgs) Handles gspGameSummary.ImportSavesFromEga
        lisErrorCheckLog.Items.Clear()

        For Each entry In args.Log
            lisErrorCheckLog.Items.Add(entry)

        Next

    End Sub

    ''' <summary>
    ''' Sums per-player shots and faceoffs, counting only players whose JerseyNumberInt is above 0,
    ''' so entries without a positive number never contribute.
    ''' </summary>
    Private Sub RecalcIndividualSoGAndFaceoffs()
        Dim tmpsogHome = Session.Current.Data.Gamereport.playersHome.
                Where(Function(x) x.JerseyNumberInt > 0).
                Sum(Function(x) x.shotsOnGoal)

        Dim tmpsogAway = Session.Current.Data.Gamereport.playersAway.
                Where(Function(x) x.JerseyNumberInt > 0).
                Sum(Function(x) x.shotsOnGoal)

        ' Home players with 3, 2 and 0 shots and away players with 4 give 5:4 with ':' as
        ' separator. The label sits beside the summary total on the next line, so the two counts
        ' can be compared.
        lblSoGIndividual.Text = String.Format("{0}{1}{2}", tmpsogHome, Session.Current.Settings.SETT_SEPARATOR_CHAR, tmpsogAway)

        ' TotalShotsOnGoal is assigned to Text through implicit conversion, read after the
        ' summary's recalculation in recalculateData.
        lblSoGSummary.Text = Me.gspGameSummary.TotalShotsOnGoal

        Dim homeFaceoffsWon = Session.Current.Data.Gamereport.playersHome.
               Where(Function(x) x.JerseyNumberInt > 0).
               Sum(Function(x) x.faceoffSuccess)
        Dim homeFaceoffsTaken = Session.Current.Data.Gamereport.playersHome.
               Where(Function(x) x.JerseyNumberInt > 0).
               Sum(Function(x) x.faceoffOpp)

        ' Losses are derived, not stored: 12 faceoffs taken and 7 won give 5 lost, shown as 7:5.
        ' The result goes negative if stored successes exceed attempts.
        Dim homeFaceoffsLost = homeFaceoffsTaken - homeFaceoffsWon

        Dim awayFaceoffsWon = Session.Current.Data.Gamereport.playersAway.
               Where(Function(x) x.JerseyNumberInt > 0).
               Sum(Function(x) x.faceoffSuccess)
        Dim awayFaceoffsTaken = Session.Current.Data.Gamereport.playersAway.
               Where(Function(x) x.JerseyNumberInt > 0).
               Sum(Function(x) x.faceoffOpp)

        Dim awayFaceoffsLost = awayFaceoffsTaken - awayFaceoffsWon
        lblFaceoffsWLHome.Text = String.Format("{0}{1}{2}", homeFaceoffsWon, Session.Current.Settings.SETT_SEPARATOR_CHAR, homeFaceoffsLost)
        lblFaceoffsWLAway.Text = String.Format("{0}{1}{2}", awayFaceoffsWon, Session.Current.Settings.SETT_SEPARATOR_CHAR, awayFaceoffsLost)

    End Sub

    Private Sub ContextMenuStrip2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ContextMenuStrip2.MouseClick
        ' The name of the control that opened the menu is lowercased, so the match ignores case.
        ' Only the goalie records grid triggers an action; every other source does nothing.
        Dim controlname As String = ContextMenuStrip2.SourceControl.Name.ToString.ToLower
        Select Case controlname
            Case "dgvgkrecords"
                AutoGKrecords()
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Two Control releases less than 250 ms apart start or stop the stopwatch, if manual timing is
    ''' checked in the menu. Releases at 0 ms and 180 ms toggle it; releases at 0 ms and 300 ms do
    ''' not.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        Dim ctrlPressed As Boolean = False
        Dim nothingElsePressed As Boolean = False

        If e.KeyCode = Keys.ControlKey Then
            Dim tmpnow = DateTime.Now
            If (tmpnow - Me.lastTimeControlWasPressed).TotalMilliseconds < 250 Then
                If ManualTimingWithCTRLDoubleclickToolStripMenuItem.Checked = True Then
                    ' TryCast yields Nothing for any other game time provider, so the double tap
                    ' then does nothing.
                    Dim tmpgpStopWatch = TryCast(Session.Current.GametimeProvider, StopwatchGametimeProvider)
                    If tmpgpStopWatch IsNot Nothing Then tmpgpStopWatch.DoStartStop()
                End If
            End If
            ' The timestamp is updated on every Control release, whether or not it toggled, so a
            ' third quick tap pairs with the second.
            Me.lastTimeControlWasPressed = DateTime.Now
        End If

        ' F11 and F12 add one shot on goal for home or away, whatever modifier keys are held.
        If e.KeyCode = Keys.F11 Then gspGameSummary.IncreaseSogHome()
        If e.KeyCode = Keys.F12 Then gspGameSummary.IncreaseSogAway()

    End Sub

    ''' <summary>
    ''' Creates the autosave folder if missing and moves top-level XML autosaves older than 14 days
    ''' to the recycle bin. Any exception ends the loop, so the remaining files wait until the next
    ''' start.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            Dim tmpstrPath = Path.Combine(Application.StartupPath, "autosave")

            If (Not Directory.Exists(tmpstrPath)) Then Directory.CreateDirectory(tmpstrPath)

            Dim files As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(tmpstrPath, FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
            For Each foundFile As String In files
                Dim fi = My.Computer.FileSystem.GetFileInfo(foundFile)
                Dim lastWritten As Date = fi.LastWriteTime
                ' DateDiff with DateInterval.Day counts calendar-day boundaries, not 24-hour
                ' spans. A file written late on the 1st has a difference of 15 on the 16th, so it
                ' is removed that day.
                If DateDiff(DateInterval.Day, lastWritten, DateTime.Now) > 14 Then
                    My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                End If


            Next
        Catch ex As System.Exception
            Dim f As New MessageForm()
            f.SetOperationMode("No autosaves found (ERROR 3333)", "EGREP", MessageFormButtonOptions.OkOnly, "", "")
            Dim result = f.ShowDialog()

        End Try

    End Sub

    ''' <summary>
    ''' Loads the admin leagues and hides the statistics tab when there are none, wires the
    ''' handlers, and sizes the main panel to the form width minus the right tab and 10 pixels.
    ''' Splitters are set only when the user-options file exists.
    ''' </summary>
    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown


        LoadAdminModeLeagues()
        If IsNothing(Session.Current.AdminModeLeagues) OrElse
           Session.Current.AdminModeLeagues.Count = 0 Then tabBottom.TabPages.Remove(tabStats)

        Me.SetHandlers()

        Me.pPELROMEX.Width = Me.Width - Me.tabRight.Width - 10

        Dim tmpuserFile As String = Path.Combine(Application.StartupPath, "userOptions.dat")

        If File.Exists(tmpuserFile) Then

            Dim data = System.IO.File.ReadAllText(tmpuserFile)
            Dim userData As EgrepUserOptions = JsonConvert.DeserializeObject(Of EgrepUserOptions)(data)
            ' Defaults come first: 40 percent of the panel width for both team splitters, half
            ' width for each goals/penalties splitter. A panel 1005 pixels wide gives 402.
            SplitContainer1.SplitterDistance = Me.pPELROMEX.Width * 0.4
            SplitContainer2.SplitterDistance = Me.pPELROMEX.Width * 0.4
            spcGoPeHome.SplitterDistance = Me.spcGoPeHome.Width / 2
            spcGoPeAway.SplitterDistance = Me.spcGoPeAway.Width / 2
            Try
                ' Each stored value sits in its own Try, because SplitterDistance throws when the
                ' value falls outside the container's allowed range. A bad value keeps that
                ' splitter's default without stopping the others, and 0 or less means no saved
                ' value.
                If userData.TeamSplitterDistance > 0 Then SplitContainer1.SplitterDistance = userData.TeamSplitterDistance
            Catch ex As Exception

            End Try
            Try
                ' Both team splitters take the same stored TeamSplitterDistance, so they stay
                ' aligned.
                If userData.TeamSplitterDistance > 0 Then SplitContainer2.SplitterDistance = userData.TeamSplitterDistance
            Catch ex As Exception

            End Try
            Try
                If userData.HomeSplitterDistance > 0 Then spcGoPeHome.SplitterDistance = userData.HomeSplitterDistance
            Catch ex As Exception

            End Try

            Try
                If userData.AwaySplitterDistance > 0 Then spcGoPeAway.SplitterDistance = userData.AwaySplitterDistance
            Catch ex As Exception

            End Try

        End If
    End Sub


    Private Sub RecalculateDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecalculateDataToolStripMenuItem.Click
        ReCalcMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Asks the user to confirm a goalie change, with a caption of first name, last name and jersey
    ''' such as "first last  #30". Only Yes returns True; No or closing the dialog returns False.
    ''' </summary>
    Private Function GKChangeMessageBox(gk As Gamereport.clsSinglePlayer) As Boolean
        Dim tmpCaption As String = String.Format("{0} {1}  #{2}", gk.firstName, gk.lastName, gk.JerseyNumberInt)
        Dim f As New MessageForm()
        f.SetOperationMode(tmpCaption, langData("489"), MessageFormButtonOptions.YesNo, langData("506"), langData("505"))
        Dim result = f.ShowDialog()

        If result = DialogResult.Yes Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Runs QuickFunctions.Close on the form before showing the blank report.
    ''' </summary>
    Private Sub ShowEmptyHTMLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowEmptyHTMLToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)

        ShowEmptyGameReport()
    End Sub

    ''' <summary>
    ''' Each phase item below writes a fixed phase token through the live situation into the
    ''' session's report. The tokens are distinct strings, such as START-1 or END-OVT, so the items
    ''' differ only in the token they send.
    ''' </summary>
    Private Sub AufwärmphasevorDemSpielToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AufwärmphasevorDemSpielToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("WARM-UP", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub KurzVorSpielbeginnToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles KurzVorSpielbeginnToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("PRE-GAME", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Beginn1HälfteDrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Beginn1HälfteDrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-1", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Beginn2HälfteDrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Beginn2HälfteDrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-2", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Beginn3DrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Beginn3DrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-3", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Beginn4ViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Beginn4ViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-4", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub BeginnOvertimeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BeginnOvertimeToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-OVT", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub BeginnPenaltyschießenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BeginnPenaltyschießenToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-PS", Session.Current.Data.Gamereport, True)
    End Sub


    Private Sub Ende1HälfteDrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Ende1HälfteDrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-1", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Ende2HälfteDrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Ende2HälfteDrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-2", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Ende3DrittelViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Ende3DrittelViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-3", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub Ende4ViertelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Ende4ViertelToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-4", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub EndeOvertimeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EndeOvertimeToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-OVT", Session.Current.Data.Gamereport, True)
    End Sub

    Private Sub EndeDesSpielsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EndeDesSpielsToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-GAME", Session.Current.Data.Gamereport, True)
    End Sub

    ''' <summary>
    ''' An unscheduled interruption is recorded with its own BREAK token rather than as a period
    ''' start or end.
    ''' </summary>
    Private Sub AusserordentlicheUnterbrechungToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AusserordentlicheUnterbrechungToolStripMenuItem.Click
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("BREAK", Session.Current.Data.Gamereport, True)
    End Sub

    ''' <summary>
    ''' The tab is titled with the game number, or with language text 64 while the number is empty.
    ''' </summary>
    Private Sub txtGameNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtGameNo.TextChanged
        If txtGameNo.Text = "" Then
            Me.tabGameInfo.Text = langData("64")
        Else
            Me.tabGameInfo.Text = txtGameNo.Text
        End If
    End Sub

    ''' <summary>
    ''' Runs QuickFunctions.Close on the form, downloads with DoLos6Download, and only after that
    ''' builds the announcer text.
    ''' </summary>
    Private Sub GameReportDownloadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GameReportDownloadToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)
        DoLos6Download()
        BuildAnnouncerText()
    End Sub

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
    End Sub
    Private Sub dgvTeamA_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub
    Private Sub dgvTeamB_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)

    End Sub

End Class
