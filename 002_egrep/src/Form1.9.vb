' Fills the game report's time boxes with the current 24-hour time and drives a Winsock client
' connection to a server. SetRealTime takes a named game event and fills only empty boxes. The
' real game start and end are also written into the session's game data, and default error checks
' run after each. A double-click on any time box overwrites it with the current time, but those
' handlers exist only after SetHandlers runs. The two button handlers toggle the connection and
' send a login followed by a name.
Imports Winsock_Orcas
Imports e_grep.ui.Framework
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stamps the current time as "HH:mm" (24-hour, e.g. 19:05) into the field for the given event.
    ''' Each field is written only while empty, so a repeated event keeps the first time. Unknown
    ''' event names change nothing. The real game start and end are also kept when the game data
    ''' already holds them, so a loaded report keeps its own times.
    ''' </summary>
    Private Sub SetRealTime(ByVal field As String)

        If field = "START-1" And txtB1.Text = "" Then
            txtB1.Text = DateTime.Now.ToString("HH:mm")
        End If
        ' The session value is assigned before CheckDefaultErrors runs, so the check sees the new
        ' start time. Both the box and the stored value must be empty.
        If field = "START-1" And txtGameHasStarted.Text = "" AndAlso Session.Current.Data.Gamereport.gamedata.RealGameStart = "" Then
            txtGameHasStarted.Text = DateTime.Now.ToString("HH:mm")
            Session.Current.Data.Gamereport.gamedata.RealGameStart = txtGameHasStarted.Text
            Session.Current.CheckManager.CheckDefaultErrors()
        End If
        If field = "END-1" And txtE1.Text = "" Then
            txtE1.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "START-2" And txtB2.Text = "" Then
            txtB2.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "END-2" And txtE2.Text = "" Then
            txtE2.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "START-3" And txtB3.Text = "" Then
            txtB3.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "END-3" And txtE3.Text = "" Then
            txtE3.Text = DateTime.Now.ToString("HH:mm")
        End If
        ' "START-OVT" and "START-OT" both fill txtBOT, so either spelling works and the first one
        ' wins. The same holds for the END pair below.
        If field = "START-OVT" And txtBOT.Text = "" Then
            txtBOT.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "END-OVT" And txtEOT.Text = "" Then
            txtEOT.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "START-OT" And txtBOT.Text = "" Then
            txtBOT.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "END-OT" And txtEOT.Text = "" Then
            txtEOT.Text = DateTime.Now.ToString("HH:mm")
        End If
        ' "START-GWS" and "START-PS" share the txtBGWS box.
        If (field = "START-GWS" Or field = "START-PS") And txtBGWS.Text = "" Then
            txtBGWS.Text = DateTime.Now.ToString("HH:mm")
        End If
        If field = "END-GAME" And txtGameHasEnded.Text = "" AndAlso Session.Current.Data.Gamereport.gamedata.RealGameEnd = "" Then
            txtGameHasEnded.Text = DateTime.Now.ToString("HH:mm")
            Session.Current.Data.Gamereport.gamedata.RealGameEnd = txtGameHasEnded.Text
            Session.Current.CheckManager.CheckDefaultErrors()
        End If
        ' "END-GAME" also closes the third period if its end is still blank.
        If field = "END-GAME" And txtE3.Text = "" Then
            txtE3.Text = DateTime.Now.ToString("HH:mm")
        End If
        ' The txtEGWS box is stamped only when txtBGWS shows a start time.
        If field = "END-GAME" And txtBGWS.Text <> "" And txtEGWS.Text = "" Then
            txtEGWS.Text = DateTime.Now.ToString("HH:mm")
        End If
        ' Overtime is closed at game end only if it started and txtBGWS is empty. For example,
        ' with txtBOT "21:10", txtBGWS "" and txtEOT "", txtEOT gets the current time.
        If field = "END-GAME" And txtBOT.Text <> "" And txtBGWS.Text = "" And txtEOT.Text = "" Then
            txtEOT.Text = DateTime.Now.ToString("HH:mm")
        End If


    End Sub


    ''' <summary>
    ''' Toggles the link. Closed connects to the trimmed host and the numeric port. Connected closes
    ''' it. Any other state does nothing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        If wskClient.State = WinsockStates.Closed Then
            wskClient.Connect(txtServer.Text.Trim, Convert.ToInt32(nudPort.Value))
        ElseIf wskClient.State = WinsockStates.Connected Then
            wskClient.Close()
        End If
    End Sub

    ''' <summary>
    ''' Stops with a message box when not connected. Nothing is sent in that case.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If wskClient.State <> WinsockStates.Connected Then
            Dim x As New ui.Forms.MessageForm
            x.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #4456)", "EGREP", ui.Forms.MessageFormButtonOptions.Optik1Generall, "", "")
            Dim dr As DialogResult = x.ShowDialog
            Return
        End If
        Dim myRND As New Random()
        ' Random.Next excludes its upper bound, so each number falls in 100000 to 999998, always
        ' six digits.
        Dim str1 As String = myRND.Next(100000, 999999).ToString()
        Dim str2 As String = myRND.Next(100000, 999999).ToString()
        Dim pswd As String = "/login " & str1 & " " & str2
        wskClient.Send(pswd)
        ' Lets pending window messages run between the login send and the name send.
        Application.DoEvents()
        pswd = "/cname " & txtMyName.Text
        wskClient.Send(pswd)
        ' The label turns yellow once both commands have been handed to the client.
        lblDBmmss.BackColor = Color.Yellow


    End Sub

    ''' <summary>
    ''' Each call adds another subscription, so calling it twice makes every handler fire twice per
    ''' double-click.
    ''' </summary>
    Public Sub SetHandlers()
        AddHandler lblPenHeim1.MouseDoubleClick, AddressOf penaltyDblClick
        AddHandler lblPenHeim2.MouseDoubleClick, AddressOf penaltyDblClick
        AddHandler lblPenGast1.MouseDoubleClick, AddressOf penaltyDblClick
        AddHandler lblPenGast2.MouseDoubleClick, AddressOf penaltyDblClick
        AddHandler txtGameHasStarted.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtGameHasEnded.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtB1.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtE1.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtB2.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtE2.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtB3.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtE3.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtBOT.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtEOT.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtBGWS.MouseDoubleClick, AddressOf realTimeDoubleClick
        AddHandler txtEGWS.MouseDoubleClick, AddressOf realTimeDoubleClick

    End Sub


    ''' <summary>
    ''' Overwrites the box even if it already holds a time, unlike SetRealTime. It does not update
    ''' the session's real start or end values.
    ''' </summary>
    Private Sub realTimeDoubleClick(sender As Object, e As MouseEventArgs)

        If TypeOf (sender) Is TextBox Then
            ' The value is held as Object, so the lowercase text assignment below is resolved by
            ' late binding at run time.
            Dim x As Object = CType(sender, TextBox)
            x.text = DateTime.Now.ToString("HH:mm")
        End If
    End Sub

End Class
