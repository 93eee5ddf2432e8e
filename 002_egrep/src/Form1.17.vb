' Quick-saves the game report to the stored file name and flags it for upload, first letting the
' user set a not-yet-live online game live, upload without live scoring, or cancel.
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Async Sub DoSaveAndLiveScore()
        If Me.ExportQuickGameReportToolStripMenuItem.Enabled Then
            ' Without a quick-save file name, only a message appears; nothing is recalculated,
            ' flagged or saved.
            If Session.Current.Settings.QUICKSAVE_FILENAME = "" Then
                Dim msg As New ui.Forms.MessageForm
                msg.SetOperationMode(langData("609"), "EGREP", ui.Forms.MessageFormButtonOptions.OK, "", "")
                Dim r As DialogResult = msg.ShowDialog
                Exit Sub
            End If
            Me.ReCalcMenuItem_Click(Nothing, Nothing)
            ' Flags reset to a live upload on every call, so an earlier no-live choice does not
            ' carry over.
            Session.Current.Settings.SETT_DO_UPLOAD = True
            Session.Current.Settings.SETT_DO_UPLOAD_NOLIVE = False


            Dim los6 As New SyveRa.LOS6WebApi(Session.Current)
            Dim roster As GameLineupStatusInfo = Await los6.GetGameRosterAndLiveStatusData(Session.Current.Data.GAME_ID)
            ' A null roster skips the prompt and saves with the live flags above.
            If (Not roster Is Nothing) Then
                If (roster.GameStatus = 0) Then 'not live
                    Dim fl As New ui.Forms.SetGameToLiveForm
                    fl.SetLanguage(Session.Current)
                    Dim dr As DialogResult = fl.ShowDialog
                    If dr = DialogResult.Cancel Then 'user cancels out of update
                        Exit Sub
                    ElseIf dr = DialogResult.No Then
                        ' No still saves, but marks the upload as not live.
                        Session.Current.Settings.SETT_DO_UPLOAD_NOLIVE = True
                    End If
                End If
            End If


            SaveGameReport(Session.Current.Settings.QUICKSAVE_FILENAME, False)
            ' The title shows the saved file and the time it was saved.
            Me.Text = FORM_TITLE & " [" & Session.Current.Settings.QUICKSAVE_FILENAME & "," & CStr(TimeOfDay) & "]"
        End If
    End Sub

End Class
