Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep in admin mode (adminmode.dat of this computer), imports the sample, sets the starting
''' goalkeepers and types each period's shots through the summary's shots cell (period 1 becomes 14:9);
''' then reloads the Stats tab, moves the away goal of 15:03 to 05:00 and reloads it again.
''' </summary>
Public Class SummaryStatsRun
    Inherits ScenarioRun

    Public Sub New()
        MyBase.New("summarystats")
        Dim admin As New HDCryptTools.clsCompressedString(New Text.UTF8Encoding(False), "HD")
        admin.UnCompressed = "{""ComputerName"": """ & SystemInformation.ComputerName & """}"
        File.WriteAllText(Path.Combine(ProgramDir, "adminmode.dat"), admin.Compressed)
        Run(String.Format("SummaryStatsTests.TypeShotsAndReloadStats ""{0}""", SamplePath), 120)
    End Sub

End Class

Public Class SummaryStatsTests
    Implements IClassFixture(Of SummaryStatsRun)

    Private ReadOnly run As SummaryStatsRun

    Public Sub New(run As SummaryStatsRun)
        Me.run = run
    End Sub

    ''' <summary>Runs in e_grep's process (LaunchHost): args(0) is the report to import.</summary>
    Public Shared Sub TypeShotsAndReloadStats(form As Form1, args As String())
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        form.SetStartingGoalkeepers("1", "1")
        Dim panel = CType(Member(form, "gspGameSummary"), Control)
        Dim summary = CType(Member(panel, "dgvGameSummary"), DataGridView)
        Dim saves = CType(Member(panel, "dgvSaves"), DataGridView)
        Dim typed As New Queue(Of Integer())({New Integer() {14, 9}, New Integer() {12, 10}, New Integer() {8, 13}})
        StartAnsweringDialogs(Function(f)
                                  If f.GetType().Name <> "ShotsOnGoalToSavesForm" Then Return False
                                  Dim shots = typed.Dequeue()
                                  CType(Member(f, "numSogHome"), NumericUpDown).Value = shots(0)
                                  CType(Member(f, "numSogAway"), NumericUpDown).Value = shots(1)
                                  Invoke(f, "btnOK_Click", Nothing, EventArgs.Empty)
                                  Return True
                              End Function)
        For row = 0 To 2
            ' A click on the shots cell enters it (EditOnEnter opens its editing control), then opens the dialog.
            summary.CurrentCell = summary(2, row)
            summary.BeginEdit(True)
            Invoke(summary, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(2, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
            summary.CurrentCell = summary(0, 6)
            Console.WriteLine("PERIOD{0} {1} saves {2}:{3}", row + 1, summary(2, row).Value, saves(0, row).Value, saves(3, row).Value)
        Next

        CType(Member(form, "tabBottom"), TabControl).SelectedTab = CType(Member(form, "tabStats"), TabPage)
        Dim stats = CType(Member(form, "dgvStats"), DataGridView)
        For Each moved In {False, True}
            If moved Then Session.Current.Data.Gamereport.goals.First(Function(g) g.gametime = 903).gametime = 300
            Click(form, "btnReloadStats")
            Console.WriteLine("LEADDRAWTRAIL{0} {1} {2} {3}", If(moved, "-MOVED", ""), stats(1, 3).Value, stats(1, 4).Value, stats(1, 5).Value)
        Next

        ' The home goal of 07:12 deleted (the question answered Yes): 2:2. The report's totals are
        ' recounted as a save does, then Stats is reloaded.
        Dim goalGrid = Member(form, "GoalGridHome")
        Dim goals = CType(Member(goalGrid, "dgvGoals"), DataGridView)
        goals.CurrentCell = goals.Rows(0).Cells(1)
        Invoke(goalGrid, "HandelClickDeleteGoalButton")
        Invoke(form, "FillGamereport")
        Click(form, "btnReloadStats")
        Dim report = Session.Current.Data.Gamereport
        Console.WriteLine("DRAW gwg={0} gtg={1} ids={2},{3}", String.Join(",", report.goals.Where(Function(g) g.isGWG).Select(Function(g) g.gametime)),
                          String.Join(",", report.goals.Where(Function(g) g.isGTG).Select(Function(g) g.gametime)),
                          report.gamedata.gameTieingGoalPlayerIDHome, report.gamedata.gameTieingGoalPlayerIDAway)
    End Sub

    ''' <summary>
    ''' Saves are shots less the period's goals and empty-net goals: the home empty-net goal of 58:40
    ''' is taken off the away keeper's saves in period 3 only.
    ''' </summary>
    <Fact>
    Public Sub SavesLoseOnlyThePeriodsEmptyNetGoals()
        Assert.EndsWith("saves 8:13", run.Line("PERIOD1"))
        Assert.EndsWith("saves 10:11", run.Line("PERIOD2"))
        Assert.EndsWith("saves 12:7", run.Line("PERIOD3"))
    End Sub

    ''' <summary>The shots typed in the dialog stay in the cell after its edit ends.</summary>
    <Fact>
    Public Sub TypedShotsStayInTheCell()
        Assert.StartsWith("14:9 ", run.Line("PERIOD1"))
    End Sub

    ''' <summary>Lead, draw and trail add up to the 60 minutes and follow a moved goal.</summary>
    <Fact>
    Public Sub StatsShowLeadDrawAndTrailTimes()
        Assert.Equal("26:03 33:57 00:00", run.Line("LEADDRAWTRAIL"))
        Assert.Equal("18:12 39:36 02:12", run.Line("LEADDRAWTRAIL-MOVED"))
    End Sub

    ''' <summary>
    ''' In a 2:2 draw the last home goal (58:40) and the last away goal (41:27) are the tying goals,
    ''' with their scorers; the winning mark of 58:40 from the 3:2 is gone.
    ''' </summary>
    <Fact>
    Public Sub DrawMarksTheLastGoalOfEachTeamAsTying()
        Assert.Equal("gwg= gtg=3520,2487 ids=10109,10203", run.Line("DRAW"))
    End Sub

End Class
