Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' F5 imports the shipped sample report, a finished game (live time END-GAME, game start 19:32, end
''' 21:41), then Ctrl+F4 saves it; e_grep runs through ScenarioRun.
''' </summary>
Public Class ImportTimesRun
    Inherits ScenarioRun

    Public ReadOnly Property SavedPath As String
        Get
            Return Path.Combine(ProgramDir, "xml", "import-times.xml")
        End Get
    End Property

    Public Sub New()
        MyBase.New("importtimes")
        Run(String.Format("ImportTimesTests.ImportAndSave ""{0}"" ""{1}""", SamplePath, SavedPath), 120)
    End Sub

End Class

Public Class ImportTimesTests
    Implements IClassFixture(Of ImportTimesRun)

    Private ReadOnly run As ImportTimesRun

    Public Sub New(run As ImportTimesRun)
        Me.run = run
    End Sub

    ''' <summary>Runs in e_grep's process (LaunchHost): args are the report to import and the file to save.</summary>
    Public Shared Sub ImportAndSave(form As Form1, args As String())
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        Console.WriteLine("SHOWN {0}-{1}", Member(form, "txtGameHasStarted").Text, Member(form, "txtGameHasEnded").Text)
        form.SaveGameReport(args(1), False)
    End Sub

    ''' <summary>The report's own game start and end are shown after the import and written by the save, not the time of the import.</summary>
    <Fact>
    Public Sub ImportedGameKeepsItsGameStartAndEndThroughSave()
        Assert.Contains("SHOWN 19:32-21:41", run.Output)
        Dim session = e_grep.Session.InitSession(run.ProgramDir, "DEMO-settings.xml", "en", True)
        session.LoadFromFile(run.SavedPath)
        Assert.Equal("19:32", session.Data.Gamereport.gamedata.RealGameStart)
        Assert.Equal("21:41", session.Data.Gamereport.gamedata.RealGameEnd)
    End Sub

End Class
