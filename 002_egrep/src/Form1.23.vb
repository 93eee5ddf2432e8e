Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts the countdown of the live-score information in lblUploadInfo: for
    ''' SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION_THRESHOLD seconds the text stays, then timerInfo
    ''' clears it. A new text starts the countdown again.
    ''' </summary>
    Private Sub StartLivescoreLogInformationCountdown()
        SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION = SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION_THRESHOLD
        timerInfo.Stop()
        timerInfo.Start()
    End Sub

    ''' <summary>
    ''' Once a second while the live-score information is shown: counts the seconds down and, at
    ''' zero, stops the timer and clears lblUploadInfo.
    ''' </summary>
    Private Sub timerInfo_Tick(sender As Object, e As EventArgs) Handles timerInfo.Tick
        If SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION > 0 Then
            SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION -= 1
        End If
        If SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION > 0 Then
            Exit Sub
        End If
        timerInfo.Stop()
        If GetLiveScoreUploadInformationIsActive() Then
            SetLiveScoreUploadInformation(String.Empty, pTopOnline.ForeColor, pTopOnline.BackColor)
        End If
    End Sub

End Class
