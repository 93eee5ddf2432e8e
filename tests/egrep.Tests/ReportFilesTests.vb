Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through ScenarioRun) and runs, as a user would: F5 cancelled, F5 with the shipped sample,
''' F6 New game report answered Yes, Ctrl+F4 into a new file; then F5 with the sample again and F5
''' with a plain-text file. The tests read what the program printed and the file it saved.
''' </summary>
Public Class ReportFilesRun
    Inherits ScenarioRun

    Public ReadOnly Property SavedPath As String
        Get
            Return Path.Combine(ProgramDir, "xml", "after-new.xml")
        End Get
    End Property

    Public ReadOnly Property TextPath As String
        Get
            Return Path.Combine(ProgramDir, "notes.txt")
        End Get
    End Property

    Public Sub New()
        MyBase.New("reportfiles")
        File.WriteAllText(TextPath, "Notes for the game" & vbLf & "not a game report" & vbLf)
        Run(String.Format("ReportFilesTests.NewReportAndTextFile ""{0}"" ""{1}"" ""{2}""", SamplePath, SavedPath, TextPath), 180)
    End Sub

End Class

Public Class ReportFilesTests
    Implements IClassFixture(Of ReportFilesRun)

    Private ReadOnly run As ReportFilesRun

    Public Sub New(run As ReportFilesRun)
        Me.run = run
    End Sub

    ''' <summary>What the form shows: header, score, grid rows, the summary's total and the officials.</summary>
    Private Shared Sub PrintForm(label As String, form As Form1)
        Dim rows = Function(control As String, grid As String) CType(Member(Member(form, control), grid), DataGridView).Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
        Dim summary = CType(Member(Member(form, "gspGameSummary"), "dgvGameSummary"), DataGridView)
        Console.WriteLine("{0} header='{1}|{2}|{3}|{4}|{5}|{6}|{7}' score={8} rows={9},{10},{11},{12},{13},{14} total={15} officials={16} id={17} quicksave='{18}'",
                          label, form.theadTeamA.Teamname, form.theadTeamB.Teamname, Member(form, "txtGameNo").Text, Member(form, "txtGameDate").Text,
                          Member(form, "txtGameStart").Text, Member(form, "txtGameSpectators").Text, Member(form, "txtComments").Text,
                          Member(form, "lblCurrentScore").Text,
                          rows("RosterGridTeamA", "dgvRoster"), rows("RosterGridTeamB", "dgvRoster"), rows("GoalGridHome", "dgvGoals"),
                          rows("GoalGridAway", "dgvGoals"), rows("PenaltyGridHome", "dgvPenalties"), rows("PenaltyGridAway", "dgvPenalties"),
                          summary.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells(0).Value) = "TOTAL").Cells(1).Value,
                          Session.Current.Data.Gamereport.gameOfficials.Where(Function(o) Not String.IsNullOrEmpty(o.personName)).Count(),
                          Session.Current.Data.GAME_ID, Session.Current.Settings.QUICKSAVE_FILENAME)
    End Sub

    ''' <summary>A file dialog gets the button named text: Save for Ctrl+F4's, preset with the file name, Cancel for F5's.</summary>
    Private Shared Function ClickButton(f As Form, text As String) As Boolean
        If Not f.Modal Then Return False
        Dim button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = text)
        If button Is Nothing Then Return False
        button.PerformClick()
        Return True
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Runs in e_grep's process (LaunchHost): args are the sample, the file to save and the text file.</summary>
    Public Shared Sub NewReportAndTextFile(form As Form1, args As String())
        ' F5 cancelled in its open dialog.
        Dim cancel = StartAnsweringDialogs(Function(f) ClickButton(f, "Cancel"))
        Click(form, "ImportGameReportToolStripMenuItem")
        cancel.Stop()
        Console.WriteLine("CANCELLED quicksave='{0}'", Session.Current.Settings.QUICKSAVE_FILENAME)
        Dim responder = StartAnsweringDialogs(Function(f) ClickButton(f, "Save"))

        ' F5 with the sample, F6 answered Yes, Ctrl+F4 (no quick-save file: the save dialog asks).
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        PrintForm("LOADED", form)
        Click(form, "NewGameReportToolStripMenuItem")
        PrintForm("NEW", form)
        CType(Member(form, "dlgSave"), SaveFileDialog).FileName = args(1)
        Click(form, "ExportGameReportToolStripMenuItem")
        Console.WriteLine("SAVED " & File.Exists(args(1)))

        ' F5 with the sample again, then F5 with a text file: the program goes on with the sample.
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        form.LoadGameReport(args(2), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        PrintForm("TEXT", form)
        responder.Stop()
    End Sub

    ''' <summary>F5 cancelled sets no quick-save file, so a later Ctrl+F4 still asks where to save.</summary>
    <Fact>
    Public Sub CancelledImportSetsNoQuickSaveFile()
        Assert.Equal("quicksave=''", run.Line("CANCELLED"))
    End Sub

    ''' <summary>F6, answered Yes, leaves no header, grid row, summary figure, official or game id of the old report.</summary>
    <Fact>
    Public Sub NewGameReportEmptiesTheForm()
        Assert.Contains("LOADED header='Harbor City Sharks|Northfield Wolves|", run.Output)
        Assert.Contains("NEW header='||||||' score=0:0 rows=0,0,0,0,0,0 total=0:0 officials=0 id=0 quicksave=''", run.Output)
    End Sub

    ''' <summary>Ctrl+F4 after F6 writes a report without the old players, goals, penalties and officials.</summary>
    <Fact>
    Public Sub SaveAfterNewGameReportHoldsNothingOfTheOldReport()
        Assert.Contains("SAVED True", run.Output)
        Dim session = e_grep.Session.InitSession(run.ProgramDir, "DEMO-settings.xml", "en", True)
        session.LoadFromFile(run.SavedPath)
        Dim gr = session.Data.Gamereport
        Assert.Equal(0, gr.gamedata.gameid)
        Assert.Equal("", gr.HomeTeam.teamName & gr.AwayTeam.teamName)
        Assert.Empty(gr.playersHome.Concat(gr.playersAway))
        Assert.Empty(gr.goals)
        Assert.Empty(gr.penalties)
        Assert.Empty(gr.gameOfficials.Where(Function(o) Not String.IsNullOrEmpty(o.personName)))
    End Sub

    ''' <summary>F5 on a text file does not end the program; the report and form stay as they were.</summary>
    <Fact>
    Public Sub TextFileImportLeavesTheReportAsItWas()
        Assert.True(run.Finished, run.Output)
        Assert.Equal(0, run.ExitCode)
        Dim loaded = run.Output.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("LOADED "))
        Dim text = run.Output.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("TEXT "))
        Assert.Equal(loaded.Substring(7, loaded.IndexOf(" quicksave=") - 7), text.Substring(5, text.IndexOf(" quicksave=") - 5))
    End Sub

End Class
