Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in, in a copy of the program folder) and
''' runs, as a user would: import of the shipped plain XML sample, the print windows of the filled
''' and empty game report, the pre-game form and the shootout form, a goal typed into the home
''' goal box, and the export with SaveGameReport. The tests then read what it left.
''' </summary>
Public Class FilesAndPrintRun
    Inherits ScenarioRun

    Public ReadOnly Property SavedPath As String
        Get
            Return Path.Combine(ProgramDir, "xml", "saved.xml")
        End Get
    End Property

    Public ReadOnly Property PrintDir As String
        Get
            Return Path.Combine(ProgramDir, "printed")
        End Get
    End Property

    Public Sub New()
        MyBase.New("files")
        Directory.CreateDirectory(PrintDir)
        Run(String.Format("FilesAndPrintTests.ImportPrintEnterGoalSave ""{0}"" ""{1}"" ""{2}""", SamplePath, SavedPath, PrintDir), 180)
    End Sub

End Class

Public Class FilesAndPrintTests
    Implements IClassFixture(Of FilesAndPrintRun)

    Private ReadOnly run As FilesAndPrintRun

    Public Sub New(run As FilesAndPrintRun)
        Me.run = run
    End Sub

    ''' <summary>
    ''' Runs in e_grep's process (LaunchHost): args are the sample, the file to save and the folder
    ''' for the HTML of the print windows.
    ''' </summary>
    Public Shared Sub ImportPrintEnterGoalSave(form As Form1, args As String())
        ' F5 with the sample chosen in the dialog.
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        Console.WriteLine("HEADER {0} | {1} | {2}", form.theadTeamA.Teamname, form.theadTeamB.Teamname, Member(form, "lblCurrentScore").Text)

        ' F3, Ctrl+F3, F12 (OUTPUT_FORMAT 4 of the DEMO settings) and the filled shootout form.
        Invoke(form, "ShowFilledGameReport", "")
        Invoke(form, "ShowEmptyGameReport")
        Invoke(form, "ShowRazorPreGameForm", "DEB-PreGameFormular", False)
        Invoke(form, "ShowRazorPreGameForm", "Penaltybogen", False)
        Dim until = DateTime.Now.AddSeconds(60)
        While Application.OpenForms.OfType(Of GameReportPrintForm)().Count() < 4 AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Dim n = 0
        For Each w In Application.OpenForms.OfType(Of GameReportPrintForm)().ToList()
            n += 1
            File.WriteAllText(Path.Combine(args(2), n & ".html"), w.Text & vbLf & CStr(Member(w, "html")))
            w.Close()
        Next

        ' A goal typed into the home team's goal box: time 59:30, scorer 52, assist 30.
        Dim goalGrid = Member(form, "GoalGridHome")
        CType(Member(goalGrid, "txtParserText"), TextBox).Text = "5930 52 30"
        Invoke(goalGrid, "HandleClickAddGoalButton")
        Application.DoEvents()

        form.SaveGameReport(args(1), False)
        Console.WriteLine("SCORE {0}", Member(form, "lblCurrentScore").Text)
    End Sub

    Private Function ReadReport(file As String) As Gamereport.CompleteGameReport
        Dim session = e_grep.Session.InitSession(run.ProgramDir, "DEMO-settings.xml", "en", True)
        session.LoadFromFile(file)
        Return session.Data.Gamereport
    End Function

    Private Shared Function Goals(gr As Gamereport.CompleteGameReport) As List(Of String)
        Return gr.goals.Select(Function(g) String.Join(" ", g.scoredByHomeTeam, g.gametime, g.scoredBy, g.assistBy, g.assist2By, g.gameStrength, g.isEmptyNet)).OrderBy(Function(s) s).ToList()
    End Function

    Private Shared Function Penalties(gr As Gamereport.CompleteGameReport) As List(Of String)
        Return gr.penalties.Select(Function(p) String.Join(" ", p.isHomeTeam, p.gametime, p.offender, p.penaltyType, p.starttime, p.endtime, p.penaltyLengthSeconds)).OrderBy(Function(s) s).ToList()
    End Function

    Private Shared Function Players(gr As Gamereport.CompleteGameReport) As List(Of String)
        Return gr.playersHome.Concat(gr.playersAway).Select(Function(p) String.Join(" ", p.playerJerseyNr, p.lastName, p.firstName, p.gameLicenseID)).ToList()
    End Function

    ''' <summary>F5: the plain XML sample imports, and the header and score show its teams and result.</summary>
    <Fact>
    Public Sub PlainXmlReportImportsIntoTheForm()
        Assert.Contains("HEADER Harbor City Sharks | Northfield Wolves | 3:2", run.Output)
    End Sub

    ''' <summary>
    ''' SaveGameReport writes an "[HD]" file that Session.LoadFromFile reads back with the sample's
    ''' goals, penalties and players, plus the goal entered before the save.
    ''' </summary>
    <Fact>
    Public Sub SavedReportReadsBackWithTheSameDataAndTheNewGoal()
        Assert.Contains("SCORE 4:2", run.Output)
        Assert.StartsWith("[HD]", File.ReadAllText(run.SavedPath).TrimStart(ChrW(&HFEFF)))
        Dim sample = ReadReport(run.SamplePath)
        Dim expectedGoals = Goals(sample)
        Dim expectedPenalties = Penalties(sample)
        Dim expectedPlayers = Players(sample)

        Dim saved = ReadReport(run.SavedPath)
        Assert.Equal(expectedGoals.Concat({String.Join(" ", True, 59 * 60 + 30, 52, 30, -1, 0, False)}).OrderBy(Function(s) s), Goals(saved))
        Assert.Equal(expectedPenalties, Penalties(saved))
        Assert.Equal(expectedPlayers, Players(saved))
    End Sub

    ''' <summary>
    ''' F3, Ctrl+F3, F12 and the shootout form each open a print window with the rendered template:
    ''' both teams in each, the goals only in the filled game report.
    ''' </summary>
    <Fact>
    Public Sub PrintWindowsShowTheRenderedFormsOfTheReport()
        Dim pages = Directory.GetFiles(run.PrintDir).Select(Function(f) File.ReadAllText(f)).ToList()
        Assert.Equal({"DEB-PreGameFormular", "GameReport", "GameReport", "Penaltybogen"},
                     pages.Select(Function(p) p.Substring(0, p.IndexOf(":"c))).OrderBy(Function(s) s))
        Assert.All(pages, Sub(p) Assert.Contains("Harbor City Sharks", p))
        Assert.All(pages, Sub(p) Assert.Contains("Northfield Wolves", p))
        Assert.Equal(1, pages.Where(Function(p) p.StartsWith("GameReport") AndAlso p.Contains("07:12")).Count())
    End Sub

End Class
