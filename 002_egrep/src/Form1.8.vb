' Handles part of the main form's work: sending penalty, period and time-correction commands to
' the timing beacon server through wskClient, and keeping team colors in step across the grids,
' headers and the game report held in Session.Current. Each sender checks the connection first and
' shows a modal message instead of sending when it is down. The penalty presets and txtNewPen feed
' the penalty command, and the stats button turns the report's penalties and goals into powerplay,
' penalty-kill, lead-time and strength-situation rows. A timer flags a stale live time and writes
' a timestamped XML autosave, and the ruleset dialog and upcount menu rebuild the stopwatch's
' timing ruleset from the settings.
Imports System.Data.SqlClient
Imports System.IO
Imports egreplibUI.ColorSelectorHelper
Imports egrepLIB.beacon
Imports e_grep.Gamereport

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a position key to its beacon command and appends the text unchanged, so G2 with "0200"
    ''' sends "/setpeng2 0200". Any key other than H1, H2, G1 or G2 leaves cmd empty and nothing is
    ''' sent.
    ''' </summary>
    Private Sub SendPenaltyCommand(position As String, mmss As String)
        ' Without a live connection the user gets a modal notice and the method returns before any
        ' command is built.
        If wskClient.State <> Winsock_Orcas.WinsockStates.Connected Then
            Dim frm As New ui.Forms.MessageForm()
            frm.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #4051)", "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
            Dim result As DialogResult = frm.ShowDialog()
            Return
        End If


        Dim cmd As String = ""
        Select Case position
            Case "H1"
                cmd = "/setpenh1 " & mmss
            Case "H2"
                cmd = "/setpenh2 " & mmss
            Case "G1"
                cmd = "/setpeng1 " & mmss
            Case "G2"
                cmd = "/setpeng2 " & mmss
        End Select

        If cmd <> "" Then
            wskClient.Send(cmd)
        End If
    End Sub

    ''' <summary>
    ''' Sends "/period " followed by the period text, for example "/period 3", only while the beacon
    ''' connection is up.
    ''' </summary>
    Private Sub SendPeriodCommand(period As String)
        If wskClient.State <> Winsock_Orcas.WinsockStates.Connected Then
            Dim frm As New ui.Forms.MessageForm()
            frm.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #4071)", "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
            Dim result As DialogResult = frm.ShowDialog()
            Return
        End If


        Dim cmd As String = ""
        cmd = "/period " & period

        If cmd <> "" Then
            wskClient.Send(cmd)
        End If
    End Sub

    Private Sub numPeriod_ValueChanged(sender As Object, e As EventArgs) Handles numPeriod.ValueChanged
        ' The designer's start value is set before the window exists and is not sent. The send is
        ' posted: a message box opened inside the spinner's click would keep the spinner repeating.
        Dim period As String = numPeriod.Value.ToString()
        If Me.Created Then Me.BeginInvoke(New MethodInvoker(Sub() SendPeriodCommand(period)))
    End Sub

    ''' <summary>
    ''' The correction is sent as a signed millisecond count, so minus one minute goes out as
    ''' "/corrtime -60000".
    ''' </summary>
    Private Sub SendTimeCorrectionCommand(correctionMs As Integer)
        If wskClient.State <> Winsock_Orcas.WinsockStates.Connected Then
            Dim frm As New ui.Forms.MessageForm()
            frm.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #4083)", "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
            Dim result As DialogResult = frm.ShowDialog()
            Return
        End If

        Dim cmd As String = ""
        cmd = "/corrtime " & correctionMs.ToString()

        If cmd <> "" Then
            wskClient.Send(cmd)
        End If
    End Sub


    ''' <summary>
    ''' Expects sender to be a Label whose Tag holds the position key; CType throws for any other
    ''' control, and a Tag outside the four keys sends nothing. The penalty time comes from
    ''' txtNewPen as it currently reads.
    ''' </summary>
    Private Sub penaltyDblClick(sender As Object, e As MouseEventArgs)

        Dim lbl As Label = CType(sender, Label)
        Select Case lbl.Tag.ToString()
            Case "H1"
                SendPenaltyCommand("H1", txtNewPen.Text)
            Case "H2"
                SendPenaltyCommand("H2", txtNewPen.Text)
            Case "G1"
                SendPenaltyCommand("G1", txtNewPen.Text)
            Case "G2"
                SendPenaltyCommand("G2", txtNewPen.Text)
        End Select


    End Sub


    ''' <summary>
    ''' The preset buttons write four-digit minutes-and-seconds values into txtNewPen, which then
    ''' recolors itself through txtNewPen_TextChanged.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        txtNewPen.Text = "0000"
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        txtNewPen.Text = "0200"
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        txtNewPen.Text = "0500"
    End Sub


    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        txtNewPen.Text = "0400"
    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        txtNewPen.Text = "1000"
    End Sub

    ''' <summary>
    ''' Left click sets the clock back one second and right click one minute; any other button still
    ''' sends a correction of 0.
    ''' </summary>
    Private Sub Label26_MouseUp(sender As Object, e As MouseEventArgs) Handles Label26.MouseUp
        Dim correctionMs As Integer = 0
        If e.Button = MouseButtons.Left Then correctionMs = -1000
        If e.Button = MouseButtons.Right Then correctionMs = -60000
        SendTimeCorrectionCommand(correctionMs)
    End Sub

    ''' <summary>
    ''' Mirror of Label26_MouseUp: left click adds 1000 ms and right click 60000 ms, while other
    ''' buttons send 0.
    ''' </summary>
    Private Sub Label27_MouseUp(sender As Object, e As MouseEventArgs) Handles Label27.MouseUp
        Dim correctionMs As Integer = 0
        If e.Button = MouseButtons.Left Then correctionMs = 1000
        If e.Button = MouseButtons.Right Then correctionMs = 60000
        SendTimeCorrectionCommand(correctionMs)
    End Sub

    ''' <summary>
    ''' Cutting the text to four characters raises TextChanged again; on that second pass the length
    ''' is 4, so it stops there. "0000" shows red on white text, "0200" white, and anything else,
    ''' partial input included, yellow.
    ''' </summary>
    Private Sub txtNewPen_TextChanged(sender As Object, e As EventArgs) Handles txtNewPen.TextChanged
        If txtNewPen.Text.Length > 4 Then txtNewPen.Text = txtNewPen.Text.Substring(0, 4)
        Select Case txtNewPen.Text
            Case "0000"
                txtNewPen.BackColor = Color.Red
                txtNewPen.ForeColor = Color.White
            Case "0200"
                txtNewPen.BackColor = Color.White
                txtNewPen.ForeColor = Color.Black
            Case Else
                txtNewPen.BackColor = Color.Yellow
                txtNewPen.ForeColor = Color.Black
        End Select
    End Sub

    ''' <summary>
    ''' Each team color property stores its value and pushes it straight into the matching team
    ''' header and the game summary, so assigning the property is enough to keep those two controls
    ''' current.
    ''' </summary>
    Private Property ColorHomeFG As System.Drawing.Color
        Get
            Return _ColorHomeFG
        End Get
        Set(value As Color)
            _ColorHomeFG = value
            theadTeamA.TeamForeColor = value
            gspGameSummary.ColorHomeFG = value
        End Set
    End Property
    Private Property ColorHomeBG As System.Drawing.Color
        Get
            Return _ColorHomeBG
        End Get
        Set(value As Color)
            _ColorHomeBG = value
            theadTeamA.TeamBackColor = value
            gspGameSummary.ColorHomeBG = value
        End Set
    End Property
    Private Property ColorAwayFG As System.Drawing.Color
        Get
            Return _ColorAwayFG
        End Get
        Set(value As Color)
            _ColorAwayFG = value
            theadTeamB.TeamForeColor = value
            gspGameSummary.ColorAwayFG = value
        End Set
    End Property

    Private Property ColorAwayBG As System.Drawing.Color
        Get
            Return _ColorAwayBG
        End Get
        Set(value As Color)
            _ColorAwayBG = value
            theadTeamB.TeamBackColor = value
            gspGameSummary.ColorAwayBG = value
        End Set
    End Property

    ''' <summary>
    ''' Both color events update the colors first and then rebuild the announcer text, so the text
    ''' is built with the new colors already stored.
    ''' </summary>
    Private Sub TeamColorChooser1_HomeTeamColorChanged(sender As Object, e As egreplibUI.TeamColorChooserEventArgs) Handles TeamColorChooser1.HomeTeamColorChanged
        ChangeTeamColor(True, e.ForeColor, e.BackColor)
        BuildAnnouncerText()
    End Sub

    Private Sub TeamColorChooser1_AwayTeamColorChanged(sender As Object, e As egreplibUI.TeamColorChooserEventArgs) Handles TeamColorChooser1.AwayTeamColorChanged
        ChangeTeamColor(False, e.ForeColor, e.BackColor)
        BuildAnnouncerText()
    End Sub


    ''' <summary>
    ''' Sets the chosen team's colors through the properties, then copies their red, green and blue
    ''' parts into the game report; the alpha channel is not stored. The grids are refreshed with
    ''' both teams' colors whichever team changed, because the penalty and roster grids take all
    ''' four colors.
    ''' </summary>
    Private Sub ChangeTeamColor(isHome As Boolean, foreColor As Color, backColor As Color)
        If (isHome) Then
            ColorHomeFG = foreColor
            ColorHomeBG = backColor

            Session.Current.Data.Gamereport.HomeTeam.colorBGred = ColorHomeBG.R
            Session.Current.Data.Gamereport.HomeTeam.colorBGgreen = ColorHomeBG.G
            Session.Current.Data.Gamereport.HomeTeam.colorBGblue = ColorHomeBG.B
            Session.Current.Data.Gamereport.HomeTeam.colorFGred = ColorHomeFG.R
            Session.Current.Data.Gamereport.HomeTeam.colorFGgreen = ColorHomeFG.G
            Session.Current.Data.Gamereport.HomeTeam.colorFGblue = ColorHomeFG.B
        Else
            ColorAwayFG = foreColor
            ColorAwayBG = backColor

            Session.Current.Data.Gamereport.AwayTeam.colorBGred = ColorAwayBG.R
            Session.Current.Data.Gamereport.AwayTeam.colorBGgreen = ColorAwayBG.G
            Session.Current.Data.Gamereport.AwayTeam.colorBGblue = ColorAwayBG.B
            Session.Current.Data.Gamereport.AwayTeam.colorFGred = ColorAwayFG.R
            Session.Current.Data.Gamereport.AwayTeam.colorFGgreen = ColorAwayFG.G
            Session.Current.Data.Gamereport.AwayTeam.colorFGblue = ColorAwayFG.B
        End If


        GoalGridHome.SetTeamColor(ColorHomeBG, ColorHomeFG)
        GoalGridAway.SetTeamColor(ColorAwayBG, ColorAwayFG)

        PenaltyGridHome.SetTeamColor(ColorHomeBG, ColorHomeFG, ColorAwayBG, ColorAwayFG)
        PenaltyGridAway.SetTeamColor(ColorHomeBG, ColorHomeFG, ColorAwayBG, ColorAwayFG)

        RosterGridTeamA.SetTeamColor(ColorHomeBG, ColorHomeFG, ColorAwayBG, ColorAwayFG)
        RosterGridTeamB.SetTeamColor(ColorHomeBG, ColorHomeFG, ColorAwayBG, ColorAwayFG)
    End Sub

    ''' <summary>
    ''' Searches home players first, then away players, and returns the first whose playerid
    ''' matches; if an id appears in both lists the home player wins, and Nothing comes back when
    ''' none match.
    ''' </summary>
    Public Function FindPlayerInMyGame(suchID As Integer) As Gamereport.clsSinglePlayer
        For Each spl As Gamereport.clsSinglePlayer In Session.Current.Data.Gamereport.playersHome
            If spl.playerid = suchID Then Return spl
        Next

        For Each spl As Gamereport.clsSinglePlayer In Session.Current.Data.Gamereport.playersAway
            If spl.playerid = suchID Then Return spl
        Next

        Return Nothing
    End Function

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' The text in txtAbsoluteTime is handed over as a minutes-and-seconds value for the
        ' current game time.
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(txtAbsoluteTime.Text, True)
    End Sub


    Private Sub QuickLineupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuickLineupToolStripMenuItem.Click
        egreplibUI.QuickFunctions.Close(Me)
        ShowQuickLineup()
    End Sub

    Private Sub ShowQuickLineup()
        ' The lineup dialog needs both team names, so nothing opens until both are set.
        If IsNothing(Session.Current.Data.Gamereport.HomeTeam.teamName) OrElse IsNothing(Session.Current.Data.Gamereport.AwayTeam.teamName) Then Return


        Dim frm As New ui.Forms.LineupForm()
        frm.InitGrid(ColorHomeBG, ColorHomeFG, ColorAwayBG, ColorAwayFG)
        frm.SetValues(Session.Current)
        frm.ShowDialog()

        Dim homeGoalie As Object = (From sp As clsSinglePlayer In Session.Current.Data.Gamereport.playersHome
                                   Where sp.LineupLine = 1 And sp.JerseyNumberInt > 0 And (sp.positionAsString = "G" Or sp.positionAsString = "GK")
                                   Select sp.playerJerseyNr).FirstOrDefault

        Dim awayGoalie As Object = (From sp As clsSinglePlayer In Session.Current.Data.Gamereport.playersAway
                                   Where sp.LineupLine = 1 And sp.JerseyNumberInt > 0 And (sp.positionAsString = "G" Or sp.positionAsString = "GK")
                                   Select sp.playerJerseyNr).FirstOrDefault

        SetStartingGoalkeepers(homeGoalie, awayGoalie)
    End Sub

    ''' <summary>
    ''' Double-clicking the log asks before clearing it, and only an explicit Yes empties the list.
    ''' </summary>
    Private Sub lisLog_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lisLog.MouseDoubleClick
        Dim abrage As DialogResult = Nothing
        abrage = MessageBox.Show("Do you really want to clear the log?", "Clear log", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If abrage = Windows.Forms.DialogResult.Yes Then
            lisLog.Items.Clear()
        End If
    End Sub

    Private Sub btnReloadStats_Click(sender As Object, e As EventArgs) Handles btnReloadStats.Click
        Dim report As Gamereport.CompleteGameReport = Session.Current.Data.Gamereport

        Dim p As New PowerplayAnalyzer.PowerplayCalculator
        Dim data As New QUAVEBEX.Code.EgrepGameDataPackage
        data.Penalties = Session.Current.Data.Gamereport.penalties
        data.Goals = Session.Current.Data.Gamereport.goals
        data.GameEndTime = IcehockeyHelper.GetGameEndTime(Session.Current.Data.Gamereport)

        ' Penalties, goals and the game end time are cleaned by CleanupUnnecessaryData before the
        ' calculator sees them.
        Dim clearData As PowerplayAnalyzer.GameDataPackage = QUAVEBEX.Code.PowerplayAnalyzerPrepare.CleanupUnnecessaryData(data)

        Dim pp As New PowerplayAnalyzer.PowerplayCalculationResult
        pp = p.Analyze(clearData.Penalties, clearData.Goals, clearData.GameEndTime)

        dgvStats.Rows.Clear()


        Dim tmpStrHome As String = String.Format("{0}/{1}", pp.HomeResult.PowerplaySuccesses, pp.HomeResult.PowerplayOpportunities)
        Dim tmpStrAway As String = String.Format("{0}/{1}", pp.AwayResult.PowerplaySuccesses, pp.AwayResult.PowerplayOpportunities)

        dgvStats.Rows.Add("PowerPlay", tmpStrHome, tmpStrAway)
        ' A team's penalty kill is built from the other side's powerplay: if away had 5
        ' opportunities and scored on 1, home's penalty kill reads "4/5".
        dgvStats.Rows.Add("PenaltyKill", String.Format("{0}/{1}", pp.AwayResult.PowerplayOpportunities - pp.AwayResult.PowerplaySuccesses, pp.AwayResult.PowerplayOpportunities), String.Format("{0}/{1}",
                                                                                                                                                                              pp.HomeResult.PowerplayOpportunities - pp.HomeResult.PowerplaySuccesses, pp.HomeResult.PowerplayOpportunities))
        dgvStats.Rows.Add("ShortHandedGoals", pp.HomeResult.ShortHandedGoals.ToString, pp.AwayResult.ShortHandedGoals.ToString)

        ' The formula object is run only for its effect on report; the next three rows read the
        ' home team's leading, tied and trailing seconds and format them with ":".
        Call New PPPKFormula(report, Session.Current.Settings.SETT_MINOR_MINUTES, Session.Current.Settings.SETT_MAJOR_MINUTES).calcLeadTrailTimes()
        dgvStats.Rows.Add(report.HomeTeam.teamShortName + " time leading", GameTime.SecToMMSS(report.HomeTeam.timeLeading, ":"))
        dgvStats.Rows.Add(report.HomeTeam.teamShortName + " time draw", GameTime.SecToMMSS(report.HomeTeam.timeTied, ":"))
        dgvStats.Rows.Add(report.HomeTeam.teamShortName + " time trailing", GameTime.SecToMMSS(report.HomeTeam.timeTrailing, ":"))

        For Each sit As PowerplayAnalyzer.GameSituationEssential In pp.GameSituations
            Dim siti As String = ""
            ' Strength is the away bench count minus the home bench count: away 2 and home 1 gives
            ' "HOME +1", away 0 and home 2 gives "HOME -2", and equal counts give "EVEN STRENGTH".
            If (sit.AwayTeamPlayersOnBench - sit.HomeTeamPlayersOnBench) = 0 Then
                siti = "EVEN STRENGTH"
            ElseIf (sit.AwayTeamPlayersOnBench - sit.HomeTeamPlayersOnBench) > 0 Then
                siti = String.Format("HOME +{0}", sit.AwayTeamPlayersOnBench - sit.HomeTeamPlayersOnBench)
            Else
                siti = String.Format("HOME {0}", sit.AwayTeamPlayersOnBench - sit.HomeTeamPlayersOnBench)
            End If
            dgvStats.Rows.Add(sit.StartTime.ToMMSS(""), sit.EndTime.ToMMSS(""), siti)
        Next

    End Sub

    Private Sub ResortgoalsAndPenaltiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResortgoalsAndPenaltiesToolStripMenuItem.Click
        ' The first argument is True for the home grids and False for the away grids.
        GoalGridHome.ReloadGoalsList(True)
        GoalGridAway.ReloadGoalsList(False)
        PenaltyGridHome.ReloadPenaltiesList(True)
        PenaltyGridAway.ReloadPenaltiesList(False)
    End Sub

    ''' <summary>
    ''' Runs on each timer tick and does nothing until a session exists.
    ''' </summary>
    Private Sub timTimer_Tick(sender As Object, e As EventArgs) Handles timTimer.Tick
        'check for recent announcer activity
        If (Session.Current Is Nothing) Then Return

        ' Under two whole minutes since the last live-time change the value shows white; from two
        ' on it turns orange and lblLastUpdate shows the age, for example "updated ~3min". The
        ' label is left as it was while the value is fresh.
        Dim diffMins As Long = DateDiff(DateInterval.Minute, SETT_LAST_CHANGE_OF_LIVETIME, DateTime.Now)
        If diffMins < 2 Then
            lblLivetimeValue.BackColor = System.Drawing.Color.White
        Else
            lblLivetimeValue.BackColor = System.Drawing.Color.Orange
            lblLastUpdate.Text = (String.Format("updated ~{0}min", diffMins))
        End If


        Try
            ' The upload flag is cleared on every tick, before the autosave check, so it is
            ' cleared even when autosave is off.
            Session.Current.Settings.SETT_DO_UPLOAD = False

            ' Quick settings > Auto save (UseAutosave in userOptions.dat) switches the save off.
            If Not AutoSaveEach60SecondsToolStripMenuItem.Checked Then Return

            Dim startupPath As String = Application.StartupPath
            'check for autosave directory
            If Not Directory.Exists(startupPath + "\autosave") Then
                Directory.CreateDirectory(startupPath + "\autosave")
            End If

            'create backupfile name
            Dim currentTime As String = DateTime.Now.Year.ToString + "-" + DateTime.Now.Month.ToString("00") + "-" + DateTime.Now.Day.ToString("00") + "-" + DateTime.Now.Hour.ToString("00") + DateTime.Now.Minute.ToString("00") + DateTime.Now.Second.ToString("00")
            ' The name is year, two-digit month and two-digit day joined by hyphens, then hour,
            ' minute and second run together, so a save at 9:05:07 ends in "-090507.xml"; two
            ' saves in the same second share a name.
            Dim filename As String = startupPath + "\autosave\" + currentTime + ".xml"

            'save the current data to file
            SaveGameReport(filename, False)
        Catch ex As Exception
            ' Any failure in folder creation or saving is written to the log instead of being
            ' raised out of the timer.
            lisLog.Items.Add(String.Format("Autosave failed: {0}", ex.Message))
        End Try


    End Sub

    Private Sub SettingsDateiÄndernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsDateiÄndernToolStripMenuItem.Click
        ChangeGameRuleset()
    End Sub

    ''' <summary>
    ''' Loads the ruleset dialog from the current settings, shows it modally, then rebuilds the
    ''' stopwatch ruleset and the timeline bar from the settings.
    ''' </summary>
    Public Sub ChangeGameRuleset()
        My.Forms.GameRulesetForm.numPeriodNum.Value = Session.Current.Settings.PERIOD_NUM
        My.Forms.GameRulesetForm.numPeriodLength.Value = Session.Current.Settings.PERIOD_LENGTH

        ' OVT_NUM 0 means no overtime length, 1 a fixed length and 2 the same length with
        ' unlimited overtime checked; any other value leaves both overtime controls as they were.
        If Session.Current.Settings.OVT_NUM = 0 Then
            My.Forms.GameRulesetForm.numOTLength.Value = 0
            My.Forms.GameRulesetForm.cbxHasUnlimitedOT.Checked = False
        ElseIf Session.Current.Settings.OVT_NUM = 1 Then
            My.Forms.GameRulesetForm.numOTLength.Value = Session.Current.Settings.OVT_LENGTH
            My.Forms.GameRulesetForm.cbxHasUnlimitedOT.Checked = False
        ElseIf Session.Current.Settings.OVT_NUM = 2 Then
            My.Forms.GameRulesetForm.numOTLength.Value = Session.Current.Settings.OVT_LENGTH
            My.Forms.GameRulesetForm.cbxHasUnlimitedOT.Checked = True
        End If

        My.Forms.GameRulesetForm.SetGwsShots(Session.Current.Settings.GWS_SHOTS)

        My.Forms.GameRulesetForm.numMinor.Value = Session.Current.Settings.SETT_MINOR_MINUTES
        My.Forms.GameRulesetForm.numMajor.Value = Session.Current.Settings.SETT_MAJOR_MINUTES

        My.Forms.GameRulesetForm.ShowDialog()

        '------------------------------

        Dim newrule As New GametimeRuleset(Session.Current.Settings.PERIOD_NUM, Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60)
        StopwatchTimingController1.SetTimingRuleset(newrule, ClockIsUpcountToolStripMenuItem.Checked)
        InitializeTimeLineBar()
    End Sub

    Private Sub ClockIsUpcountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClockIsUpcountToolStripMenuItem.Click
        ' The menu's check state is saved to the settings first, then the ruleset is rebuilt with
        ' the same period and overtime values as ChangeGameRuleset; the timeline bar is not
        ' rebuilt here.
        Session.Current.Settings.SETT_TIME_UPCOUNT = ClockIsUpcountToolStripMenuItem.Checked

        Dim newrule As New GametimeRuleset(Session.Current.Settings.PERIOD_NUM, Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60)
        StopwatchTimingController1.SetTimingRuleset(newrule, ClockIsUpcountToolStripMenuItem.Checked)
    End Sub
End Class
