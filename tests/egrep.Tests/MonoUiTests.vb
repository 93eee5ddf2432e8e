Imports System.Drawing
Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in) and runs the main window's job that
''' failed only under Mono: captions and the databoard clock that Mono drew blank. (The shootout
''' check boxes clicked as a user does are in LiveEntryTests.)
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
        Console.WriteLine("DRAWN " & String.Join(" ", {"cmdConnect", "cmdSend", "lblDBmmss", "lblDBperiod"}.Select(Function(n) PaintsText(CType(Member(form, n), Control)))))
    End Sub

    ''' <summary>The timing-beacon buttons and the databoard clock draw their text.</summary>
    <Fact>
    Public Sub CaptionsAndDataboardClockAreDrawn()
        Assert.Equal("True True True True", run.Line("DRAWN"))
    End Sub

End Class
