''' <summary>
''' 005's power-play analysis of one game report, as the SOAP stand-in runs it before it answers.
''' </summary>
Public Class GamestrengthTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with the base directory as
    ''' working directory.
    ''' </summary>
    Public Sub New()
        ' The analysis writes its trace file "d:\egrep.txt" into the working directory.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
    End Sub

    ''' <summary>
    ''' Times are game seconds; the default length of 120 seconds makes a minor unless a test passes
    ''' another length.
    ''' </summary>
    Private Shared Function Pen(home As Boolean, by As Integer, at As Integer, Optional length As Integer = 120) As LOSwebservice.clsPenalty
        Return New LOSwebservice.clsPenalty With {.isHomeTeam = home, .offender = by, .gametime = at, .penaltyLengthSeconds = length}
    End Function

    ''' <summary>
    ''' The analysis runs in the clsGamestrength constructor and writes its results into the report,
    ''' so only the report is returned. The clock is given as "MM:SS".
    ''' </summary>
    Private Shared Function Analyse(clock As String, ParamArray penalties() As LOSwebservice.clsPenalty) As LOSwebservice.CompleteGameReport
        Dim report As New LOSwebservice.CompleteGameReport
        report.gamedata.currentGameTime = clock
        report.penalties.AddRange(penalties)
        Dim unused As New LOSwebservice.clsGamestrength(report)
        Return report
    End Function

    <Fact>
    Public Sub A_minor_behind_a_running_major_ends_on_time()
        ' The minor at 120 s runs its own 120 s while the major runs from 60 s to 360 s, so it
        ' ends at 120 + 120 = 240.
        Dim report = Analyse("08:00", Pen(True, 10, 60, 300), Pen(True, 11, 120))
        Assert.Equal("2/2", report.HomeTeam.ShorthandedSuccess & "/" & report.HomeTeam.ShorthandedOpp)
        Assert.Equal(240, report.penalties(1).calcEndTime)
    End Sub

    <Fact>
    Public Sub The_minor_of_a_major_plus_minor_starts_when_the_majors_cancel()
        ' The two 300 s majors cancel each other, so player 10's minor starts at once (300 to 420)
        ' and gives the away team its power play.
        Dim report = Analyse("10:00", Pen(True, 10, 300, 300), Pen(True, 10, 300), Pen(False, 20, 300, 300))
        Assert.Equal(1, report.AwayTeam.PowerPlayOpp)
        Assert.Equal("300-420", report.penalties(1).calcStartTime & "-" & report.penalties(1).calcEndTime)
    End Sub

    <Fact>
    Public Sub A_waiting_penalty_gets_its_end_anew_when_the_report_is_analysed_again()
        ' The third penalty waits for a slot, which opens at 180 when a penalty taken at 60 ends,
        ' so it runs 180 to 300 once the clock reaches 03:30 (210 s).
        Dim report = Analyse("01:40", Pen(False, 20, 60), Pen(False, 21, 60), Pen(False, 22, 90))
        report.gamedata.currentGameTime = "03:30"
        Dim again As New LOSwebservice.clsGamestrength(report)
        Assert.Equal("180-300", report.penalties(2).calcStartTime & "-" & report.penalties(2).calcEndTime)
    End Sub

    <Fact>
    Public Sub Figures_are_stored_when_the_trace_file_cannot_be_written()
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
        Try
            ' A folder under the trace file's name stands for a drive that cannot be written.
            dir.CreateSubdirectory("d:\egrep.txt")
            IO.Directory.SetCurrentDirectory(dir.FullName)
            ' One away penalty gives the home team one power-play opportunity.
            Assert.Equal(1, Analyse("05:00", Pen(False, 20, 60)).HomeTeam.PowerPlayOpp)
        Finally
            ' The working directory is restored before the folder is deleted.
            IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
            dir.Delete(True)
        End Try
    End Sub
End Class
