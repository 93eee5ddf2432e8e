Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' F5 imports the sample report into the running e_grep; then the summary panel's quick shots-on-goal
''' button of period 1 is clicked. Under Mono the summary grids lost the label of their first row
''' on the import (the period "1"), and the button threw.
''' </summary>
Public Class SummaryAfterImportRun
    Inherits ScenarioRun

    Public Sub New()
        MyBase.New("summaryimport")
        Run(String.Format("SummaryAfterImportTests.ImportAndAssignShots ""{0}""", SamplePath), 120)
    End Sub

End Class

Public Class SummaryAfterImportTests
    Implements IClassFixture(Of SummaryAfterImportRun)

    Private ReadOnly run As SummaryAfterImportRun

    Public Sub New(run As SummaryAfterImportRun)
        Me.run = run
    End Sub

    ''' <summary>Runs in e_grep's process (LaunchHost): args(0) is the report to import.</summary>
    Public Shared Sub ImportAndAssignShots(form As Form1, args As String())
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        Dim panel = CType(Member(form, "gspGameSummary"), Control)
        Dim summary = CType(Member(panel, "dgvGameSummary"), DataGridView)
        Dim changes = CType(Member(panel, "dgvGKchanges"), DataGridView)
        summary.EndEdit() : changes.EndEdit()
        Console.WriteLine("LABELS [{0}] [{1}]", summary(0, 0).Value, changes(0, 0).Value)
        StartAnsweringDialogs(Function(f)
                                  If f.GetType().Name <> "ShotsOnGoalToSavesForm" Then Return False
                                  Invoke(f, "btnOK_Click", Nothing, EventArgs.Empty)
                                  Return True
                              End Function)
        Dim quick = CType(Member(panel, "flpQuickSogPeriodButtons"), Control).Controls.OfType(Of Button)().First(Function(b) b.Text = "1")
        Try
            quick.PerformClick()
            Application.DoEvents()
            Console.WriteLine("SOG1 " & CStr(summary(2, 0).Value))
        Catch ex As Exception
            Console.WriteLine("SOG1 " & ex.GetType().Name)
        End Try
    End Sub

    ''' <summary>After the import the first rows keep "1" and "0000"; the period-1 button takes the spin boxes' 0:0.</summary>
    <Fact>
    Public Sub QuickShotsButtonWorksAfterImport()
        Assert.Contains("LABELS [1] [0000]", run.Output)
        Assert.Contains("SOG1 0:0", run.Output)
    End Sub

End Class
