Imports System.Drawing
Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in) and runs the main window's jobs that
''' failed only under Mono: captions and the databoard clock that Mono drew blank, and the shootout
''' check boxes clicked as a user does.
''' </summary>
Public Class MonoUiRun
    Inherits ScenarioRun

    Public Sub New()
        MyBase.New("monoui")
        Run("MonoUiTests.RunMonoUiJobs", 120)
    End Sub

End Class

Public Class MonoUiTests
    Implements IClassFixture(Of MonoUiRun)

    Private ReadOnly run As MonoUiRun

    Public Sub New(run As MonoUiRun)
        Me.run = run
    End Sub

    Private Function Line(tag As String) As String
        Dim found = run.Output.Split({vbLf}, StringSplitOptions.None).FirstOrDefault(Function(l) l.StartsWith(tag & " "))
        Assert.True(found IsNot Nothing, tag & " missing in:" & vbLf & run.Output)
        Return found.Substring(tag.Length + 1).Trim()
    End Function

    ''' <summary>Whether the control's own painting leaves dark (text) pixels inside its border.</summary>
    Private Shared Function PaintsText(c As Control) As Boolean
        Using bmp As New Bitmap(c.Width, c.Height), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            GetType(Control).GetMethod("OnPaint", Flags).Invoke(c, {New PaintEventArgs(g, c.ClientRectangle)})
            For x = 3 To c.Width - 4
                For y = 3 To c.Height - 4
                    If bmp.GetPixel(x, y).GetBrightness() < 0.3 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    ''' <summary>Runs in e_grep's process (LaunchHost) after the launch.</summary>
    Public Shared Sub RunMonoUiJobs(form As Form1, args As String())
        StartAnsweringDialogs(Function(f)
                                  If f.GetType().Name <> "ShotsOnGoalToSavesForm" Then Return False
                                  Invoke(f, "btnOK_Click", Nothing, EventArgs.Empty)
                                  Return True
                              End Function)
        Console.WriteLine("DRAWN " & String.Join(" ", {"cmdConnect", "cmdSend", "lblDBmmss", "lblDBperiod"}.Select(Function(n) PaintsText(CType(Member(form, n), Control)))))

        ' Shootout: a home goal, an away goal and the away goal taken back, each a click on a check box
        ' as the grid hands it on when the mouse button is released; then the deciding shot.
        CType(Member(form, "tabBottom"), TabControl).SelectedTab = CType(Member(form, "tabGameWinningShots"), TabPage)
        Application.DoEvents()
        Dim gws = CType(Member(form, "dgvGWS2"), DataGridView)
        gws.Rows(0).Cells(1).Value = "9" : gws.Rows(0).Cells(2).Value = "30"
        gws.Rows(1).Cells(2).Value = "1" : gws.Rows(1).Cells(3).Value = "46"
        For Each box In {New Point(0, 0), New Point(4, 1), New Point(4, 1)}
            gws.CurrentCell = gws.Rows(box.Y).Cells(box.X)
            GetType(DataGridView).GetMethod("OnCellContentClick", Flags).Invoke(gws, {New DataGridViewCellEventArgs(box.X, box.Y)})
            Application.DoEvents()
        Next
        Dim goals = Function() Session.Current.Data.Gamereport.goals
        Dim before = goals().Count
        Click(form, "btnAutoWriteDeceisiveGwsShot")
        Console.WriteLine("SHOOTOUT {0} {1} {2} {3}", gws.Rows(1).Cells(5).Value, goals().Count - before, goals().Last().scoredBy, goals().Last().isPShot)
    End Sub

    ''' <summary>The timing-beacon buttons and the databoard clock draw their text.</summary>
    <Fact>
    Public Sub CaptionsAndDataboardClockAreDrawn()
        Assert.Equal("True True True True", Line("DRAWN"))
    End Sub

    ''' <summary>Clicked shootout check boxes give the running score and the deciding goal.</summary>
    <Fact>
    Public Sub ClickedShootoutGoalsGiveRunningScoreAndDecidingGoal()
        Assert.Equal("1:0 1 9 True", Line("SHOOTOUT"))
    End Sub

End Class
