Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in on a free port, in a copy of the program
''' folder that holds an adminmode.dat for this machine), imports the shipped sample and runs the
''' live-entry jobs of the main window as a user would, answering the dialogs. The tests read what
''' the program printed and the highlights that arrived at the stand-in.
''' </summary>
Public Class LiveEntryRun
    Inherits ScenarioRun

    Public ReadOnly Highlights As String

    Public Sub New()
        MyBase.New("live", "{""DisableLocalCommunicationPort"": true, ""UseTimeWizard"": true}")
        ' The admin-mode file as the upload form reads it: the compressed login data of this computer.
        Dim admin As New HDCryptTools.clsCompressedString(New Text.UTF8Encoding(False), "HD")
        admin.UnCompressed = "{""ComputerName"": """ & SystemInformation.ComputerName & """}"
        File.WriteAllText(Path.Combine(ProgramDir, "adminmode.dat"), admin.Compressed)
        Run(String.Format("LiveEntryTests.RunLiveJobs ""{0}""", SamplePath), 180)
        Highlights = ReadArrived("highlights.jsonl")
    End Sub

End Class

Public Class LiveEntryTests
    Implements IClassFixture(Of LiveEntryRun)

    Private ReadOnly run As LiveEntryRun

    Public Sub New(run As LiveEntryRun)
        Me.run = run
    End Sub

    Private Shared Sub Raise(control As Object, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Flags).Invoke(control, {e})
        Application.DoEvents()
    End Sub

    Private Shared Function Cell(grid As DataGridView, row As Integer, column As Integer) As String
        Return Convert.ToString(grid.Rows(row).Cells(column).Value)
    End Function

    ''' <summary>Answers the dialogs as a user would: Yes to questions, 2 periods in the ruleset, closes About.</summary>
    Private Shared Function AnswerDialog(f As Form) As Boolean
        Select Case f.GetType().Name
            Case "GameRulesetForm"
                CType(Member(f, "numPeriodNum"), NumericUpDown).Value = 2
                CType(Member(f, "btnOK"), Button).PerformClick()
            Case "AddGoalWizardForm"
                ' A power-play goal ends the running minor of the other team.
                Console.WriteLine("PP-GOAL-ASKED " & CType(Member(f, "dgvRunningMinors"), DataGridView).Rows.Count)
                Invoke(f, "btnEndPenalty_Click", Nothing, EventArgs.Empty)
            Case "ShotsOnGoalToSavesForm"
                Invoke(f, "btnOK_Click", Nothing, EventArgs.Empty)
            Case "About"
                Console.WriteLine("ABOUT-SHOWN")
                f.Close()
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>Runs in e_grep's process (LaunchHost) after the launch; args(0) is the sample report.</summary>
    Public Shared Sub RunLiveJobs(form As Form1, args As String())
        Dim responder = StartAnsweringDialogs(AddressOf AnswerDialog)
        Dim report = Function() Session.Current.Data.Gamereport
        Dim live = Session.Current.LiveSituation

        Console.WriteLine("STATS-TAB " & CType(Member(form, "tabBottom"), TabControl).TabPages.Contains(CType(Member(form, "tabStats"), TabPage)))
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        ' BREAK on the period buttons (a hidden tab, so its click handler): the timeline stands in the
        ' period of the latest goal (58:40).
        Dim timeline = CType(Member(form, "TimelineBar"), e_grep.ui.Controls.Timeline.Timeline)
        Dim breakButton = CType(Member(form, "flpPeriodButtons"), FlowLayoutPanel).Controls.OfType(Of Button)().First(Function(b) CStr(b.Tag) = "BREAK")
        Invoke(form, "HandlePeriodButtonClick", breakButton, EventArgs.Empty)
        Console.WriteLine("BREAK {0} {1} {2}", live.GametimeAsText, timeline.ActivePart, timeline.ActivePartNumber)
        ' Live in the second period.
        Invoke(form, "Beginn2HälfteDrittelViertelToolStripMenuItem_Click", Nothing, EventArgs.Empty)

        ' Goals: the quick line of the home grid, then delete with the question answered Yes.
        Dim goalGrid = Member(form, "GoalGridHome")
        CType(Member(goalGrid, "txtParserText"), TextBox).Text = "1530 9 76 PP"
        Invoke(goalGrid, "HandleClickAddGoalButton")
        Application.DoEvents()
        Dim summary = CType(Member(Member(form, "gspGameSummary"), "dgvGameSummary"), DataGridView)
        Dim minor = report().penalties.First(Function(p) p.offender = 73)
        Console.WriteLine("PENALTY-ENDED {0} {1}", report().goals.Last().GameTimeMMSS, Gamereport.GameTime.SecToMMSS(minor.endtime, ""))
        Console.WriteLine("GOAL-ADDED {0} {1} {2}", CType(Member(form, "lblCurrentScore"), Label).Text, Cell(summary, 1, 1), Cell(summary, 1, 4))
        Dim goals = CType(Member(goalGrid, "dgvGoals"), DataGridView)
        goals.CurrentCell = goals.Rows(goals.Rows.Count - 1).Cells(1)
        Invoke(goalGrid, "HandelClickDeleteGoalButton")
        Application.DoEvents()
        Console.WriteLine("GOAL-DELETED {0} {1}", CType(Member(form, "lblCurrentScore"), Label).Text, report().goals.Count)

        ' Quick settings: the two joined items reach the grids and are stored in userOptions.dat.
        CType(Member(form, "AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem"), ToolStripMenuItem).Checked = True
        CType(Member(form, "UseTimeWizardToolStripMenuItem"), ToolStripMenuItem).Checked = False
        Invoke(form, "SaveUserSelectableOptions")
        Console.WriteLine("QUICK-SETTINGS {0} {1} {2} {3}", Member(goalGrid, "_autofillPlusMinusScorerAssist"), Member(goalGrid, "_useTimeWizard"),
                          Member(Member(form, "PenaltyGridAway"), "_useTimeWizard"), File.ReadAllText(Path.Combine(Application.StartupPath, "userOptions.dat")).Contains("""UseTimeWizard"":false"))

        ' Penalties: a game misconduct on the quick line fills the supplementary report; an empty row; F8.
        Dim penaltyGrid = Member(form, "PenaltyGridHome")
        CType(Member(penaltyGrid, "txtParserText"), TextBox).Text = "48 1300 GAMI"
        Invoke(penaltyGrid, "HandleClickAddPenaltyButton")
        Application.DoEvents()
        Dim gami = report().penalties.Last()
        Console.WriteLine("PENALTY {0} {1} {2} {3}", gami.penaltyType, gami.offender, CType(Member(form, "cbxRefereeNotes"), CheckBox).Checked,
                          report().supplementaryReports.Where(Function(r) r.ReportName.StartsWith("GAMI 2700 #48 HOME")).Count())
        Invoke(penaltyGrid, "btnAddEmpty_Click", Nothing, EventArgs.Empty)
        Console.WriteLine("EMPTY-ROW " & report().penalties.Where(Function(p) p.isHomeTeam).Count())
        CType(Member(goalGrid, "txtParserText"), TextBox).Text = "1000 9 76"
        Invoke(goalGrid, "HandleClickAddGoalButton")
        Click(form, "ResortgoalsAndPenaltiesToolStripMenuItem")
        Console.WriteLine("RESORTED " & String.Join(",", goals.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(1).Value))))

        ' Roster: the JNR header sorts the home roster.
        Dim roster = Member(form, "RosterGridTeamA")
        Dim rosterGrid = CType(Member(roster, "dgvRoster"), DataGridView)
        Invoke(roster, "HandleRosterHeaderSortClick", rosterGrid, New DataGridViewCellMouseEventArgs(rosterGrid.Columns("JNR").Index, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Console.WriteLine("ROSTER-SORTED " & String.Join(",", rosterGrid.Rows.Cast(Of DataGridViewRow)().Take(3).Select(Function(r) Convert.ToString(r.Cells("JNR").Value))))
        ' A player without a jersey number does not take part; the eye button hides him.
        rosterGrid.Rows(1).Cells("JNR").Value = ""
        Dim visible = rosterGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible).Count()
        Invoke(roster, "btnShowHidePlayers_Click", Nothing, EventArgs.Empty)
        Console.WriteLine("ROSTER-HIDDEN {0} {1} {2}", report().playersHome.Where(Function(p) p.lastName = "Olsen").Single().playerJerseyNr = "",
                          visible - rosterGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible).Count(), rosterGrid.Rows.Count)

        ' Clock: phase menu, stamps, double Ctrl, the live-time box and the +1 minute button.
        Invoke(form, "BeginnOvertimeToolStripMenuItem_Click", Nothing, EventArgs.Empty)
        Console.WriteLine("PHASE {0} {1}", live.GametimeAsText, CType(Member(form, "txtBOT"), TextBox).Text = DateTime.Now.ToString("HH:mm"))
        Invoke(form, "Form1_KeyUp", form, New KeyEventArgs(Keys.ControlKey))
        Invoke(form, "Form1_KeyUp", form, New KeyEventArgs(Keys.ControlKey))
        Console.WriteLine("STOPWATCH-RUNNING " & Session.Current.GametimeProvider.IsRunning)
        Threading.Thread.Sleep(300)
        Invoke(form, "Form1_KeyUp", form, New KeyEventArgs(Keys.ControlKey))
        Invoke(form, "Form1_KeyUp", form, New KeyEventArgs(Keys.ControlKey))
        ' The events as the controls raise them on a click, a key and a mouse button.
        Raise(Member(form, "lblLivetimeValue"), "OnClick", EventArgs.Empty)
        Dim manual = CType(Member(form, "txtManualLivetime"), TextBox)
        Dim shown = manual.Visible
        manual.Text = "2700"
        Raise(manual, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Raise(Member(form, "btnIncreaseLivetime"), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Console.WriteLine("LIVETIME {0} {1} {2}", shown, manual.Visible, live.Gametime.MMSS)

        ' Summary panel: F12 adds an away shot, the Highlight button sends a highlight.
        CType(Member(form, "tabBottom"), TabControl).SelectedTab = CType(Member(form, "tabSummary"), TabPage)
        Application.DoEvents()
        Dim sogAway = CType(Member(Member(form, "gspGameSummary"), "numSogAway"), NumericUpDown)
        Dim before = sogAway.Value
        Invoke(form, "Form1_KeyUp", form, New KeyEventArgs(Keys.F12))
        Console.WriteLine("SHOT-AWAY " & (sogAway.Value - before))
        CType(Member(Member(form, "gspGameSummary"), "butGenericHighlight"), Button).PerformClick()

        ' Shootout: a row more, two home goals against none, the deciding shot ends the game. The goals
        ' (and an away goal taken back) are clicks on the check boxes, as the grid hands them on when
        ' the mouse button is released.
        Dim tabs = CType(Member(form, "tabBottom"), TabControl)
        tabs.SelectedTab = CType(Member(form, "tabGameWinningShots"), TabPage)
        Application.DoEvents()
        Dim gws = CType(Member(form, "dgvGWS2"), DataGridView)
        Dim rows = gws.Rows.Count
        CType(Member(form, "btnAddShootoutShot"), Button).PerformClick()
        Console.WriteLine("SHOOTOUT-ROWS {0} {1}", rows, gws.Rows.Count)
        Dim shots = {New String() {"0", "9", "30", "", "0"}, New String() {"0", "", "30", "46", "0"}, New String() {"0", "29", "30", "", "0"}}
        For r = 0 To gws.Rows.Count - 1
            For c = 0 To 4
                gws.Rows(r).Cells(c).Value = If(r < 3, shots(r)(c), "")
            Next
        Next
        For Each box In {New Drawing.Point(0, 0), New Drawing.Point(4, 1), New Drawing.Point(4, 1), New Drawing.Point(0, 2)}
            gws.CurrentCell = gws.Rows(box.Y).Cells(box.X)
            GetType(DataGridView).GetMethod("OnCellContentClick", Flags).Invoke(gws, {New DataGridViewCellEventArgs(box.X, box.Y)})
            Application.DoEvents()
        Next
        Dim homeGoals = report().goals.Where(Function(g) g.scoredByHomeTeam).Count()
        CType(Member(form, "btnAutoWriteDeceisiveGwsShot"), Button).PerformClick()
        Application.DoEvents()
        Dim decider = report().goals.Last()
        Console.WriteLine("SHOOTOUT {0} {1} {2} {3} {4}", Cell(gws, 2, 5), report().goals.Where(Function(g) g.scoredByHomeTeam).Count() - homeGoals, decider.scoredBy, decider.isPShot, live.GametimeAsText)

        ' Announcer: the font size rebuilds the page from the goals and penalties.
        Dim announcer = CType(Member(form, "tabPageAnnouncer"), TabPage)
        Dim page = announcer.Controls.OfType(Of TextBox)().FirstOrDefault()
        CType(Member(form, "numAccouncerFontSize"), NumericUpDown).Value = 20
        Dim announced = announcer.Controls.OfType(Of TextBox)().Single()
        Console.WriteLine("ANNOUNCER {0} {1} {2} {3}", announcer.Controls.OfType(Of TextBox)().Count(), announced IsNot page,
                          announced.Font.Size = 20, announced.Text.Contains("Harbor City Sharks") AndAlso announced.Text.Contains("Northfield Wolves"))

        ' Game info: game number, start time and the date picker.
        CType(Member(form, "txtGameNo"), TextBox).Text = "G-42"
        CType(Member(form, "txtGameStart"), TextBox).Text = "19:45"
        Invoke(form, "mcalGameDate_DateSelected", Nothing, New DateRangeEventArgs(New DateTime(2027, 1, 9), New DateTime(2027, 1, 9)))
        Console.WriteLine("GAMEINFO {0} {1:yyyy-MM-dd HH:mm}", CType(Member(form, "tabGameInfo"), TabPage).Text, report().gamedata.ScheduledGameStart)
        ' Hours only, typed and then with a date picked; then a text that is no time.
        Dim gameStart = CType(Member(form, "txtGameStart"), TextBox)
        gameStart.Text = "20"
        Dim typed = report().gamedata.ScheduledGameStart
        Invoke(form, "mcalGameDate_DateSelected", Nothing, New DateRangeEventArgs(New DateTime(2027, 1, 10), New DateTime(2027, 1, 10)))
        Dim picked = report().gamedata.ScheduledGameStart
        gameStart.Text = "2x:15"
        Console.WriteLine("HOURS-ONLY {0:yyyy-MM-dd HH:mm} {1:yyyy-MM-dd HH:mm} {2:yyyy-MM-dd HH:mm}", typed, picked, report().gamedata.ScheduledGameStart)

        ' F2: the error log shows the checks' language texts.
        Click(form, "CheckForErrorsToolStripMenuItem")
        Dim log = CType(Member(form, "lisErrorCheckLog"), ListBox)
        Console.WriteLine("ERRORLOG {0} {1}", log.Items.Count, log.Items.Cast(Of Object)().Any(Function(i) CStr(i).Contains("Home,5840")))
        Dim marked = goals.Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Cells("G03").Style.BackColor = Drawing.Color.Yellow).Select(Function(r) Convert.ToString(r.Cells("G02").Value))
        Console.WriteLine("ERROR-MARKED " & String.Join(",", marked))

        ' Stats tab: powerplay figures of the report.
        tabs.SelectedTab = CType(Member(form, "tabStats"), TabPage)
        Application.DoEvents()
        CType(Member(form, "btnReloadStats"), Button).PerformClick()
        Dim stats = CType(Member(form, "dgvStats"), DataGridView)
        Console.WriteLine("STATS {0} {1} {2}", Cell(stats, 0, 0), Cell(stats, 0, 1), Cell(stats, 0, 2))

        ' Colours, the ruleset dialog and About.
        Invoke(form, "TeamColorChooser1_AwayTeamColorChanged", Nothing, New egreplibUI.TeamColorChooserEventArgs(Drawing.Color.White, Drawing.Color.DarkBlue))
        Console.WriteLine("COLOUR {0} {1}", report().AwayTeam.colorBGblue, CType(Member(Member(form, "GoalGridAway"), "_teamBackgroundColor"), Drawing.Color).ToArgb() = Drawing.Color.DarkBlue.ToArgb())
        Click(form, "SettingsDateiÄndernToolStripMenuItem")
        Console.WriteLine("RULESET {0} {1}", Session.Current.Settings.PERIOD_NUM, timeline.PeriodCount)
        Click(form, "AboutToolStripMenuItem")

        ' The highlight is sent asynchronously.
        Dim until = DateTime.Now.AddSeconds(10)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        responder.Stop()
    End Sub

    ''' <summary>A power-play goal on the quick line (count-down clock) ends the running minor, counts in score and summary; delete asks and removes it.</summary>
    <Fact>
    Public Sub GoalIsAddedToScoreAndSummaryAndDeletedAfterTheQuestion()
        Assert.Equal("2430 2430", run.Line("PENALTY-ENDED"))
        Assert.Equal("4:2 2:0 2:0", run.Line("GOAL-ADDED"))
        Assert.Contains("MESSAGE Goal @ 2430, Scorer #9", run.Output)
        Assert.Equal("3:2 5", run.Line("GOAL-DELETED"))
    End Sub

    ''' <summary>The joined quick settings reach the grids and are stored.</summary>
    <Fact>
    Public Sub QuickSettingsReachTheGridsAndAreStored()
        Assert.Equal("True False False True", run.Line("QUICK-SETTINGS"))
    End Sub

    ''' <summary>A game misconduct fills the supplementary report; the empty row adds a penalty; F8 sorts.</summary>
    <Fact>
    Public Sub PenaltiesFillTheSupplementaryReportAndGridsResort()
        Assert.Equal("GAMI 48 True 1", run.Line("PENALTY"))
        Assert.Equal("4", run.Line("EMPTY-ROW"))
        Assert.Equal("0712,2435,3000,5840", run.Line("RESORTED"))
    End Sub

    ''' <summary>The JNR header sorts; a cleared jersey number leaves the game and the eye hides the player.</summary>
    <Fact>
    Public Sub RosterSortsAndHidesPlayersWhoDoNotTakePart()
        Assert.Equal("1,6,8", run.Line("ROSTER-SORTED"))
        Dim hidden = run.Line("ROSTER-HIDDEN").Split(" "c)
        Assert.Equal({"True", "1"}, hidden.Take(2))
    End Sub

    ''' <summary>BREAK on the timeline, phase menu with its real-time stamp, double Ctrl, the live-time box and +1 minute.</summary>
    <Fact>
    Public Sub ClockPhaseStopwatchAndLiveTimeFollowTheUser()
        Assert.Equal("BREAK Period 2", run.Line("BREAK"))
        Assert.Equal("START-OVT True", run.Line("PHASE"))
        Assert.Equal("True", run.Line("STOPWATCH-RUNNING"))
        Assert.Equal("True False 2800", run.Line("LIVETIME"))
    End Sub

    ''' <summary>F12 adds an away shot; the Highlight button reaches the league server.</summary>
    <Fact>
    Public Sub SummaryShotKeyAndHighlightButtonWork()
        Assert.Equal("1", run.Line("SHOT-AWAY"))
        Assert.Contains("""HIGHLIGHT""", run.Highlights)
    End Sub

    ''' <summary>The added row, the running score of the clicked check boxes and the deciding shot that ends the game.</summary>
    <Fact>
    Public Sub ShootoutDecidingShotIsWrittenAndEndsTheGame()
        Dim rows = run.Line("SHOOTOUT-ROWS").Split(" "c)
        Assert.Equal(CInt(rows(0)) + 1, CInt(rows(1)))
        Assert.Equal("2:0 1 9 True END-GAME", run.Line("SHOOTOUT"))
    End Sub

    <Fact>
    Public Sub AnnouncerIsRebuiltInTheChosenFontSize()
        Assert.Equal("1 True True True", run.Line("ANNOUNCER"))
    End Sub

    ''' <summary>"20" is 20:00, typed or with a date picked; "2x:15" leaves the start as it was.</summary>
    <Fact>
    Public Sub GameInfoFieldsSetTheTabAndTheScheduledStart()
        Assert.Equal("G-42 2027-01-09 19:45", run.Line("GAMEINFO"))
        Assert.Equal("2027-01-09 20:00 2027-01-10 20:00 2027-01-10 20:00", run.Line("HOURS-ONLY"))
    End Sub

    ''' <summary>F2 lists the one error, the scorer sitting his game misconduct.</summary>
    <Fact>
    Public Sub ErrorCheckListsTheFaults()
        Assert.Equal("1 True", run.Line("ERRORLOG"))
        Assert.Equal("5840", run.Line("ERROR-MARKED"))
    End Sub

    ''' <summary>adminmode.dat of this computer keeps the Stats tab, and Reload fills it: home 0/1 on the power play (the minor ended at 24:30 by the goal added and deleted), away 2/3.</summary>
    <Fact>
    Public Sub StatsTabIsKeptInAdminModeAndShowsThePowerplay()
        Assert.Equal("True", run.Line("STATS-TAB"))
        Assert.Equal("PowerPlay 0/1 2/3", run.Line("STATS"))
    End Sub

    ''' <summary>Team colour, the ruleset dialog (two periods) and About.</summary>
    <Fact>
    Public Sub ColourRulesetAndAboutTakeEffect()
        Assert.Equal("139 True", run.Line("COLOUR"))
        Assert.Equal("2 2", run.Line("RULESET"))
        Assert.Contains("ABOUT-SHOWN", run.Output)
    End Sub

End Class
