' Handles a handful of form events that all work on the shared Session.Current state. Pressing
' Enter in the manual live-time box commits the typed time and switches back to the live-time
' label. Leaving the real start or end box copies its text into the game report and re-runs the
' default error checks. Changing the announcer font size rebuilds the announcer text.
Option Explicit On
Option Strict On
Imports EgrepInterfaces.LiveSituation
Imports egrepLib
Imports IhfDataobject

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

    Private Sub txtManualLivetime_KeyUp(sender As Object, e As KeyEventArgs) Handles txtManualLivetime.KeyUp
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
            ' Whitespace-only input sets no time, but the editor still closes below.
            If txtManualLivetime.Text.Trim <> "" Then
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(txtManualLivetime.Text, True)
            End If
            ' Moving focus to the label returns the display to read-only mode whether or not a
            ' time was set.
            txtManualLivetime.Visible = False
            lblLivetimeValue.Visible = True
            ActiveControl = lblLivetimeValue
        End If


    End Sub

    Private Sub txtGameHasStarted_Leave(sender As Object, e As EventArgs) Handles txtGameHasStarted.Leave
        Session.Current.Data.Gamereport.gamedata.RealGameStart = txtGameHasStarted.Text
        ' Runs after the assignment so the checks see the new start value.
        Session.Current.CheckManager.CheckDefaultErrors()
    End Sub

    Private Sub txtGameHasEnded_Leave(sender As Object, e As EventArgs) Handles txtGameHasEnded.Leave
        Session.Current.Data.Gamereport.gamedata.RealGameEnd = txtGameHasEnded.Text
        ' Same order as for the start time, so the checks see the new end value.
        Session.Current.CheckManager.CheckDefaultErrors()
    End Sub
    Private Sub numAccouncerFontSize_ValueChanged(sender As Object, e As EventArgs) Handles numAccouncerFontSize.ValueChanged
        BuildAnnouncerText()
    End Sub

    Private Sub HEIMToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HEIMToolStripMenuItem.Click

    End Sub

    Private Sub UseTimeWizardToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub QuickSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuickSettingsToolStripMenuItem.Click

    End Sub

    Private Sub OnlineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OnlineToolStripMenuItem.Click

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure base disposal runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
