' Drives the live-game screen of the form. Period buttons, timeline clicks and clock events each
' turn into a new game-time value on Session.Current.LiveSituation, and
' PutCurrentLiveTimeOnTimeline maps such a value back onto TimelineBar. Goal and penalty changes
' recount the score, rebuild the supplementary reports, send changes to the server and redraw the
' announcer view. TimelineBar, Session.Current and LAST_HIGHLIGHT_PERIOD_CHANGE_STRING are the
' state these methods share. The remaining methods set up the data grids and handle shutdown,
' where the beacon connection is closed before the process exits.
Imports System.Threading
Imports complement.sync
Imports e_grep.ColorCollection
Imports e_grep.Comparison
Imports e_grep.Gamereport
Imports e_grep.Timing
Imports e_grep.ui.Controls.Goal
Imports e_grep.ui.Controls.GridDataMerge
Imports e_grep.ui.Controls.Timeline
Imports e_grep.ui.FormHelpers.Forms
Imports e_grep.ui.Forms
Imports e_grep.UpdateManager
Imports egreplib
Imports FontAwesome.Sharp
Imports SyveRa
Imports PowerplayAnalyzer

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clicked button's Tag is used as the game-time text and is applied with the flag True.
    ''' The sender must be a Button with a non-null Tag, or the cast or ToString throws.
    ''' </summary>
    Private Sub HandlePeriodButtonClick(sender As Object, e As EventArgs)
        Dim b As Button = CType(sender, Button)
        Session.Current.LiveSituation.SetCurrentGameTimeAsText(b.Tag.ToString(), Session.Current.Data.Gamereport, True)
    End Sub

    ''' <summary>
    ''' Builds a 180x40 flat icon button whose Tag holds tagString, which HandlePeriodButtonClick
    ''' reads back as the game-time text. No Click handler is attached here, so the caller must wire
    ''' it.
    ''' </summary>
    Private Function CreatePeriodButton(buttonText As String, tagString As String, icon As FontAwesome.Sharp.IconChar) As IconButton

        Dim button As New IconButton
        button.IconChar = icon
        button.Width = 180
        button.Height = 40
        button.IconSize = 24
        button.Text = buttonText
        button.Tag = tagString
        button.TextImageRelation = TextImageRelation.ImageBeforeText
        button.FlatStyle = FlatStyle.Flat
        button.FlatAppearance.MouseDownBackColor = Color.Gold
        button.FlatAppearance.MouseOverBackColor = Color.SkyBlue
        button.TextAlign = ContentAlignment.MiddleLeft
        button.ImageAlign = ContentAlignment.MiddleLeft
        button.Margin = New Padding(1)
        Return button
    End Function
    ''' <summary>
    ''' Returns a 2-pixel-high spacer with the same 180 width as the period buttons.
    ''' </summary>
    Private Function CreatePeriodPlaceholerPanel() As Panel
        Dim placeholder As New Panel
        placeholder.Height = 2
        placeholder.Width = 180
        Return placeholder
    End Function

    Private Sub HandleGoalChanged(sender As Object, e As GoalUpdateEventArgs)
        ' The score is recounted from the full goal list on every change, home first, so deletions
        ' are reflected too. For example, 3 home goals, 1 away goal and separator ":" give "3:1".
        Me.lblCurrentScore.Text = String.Format("{0}{1}{2}", Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = True).Count, Session.Current.Settings.SETT_SEPARATOR_CHAR, Session.Current.Data.Gamereport.goals.Where(Function(x) x.scoredByHomeTeam = False).Count)

        ' Only Added and Deleted events reach the server; any other event type only refreshes the
        ' score and the announcer view.
        If e.EventType = GoalUpdateType.Added Then GoalAddSendToServer(e)
        If e.EventType = GoalUpdateType.Deleted Then GoalDeleteSendToServer(e)

        BuildAnnouncerText()
    End Sub

    Private Sub HandlePenaltyChanged(sender As Object, e As PenaltyUpdateEventArgs)
        BuildAnnouncerText()
        Dim additionalPenaltyAdded As Boolean = False
        Dim additionalSubstituteAdded As Boolean = False

        ' Guest players are auto-filled only in IS_DEB mode, and only while the referee-notes box
        ' is unchecked.
        If Session.Current.Settings.IS_DEB Then
            If Not Me.cbxRefereeNotes.Checked Then
                SupplementaryReportAutoFill.AdditionalGuestPlayers()
            End If
        End If
        SupplementaryReportAutoFill.RemoveReports()
        SupplementaryReportAutoFill.PenaltyReport()  'must be invoked after the two other calls
        ' The box mirrors whether any supplementary report exists after regeneration. Once one
        ' exists, the next penalty change in IS_DEB mode skips the guest-player fill.
        Me.cbxRefereeNotes.Checked = Session.Current.Data.Gamereport.supplementaryReports.Any

        ' Only added penalties are sent; unlike goals, a deletion sends nothing.
        If e.EventType = PenaltyUpdateType.Added Then
            PenaltyAddSendToServer(e)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the announcer HTML from the session, using the font size from numAccouncerFontSize.
    ''' It replaces the tab's browser, or on Mono its text box, so repeated calls do not stack
    ''' controls.
    ''' </summary>
    Private Sub BuildAnnouncerText()
        ' Returns early while no session exists, because the HTML is built from Session.Current.
        If Session.Current Is Nothing Then Return

        Dim html As String = IcehockeyHelper.CreateAnnouncerHtml(Session.Current, Application.StartupPath, Convert.ToInt32(numAccouncerFontSize.Value))


        If Me.tabPageAnnouncer Is Nothing Then Return

        ' Only the first WebBrowser is removed and disposed before a new one is added.
        If Me.tabPageAnnouncer.Controls.OfType(Of WebBrowser).Count > 0 Then
            Dim b As WebBrowser = Me.tabPageAnnouncer.Controls.OfType(Of WebBrowser).First
            Me.tabPageAnnouncer.Controls.Remove(b)
            b.Dispose()
        End If

        ' Type.GetType("Mono.Runtime") resolves only when running under Mono, which is how that
        ' runtime is detected.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            ' Mono has no browser engine here: the announcer text is shown as plain text in the chosen size.
            For Each t As TextBox In Me.tabPageAnnouncer.Controls.OfType(Of TextBox).ToList()
                Me.tabPageAnnouncer.Controls.Remove(t)
                t.Dispose()
            Next
            Me.tabPageAnnouncer.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill,
                                             .Font = New Font(Me.Font.FontFamily, Convert.ToSingle(numAccouncerFontSize.Value)), .Text = GameReportPrintForm.HtmlAsText(html)})
            ' Returning here keeps any WebBrowser from being created under Mono.
            Return
        End If

        Dim wbAnnouncer As New WebBrowser
        wbAnnouncer.Dock = DockStyle.Fill
        ' Navigating to about:blank gives the control a document that Write then fills with the
        ' generated HTML.
        wbAnnouncer.Navigate("about:blank")
        wbAnnouncer.Document.Write(html)
        wbAnnouncer.Refresh(WebBrowserRefreshOption.Completely)

        Me.tabPageAnnouncer.Controls.Add(wbAnnouncer)
        wbAnnouncer.Focus()
    End Sub

    Private Sub InitializeTimeLineBar()
        Dim game As Gamereport.clsGamedata = Session.Current.Data.Gamereport.gamedata

        TimelineBar.PeriodCount = Session.Current.Settings.PERIOD_NUM
        ' Period length in seconds includes the extra seconds. For example, PERIOD_LENGTH 20 and
        ' PERIOD_LENGTH_ADDSEC 0 give 1200.
        TimelineBar.PeriodDurationSeconds = Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC

        ' Any OVT_NUM of 1 or more is shown as a single overtime part; a value of 0 or less is
        ' passed through as is.
        If Session.Current.Settings.OVT_NUM > 1 Then
            TimelineBar.OvertimeCount = 1
        ElseIf Session.Current.Settings.OVT_NUM >= 1 Then
            TimelineBar.OvertimeCount = 1
        Else
            TimelineBar.OvertimeCount = Session.Current.Settings.OVT_NUM
        End If

        TimelineBar.OvertimeDurationSeconds = Session.Current.Settings.OVT_LENGTH * 60

        ' A shootout part is shown only when GWS_SHOTS is positive.
        If Session.Current.Settings.GWS_SHOTS > 0 Then
            TimelineBar.HasShootout = True
        Else
            TimelineBar.HasShootout = False
        End If
    End Sub

    Private Sub PutCurrentLiveTimeOnTimeline(livetimeStr As String)
        Dim gt As GameTime
        Dim s As EgrepSettings = Session.Current.Settings
        ' Named phase markers are mapped straight to a timeline part.
        ' Numeric clock values and BREAK are placed by the period they fall in.
        If livetimeStr <> "BREAK" And Not IsNumeric(livetimeStr) Then
            gt = IcehockeyHelper.ConvertMMSS_String_ToGameTime(livetimeStr, Session.Current.Data.Gamereport.gamedata, getHighestGametimeValue())
            ' Named markers start their part at 0 seconds; only END-OT and END-OVT override this
            ' below.
            TimelineBar.SecondsInCurrentPart = 0

            Select Case livetimeStr
                Case "WARM-UP"
                    TimelineBar.ActivePart = TimelineParts.WarmUp
                    TimelineBar.ActivePartNumber = 0

                Case "PRE-GAME"
                    TimelineBar.ActivePart = TimelineParts.PreGame
                    TimelineBar.ActivePartNumber = 0

                ' START-n selects the game part with zero-based number n-1.
                Case "START-1"
                    TimelineBar.ActivePart = TimelineParts.GamePart
                    TimelineBar.ActivePartNumber = 0
                Case "START-2"
                    TimelineBar.ActivePart = TimelineParts.GamePart
                    TimelineBar.ActivePartNumber = 1
                Case "START-3"
                    TimelineBar.ActivePart = TimelineParts.GamePart
                    TimelineBar.ActivePartNumber = 2
                Case "START-4"
                    TimelineBar.ActivePart = TimelineParts.GamePart
                    TimelineBar.ActivePartNumber = 3
                Case "START-OT", "START-OVT"
                    TimelineBar.ActivePart = TimelineParts.OvertimePart
                    TimelineBar.ActivePartNumber = 0
                Case "START-PS", "START-GWS"
                    TimelineBar.ActivePart = TimelineParts.ShootoutPart
                    TimelineBar.ActivePartNumber = 0

                ' END-n selects the break after period n, again numbered from zero.
                Case "END-1"
                    TimelineBar.ActivePart = TimelineParts.GamePartBreak
                    TimelineBar.ActivePartNumber = 0
                Case "END-2"
                    TimelineBar.ActivePart = TimelineParts.GamePartBreak
                    TimelineBar.ActivePartNumber = 1
                Case "END-3"
                    TimelineBar.ActivePart = TimelineParts.GamePartBreak
                    TimelineBar.ActivePartNumber = 2
                Case "END-4"
                    TimelineBar.ActivePart = TimelineParts.GamePartBreak
                    TimelineBar.ActivePartNumber = 3
                ' END-OT keeps the overtime part active but fills it to its full length in
                ' seconds.
                Case "END-OT", "END-OVT"
                    TimelineBar.ActivePart = TimelineParts.OvertimePart
                    TimelineBar.ActivePartNumber = 0
                    TimelineBar.SecondsInCurrentPart = s.OVT_LENGTH * 60
                    'The overtime must be completed before shootout can start
                Case "END-GAME"
                    TimelineBar.ActivePart = TimelineParts.GameEnd
                    TimelineBar.ActivePartNumber = 0

                ' An unknown marker falls back to warm-up.
                Case Else
                    TimelineBar.ActivePart = TimelineParts.WarmUp
                    TimelineBar.ActivePartNumber = 0
            End Select

            ' LAST_HIGHLIGHT_PERIOD_CHANGE_STRING persists between calls, so a marker is sent only
            ' when it differs from the previous one. For example, START-2 arriving twice in a row
            ' is sent once.
            If livetimeStr <> LAST_HIGHLIGHT_PERIOD_CHANGE_STRING Then
                PeriodChangeAddSendToServer(livetimeStr) 'only do this once on change or refresh
            End If
            LAST_HIGHLIGHT_PERIOD_CHANGE_STRING = livetimeStr
        Else
            ' BREAK takes the highest recorded game time; any numeric text is read directly as
            ' MMSS.
            If livetimeStr = "BREAK" Then
                gt = GameTime.FromMMSS(getHighestGametimeValue())
            Else
                gt = GameTime.FromMMSS(livetimeStr)
            End If
            Dim period As Integer = s.GetPeriodFromGametime(gt)
            If period <= Session.Current.Settings.PERIOD_NUM Then 'when the period is bigger, timer is in overtime or shootout
                TimelineBar.ActivePart = TimelineParts.GamePart
                TimelineBar.ActivePartNumber = period - 1
                ' The modulo yields the seconds within the current period. For example, with
                ' 20-minute periods, no extra seconds and gt.Seconds at 1530, the result is 1530
                ' mod 1200 = 330, that is 5:30 into the period.
                TimelineBar.SecondsInCurrentPart = gt.Seconds Mod ((s.PERIOD_LENGTH * 60) + s.PERIOD_LENGTH_ADDSEC)
            End If

            ' Period codes 10 to 98 are shown as overtime and 99 as shootout. A code above
            ' PERIOD_NUM but below 10 matches no branch and leaves the bar as it was.
            If period >= 10 And period <= 98 Then
                TimelineBar.ActivePart = TimelineParts.OvertimePart
                TimelineBar.ActivePartNumber = 0
                TimelineBar.SecondsInCurrentPart = gt.Seconds Mod (s.OVT_LENGTH * 60)
            End If
            If period = 99 Then
                TimelineBar.ActivePart = TimelineParts.ShootoutPart
                TimelineBar.ActivePartNumber = 0
                TimelineBar.SecondsInCurrentPart = 0
            End If
        End If
    End Sub

    Private Sub TimelineBar_TimelineClicked(sender As Object, e As TimelineClickEventArgs) Handles TimelineBar.TimelineClicked
        ' Passes the bar's current part so the click logic can judge the transition before it
        ' changes the bar.
        PerformTimelineBarClickLogic(e, TimelineBar.ActivePart, TimelineBar.ActivePartNumber)
    End Sub

    ''' <summary>
    ''' Starts from the current game-time text and lets each matching rule replace it, so if no rule
    ''' applies the same text is set again. Warm-up and pre-game clicks also set the bar directly.
    ''' </summary>
    Private Sub PerformTimelineBarClickLogic(e As TimelineClickEventArgs, activePart As TimelineParts, activePartNumber As Integer)
        Dim ngt As GameTime = Session.Current.LiveSituation.Gametime
        Dim nlt As String = Session.Current.LiveSituation.GametimeAsText
        Dim settext As String = Session.Current.LiveSituation.GametimeAsText


        Dim s As EgrepSettings = Session.Current.Settings

        ' Warm-up can be chosen only from no part or from warm-up itself; pre-game also from
        ' warm-up.
        If e.PartType = TimelineParts.WarmUp And (activePart = TimelineParts.None Or activePart = TimelineParts.WarmUp) Then
            TimelineBar.ActivePart = TimelineParts.WarmUp
            TimelineBar.ActivePartNumber = 0
            settext = "WARM-UP"
        End If
        If e.PartType = TimelineParts.PreGame And (activePart = TimelineParts.None Or activePart = TimelineParts.PreGame Or activePart = TimelineParts.WarmUp) Then
            TimelineBar.ActivePart = TimelineParts.PreGame
            TimelineBar.ActivePartNumber = 0
            settext = "PRE-GAME"
        End If

        ' From pre-game any game-part click starts period 1. Later periods start only from the
        ' matching break, e.g. text END-1 with part number 1 gives START-2.
        If e.PartType = TimelineParts.GamePart Then
            If TimelineBar.ActivePart = TimelineParts.PreGame Then settext = "START-1"
            If settext = "END-1" And e.PartNumber = 1 Then settext = "START-2"
            If settext = "END-2" And e.PartNumber = 2 Then settext = "START-3"
            If settext = "END-3" And e.PartNumber = 3 Then settext = "START-4"
        End If

        If e.PartType = TimelineParts.OvertimePart Then
            ' Overtime starts only from a break whose text begins with END, and not while the game
            ' has ended or overtime is already active.
            If (activePart <> TimelineParts.GameEnd And activePart <> TimelineParts.OvertimePart) And Session.Current.LiveSituation.GametimeAsText.StartsWith("END") Then settext = "START-OVT"
        End If

        If e.PartType = TimelineParts.ShootoutPart Then
            ' Shootout is refused after game end, in pre-game, or during a regulation period
            ' before the last. With PERIOD_NUM 3, game part number 1 blocks it and number 2 allows
            ' it.
            If activePart <> TimelineParts.GameEnd And Not (activePart = TimelineParts.GamePart And activePartNumber < s.PERIOD_NUM - 1) And Not (activePart = TimelineParts.PreGame) Then
                settext = "START-PS"
            End If
        End If

        ' While the clock shows a number, clicking break n ends period n+1 only if the live period
        ' is n+1.
        If e.PartType = TimelineParts.GamePartBreak Then
            If IsNumeric(Session.Current.LiveSituation.GametimeAsText) Then
                Dim currentPeriodCode As Integer = Session.Current.LiveSituation.Period
                If e.PartNumber = 0 And currentPeriodCode = 1 Then settext = "END-1"
                If e.PartNumber = 1 And currentPeriodCode = 2 Then settext = "END-2"
                If e.PartNumber = 2 And currentPeriodCode = 3 Then settext = "END-3"
                If e.PartNumber = 3 And currentPeriodCode = 4 Then settext = "END-4"
            End If
        End If

        ' While the text is a START-n marker and the clock has not run, clicking the matching
        ' break ends that period.
        If e.PartType = TimelineParts.GamePartBreak Then
            If Not IsNumeric(Session.Current.LiveSituation.GametimeAsText) Then
                If e.PartNumber = 0 And Session.Current.LiveSituation.GametimeAsText = "START-1" Then settext = "END-1"
                If e.PartNumber = 1 And Session.Current.LiveSituation.GametimeAsText = "START-2" Then settext = "END-2"
                If e.PartNumber = 2 And Session.Current.LiveSituation.GametimeAsText = "START-3" Then settext = "END-3"
                If e.PartNumber = 3 And Session.Current.LiveSituation.GametimeAsText = "START-4" Then settext = "END-4"
            End If
        End If


        ' Ending the game needs confirmation unless the text is already END-GAME. Answering No
        ' leaves both the text and the bar unchanged.
        If e.PartType = TimelineParts.GameEnd Then
            If Session.Current.LiveSituation.GametimeAsText <> "END-GAME" Then
                Dim rv As DialogResult
                Dim dlg As New MessageForm
                dlg.SetOperationMode(langData("608"), "EGREP", MessageFormButtonOptions.YesNo, langData("506"), langData("505"))
                rv = dlg.ShowDialog()
                If rv = DialogResult.Yes Then
                    settext = "END-GAME"
                Else
                    Exit Sub
                End If
            End If
        End If

        ' Applies the chosen text with the flag False, whereas period buttons pass True.
        Session.Current.LiveSituation.SetCurrentGameTimeAsText(settext, Session.Current.Data.Gamereport, False)
        SetRealTime(settext)
    End Sub

    Private Sub HandlePeriodHasStarted(sender As Object, e As ui.StopwatchTimingController.PeriodHasStartedArgs)
        SetRealTime(e.Gametime)
    End Sub

    Private Sub HandleClockTimeHasChanged(sender As Object, e As ui.StopwatchTimingController.ClockTimeHasChangedArgs)
        ' Each clock tick writes the new MMSS value with the flag True.
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(e.GametimeMMSS, True)
    End Sub

    Private Sub SessionGametimeChanged(sender As Object, e As EventArgs)
        ' Updates only while the time provider runs or the current text is numeric, so a named
        ' marker such as END-1 is not overwritten by the clock.
        If Session.Current.GametimeProvider.IsRunning Or IsNumeric(Session.Current.LiveSituation.GametimeAsText) = True Then
            ' The event may arrive off the UI thread, so the update is marshalled onto it with
            ' Invoke.
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf ChangeTheLiveTime))
            Else
                ChangeTheLiveTime()
            End If
        End If
    End Sub

    Private Sub ChangeTheLiveTime()
        ' Copies the session's current game time into the live situation with the flag False.
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(Session.Current.CurrentGameTime.MMSS, False)
    End Sub

    Private Sub SetupDataGrids(rosterGridWidthHome As Integer, goalGridWidthHome As Integer, penaltyGridWidthHome As Integer, rosterGridWidthAway As Integer, goalGridWidthAway As Integer, penaltyGridWidthAway As Integer)
        Dim HOME_AWAY As Boolean = False
        Const HOME As Boolean = True
        Const AWAY As Boolean = False

        ' Roster and penalty grids receive both teams' colour pairs; goal grids receive only their
        ' own side's colours.
        Me.RosterGridTeamA.InitGrid(Session.Current, HOME, Me.ColorHomeBG, Me.ColorHomeFG, Me.ColorAwayBG, Me.ColorAwayFG, rosterGridWidthHome)
        Me.RosterGridTeamB.InitGrid(Session.Current, AWAY, Me.ColorHomeBG, Me.ColorHomeFG, Me.ColorAwayBG, Me.ColorAwayFG, rosterGridWidthAway)

        Me.GoalGridHome.InitGrid(Session.Current, HOME, Me.ColorHomeBG, Me.ColorHomeFG, langData("507"), langData("508"), goalGridWidthHome)
        Me.GoalGridAway.InitGrid(Session.Current, AWAY, Me.ColorAwayBG, Me.ColorAwayFG, langData("507"), langData("508"), goalGridWidthAway)

        Me.PenaltyGridHome.InitGrid(Session.Current, HOME, Me.ColorHomeBG, Me.ColorHomeFG, Me.ColorAwayBG, Me.ColorAwayFG, langData("507"), langData("508"), langData("578"), penaltyGridWidthHome)
        Me.PenaltyGridAway.InitGrid(Session.Current, AWAY, Me.ColorHomeBG, Me.ColorHomeFG, Me.ColorAwayBG, Me.ColorAwayFG, langData("507"), langData("508"), langData("578"), penaltyGridWidthAway)

        ' Display options are applied only after InitGrid has run on each grid.
        Me.PenaltyGridHome.SetPenaltyNameLength(Me.showShortPenaltyColumns)
        Me.PenaltyGridAway.SetPenaltyNameLength(Me.showShortPenaltyColumns)

        Me.GoalGridHome.SetPlusMinusVisible(Me.showPlusMinus)
        Me.GoalGridAway.SetPlusMinusVisible(Me.showPlusMinus)

        ' Widths are set again after initialisation, in addition to being passed to InitGrid.
        Me.RosterGridTeamA.Width = rosterGridWidthHome
        Me.RosterGridTeamB.Width = rosterGridWidthAway

        Me.GoalGridHome.Width = goalGridWidthHome
        Me.GoalGridAway.Width = goalGridWidthAway

        Me.PenaltyGridHome.Width = penaltyGridWidthHome
        Me.PenaltyGridAway.Width = penaltyGridWidthAway
    End Sub

    Private Sub EndProgramToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EndProgramToolStripMenuItem.Click
        ' The beacon connection is closed and its time box greyed out before exiting.
        If BeaconConnector IsNot Nothing Then
            txtBeaconTime.BackColor = Color.DarkGray
            BeaconConnector.CloseBeaconConnection()
            BeaconConnector = Nothing
        End If
        ' Application.Exit raises FormClosing with ApplicationExitCall, which skips the
        ' confirmation there; Environment.Exit then ends the process.
        Application.Exit()
        Environment.Exit(Environment.ExitCode)
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Options are saved on every close attempt, including ones that are later cancelled.
        Me.SaveUserSelectableOptions()
        If e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        ' When forceShutdown is set, the dialog is skipped and the close proceeds without closing
        ' the beacon connection here.
        If Not forceShutdown Then
            Dim rv As DialogResult
            rv = New DialogResult
            Dim dlg As New MessageForm
            dlg.SetOperationMode(langData("193"), "EGREP", MessageFormButtonOptions.YesNo, langData("506"), langData("505"))
            rv = dlg.ShowDialog()
            If rv = DialogResult.Yes Then
                e.Cancel = False

                If BeaconConnector IsNot Nothing Then
                    txtBeaconTime.BackColor = Color.DarkGray
                    BeaconConnector.CloseBeaconConnection()
                    BeaconConnector = Nothing
                End If

                Try
                    ' Environment.Exit ends the whole process, and any exception it raises is
                    ' swallowed.
                    Environment.Exit(Environment.ExitCode)
                Catch ex As Exception
                End Try
            Else
                ' Cancelling keeps the form open and the beacon connection intact.
                e.Cancel = True
            End If
        End If
    End Sub


End Class
