Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Members that the form calls and that no file of the first commit writes. Until each is written
    ' from its job, it does nothing, so the program compiles and its other jobs run.

    ''' <summary>Downloads the game report of the current game from LOS (F7, easy access).</summary>
    Private Sub DoLos6Download()
    End Sub

    ''' <summary>Uploads the finished game report to LOS after the check form was confirmed.</summary>
    Private Sub DoLos6Upload(errorMsg As List(Of String), userConfirmsErrors As Boolean)
    End Sub

    ''' <summary>Shows the filled game report for printing (F3).</summary>
    Private Sub ShowFilledGameReport(templateName As String)
    End Sub

    ''' <summary>Shows an empty game report for printing (Ctrl+F3).</summary>
    Private Sub ShowEmptyGameReport()
    End Sub

    ''' <summary>Shows the named print template, filled from the report or empty.</summary>
    Private Sub ShowRazorPreGameForm(templateName As String, empty As Boolean)
    End Sub

    ''' <summary>Completes the players' birthdates after a report was loaded.</summary>
    Private Sub CheckForPlayerBirthdate()
    End Sub

End Class
