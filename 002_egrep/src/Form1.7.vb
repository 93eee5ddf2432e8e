' Backs the main form's layout toggles, the end-of-game report check and upload, the refresh of
' the supplementary template text file, the cumulative check-box counter in dgvGWS2, the pre-game
' document menus, and a socket client for a timing server. The upload path runs from the menu
' click through FinalizeGameReportAndUpload. That method fills the report, runs the end-of-game
' error check and checks the mandatory officials. It then shows GamereportCheckForm and calls
' DoLos6Upload only after an OK. On the socket side, cmdConnect toggles wskClient and
' wskClient_StateChanged enables or locks the connection controls. wskClient_DataArrival
' dispatches packets by command, and chat payloads go to Log, which decodes fixed-width clock and
' penalty records into labels.
Imports System.IO
Imports Newtonsoft.Json
Imports Winsock_Orcas
Imports egreplib
Imports e_grep.ErrorCheck
Imports e_grep.Gamereport
Imports e_grep.Reporting
Imports e_grep.ui.Forms
Imports egreplibUI


Partial Class Form1
   Inherits System.Windows.Forms.Form

#Region "Form events between Tabs and Splitters"
   ''' <summary>
   ''' Toggles the right tab strip: a width under 50 expands it to 220, and any other width
   ''' collapses it to 35. The panel and both split containers are then resized to the space left.
   ''' </summary>
   Private Sub tabRight_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles tabRight.MouseDoubleClick

      Dim w As Integer = Me.tabRight.Width
      If w < 50 Then
         Me.tabRight.Width = 220
      ElseIf w >= 50 Then
         Me.tabRight.Width = 35
      End If

      ' The panel takes the form width minus the tab width minus a 10 pixel margin, for example
      ' 1000 - 220 - 10 = 770. Both split containers are set to the same width so they stay
      ' aligned with the panel.
      Me.pPELROMEX.Width = Me.Width - Me.tabRight.Width - 10
      Me.SplitContainer1.Width = Me.pPELROMEX.Width
      Me.SplitContainer2.Width = Me.pPELROMEX.Width
   End Sub


   ''' <summary>
   ''' Copies this splitter's distance to SplitContainer2, so the two containers always divide at
   ''' the same point.
   ''' </summary>
   Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
      Me.SplitContainer2.SplitterDistance = Me.SplitContainer1.SplitterDistance
   End Sub

   ''' <summary>
   ''' Mirror of the handler above: copies SplitContainer2's distance back to SplitContainer1.
   ''' </summary>
   Private Sub SplitContainer2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer2.SplitterMoved
      Me.SplitContainer1.SplitterDistance = Me.SplitContainer2.SplitterDistance
   End Sub

   Private Sub tabBottom_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles tabBottom.MouseDoubleClick
      Dim h As Integer = Me.pBottomDock.Height
      ' A height below 61 expands the dock to 235. Any other height reaches the ElseIf, whose test
      ' is then always true, and collapses the dock to 30.
      If h < 61 Then
         Me.pBottomDock.Height = 235
      ElseIf h >= 1 Then
         Me.pBottomDock.Height = 30
      End If
   End Sub
#End Region

#Region "Game Report generation and upload and related EGREP to LOS upload routines"
   ''' <summary>
   ''' ValidateChildren runs first so values still being edited in controls are validated before the
   ''' report is built from them.
   ''' </summary>
   Private Sub GameReportUploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GameReportUploadToolStripMenuItem.Click
      QuickFunctions.Close(Me)
      Me.ValidateChildren()
      FinalizeGameReportAndUpload()
   End Sub

   ''' <summary>
   ''' Steps run in this order: fill the report, check game errors, check mandatory officials, show
   ''' the check form, then upload. Returning at any step abandons the upload without changing the
   ''' report data.
   ''' </summary>
   Private Sub FinalizeGameReportAndUpload()
      Dim res As DialogResult

      FillGamereport()

      ' errorMsg is filled from the error check log only when this check finds errors. Otherwise
      ' the check form and the upload receive an empty list.
      Dim earlyErrors = Session.Current.CheckManager.CheckErrorsAtEndOfGame()
      Dim errorMsg As New List(Of String)
      If earlyErrors.Any Then
         For Each ln As String In Me.lisErrorCheckLog.Items
            errorMsg.Add(ln)
         Next
         Dim dr As New DialogResult
         Dim m As New MessageForm
         m.SetOperationMode(langData("297") & vbCrLf & langData("298") & vbCrLf & langData("299"), langData("300"), MessageFormButtonOptions.YesNo, langData("506"), langData("505"))
         dr = m.ShowDialog()
         ' Answering No on the error prompt cancels the whole upload. Yes carries on with the
         ' errors still recorded in errorMsg.
         If dr = Windows.Forms.DialogResult.No Then
            Return
         End If
      End If

      Dim referee = SessionExtensions.GetReferee(Session.Current, Session.Current.Data.Gamereport)
      Dim attendance = SessionExtensions.GetAttendance(Session.Current, Session.Current.Data.Gamereport)
      Dim scoreKeeper = SessionExtensions.GetScoreKeeper(Session.Current, Session.Current.Data.Gamereport)

      Dim problemList As New List(Of String)

      'check for empty mandatory fields
      If Session.Current.Settings.SETT_SCOREKEEPER_MANDATORY Then
         If String.IsNullOrEmpty(scoreKeeper) Then
            problemList.Add(langData("294"))
         End If
      End If

      If Session.Current.Settings.SETT_REF_ATT_SCOREKEEPER_MANDATORY Then
         If String.IsNullOrEmpty(scoreKeeper) And Not problemList.Contains(langData("294")) Then
            problemList.Add(langData("294"))
         End If

         If String.IsNullOrEmpty(referee) And Not problemList.Contains(langData("295")) Then
            problemList.Add(langData("295"))
         End If

         If String.IsNullOrEmpty(attendance) And Not problemList.Contains(langData("296")) Then
            problemList.Add(langData("296"))
         End If
      End If
      ' Any missing mandatory name shows the list and switches to the officials tab, so the user
      ' lands where the fields can be filled. No upload happens in this case.
      If problemList.Count > 0 Then
         Dim res2 As New DialogResult
         Dim mf As New MessageForm
         mf.SetOperationMode(String.Join(Environment.NewLine, problemList), langData("313"), MessageFormButtonOptions.OK, "", "")
         res2 = mf.ShowDialog()
         Me.tabBottom.SelectedTab = Me.tabGameOfficials
      Else
         ' f and s are typed Object, so their members are resolved late at run time. A misspelled
         ' member name therefore fails only when this line runs.
         Dim f As Object = New GamereportCheckForm
         Dim s As Object = New GameReportCheckBundle

         ' Each flag is False only when its text box is empty. The text itself is not otherwise
         ' checked.
         If String.IsNullOrEmpty(Me.txtGameNo.Text) Then
            s.IsGameNameOk = False
         Else
            s.IsGameNameOk = True
         End If

         If String.IsNullOrEmpty(Me.txtGameDate.Text) Then
            s.IsScheduledDateOk = False
         Else
            s.IsScheduledDateOk = True
         End If

         If String.IsNullOrEmpty(Me.txtEventName.Text) Then
            s.IsEventOk = False
         Else
            s.IsEventOk = True
         End If

         If String.IsNullOrEmpty(Me.txtVenueName.Text) Then
            s.IsLocationOk = False
         Else
            s.IsLocationOk = True
         End If

         If String.IsNullOrEmpty(Me.txtGameStart.Text) Then
            s.IsStartTimeOk = False
         Else
            s.IsStartTimeOk = True
         End If

         If String.IsNullOrEmpty(Me.txtGameSpectators.Text) Then
            s.IsAttendanceOk = False
         Else
            s.IsAttendanceOk = True
         End If

         ' Role codes passed to HasGameOfficial select which official must be present on the
         ' report for each flag.
         s.IsRefereeOk = Session.Current.Data.Gamereport.HasGameOfficial("REF1")
         s.IsScorekeeperOK = Session.Current.Data.Gamereport.HasGameOfficial("SCOREKEEPER")
         s.IsTimekeeperOk = Session.Current.Data.Gamereport.HasGameOfficial("TIMEKEEPER")
         s.IsManagerHomeOk = Session.Current.Data.Gamereport.HasGameOfficial("TMANAGERHOME")
         s.IsHeadCoachHomeOk = Session.Current.Data.Gamereport.HasGameOfficial("HEADCOACHHOME")
         s.IsManagerAwayOk = Session.Current.Data.Gamereport.HasGameOfficial("TMANAGERAWAY")
         s.IsHeadCoachAwayOk = Session.Current.Data.Gamereport.HasGameOfficial("HEADCOACHAWAY")
         s.IsMedicOk = Session.Current.Data.Gamereport.HasGameOfficial("MEDICALSTAFF")

         s.ErrorList = errorMsg

         f.SetValues(s)
         res = f.ShowDialog
         ' Anything other than OK from the check form stops here. DoLos6Upload also receives
         ' whether the user confirmed the listed errors.
         If res <> DialogResult.OK Then Exit Sub
         DoLos6Upload(errorMsg, f.UserConfirmsErrors)
      End If
   End Sub


   ''' <summary>
   ''' An empty timeout text is ignored. Otherwise the entered mm:ss value is passed to the live
   ''' situation as the current game time, with False as the second argument.
   ''' </summary>
   Private Sub txtTOA_TextChanged(sender As Object, e As EventArgs) Handles gspGameSummary.TimeoutHomeChanged
      If Me.gspGameSummary.TimeoutHome = "" Then Exit Sub
      Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(Me.gspGameSummary.TimeoutHome, False)
   End Sub

   Private Sub txtTOB_TextChanged(sender As Object, e As EventArgs) Handles gspGameSummary.TimeoutAwayChanged
      If Me.gspGameSummary.TimeoutAway = "" Then Exit Sub
      Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(Me.gspGameSummary.TimeoutAway, False)
   End Sub

   ''' <summary>
   ''' Reads the API URL prefix from losConnection.dat, downloads the supplementary template texts,
   ''' and overwrites the local config copy only when the server copy has a later ValidFrom.
   ''' </summary>
   Public Sub CheckForSupplementaryFile()
      Dim supplementaryFilePath As Object = Path.Combine(Application.StartupPath, "config", "SuppReportTemplateTexts.json")
      Dim client As New System.Net.WebClient
      client.Encoding = System.Text.Encoding.UTF8
      Try
         Dim json = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"))
         Dim losConnectionData = JsonConvert.DeserializeObject(Of LosConnectionData)(json)
         Dim customerName = ""
         ' The check is case-insensitive because of ToUpper. Any customer name without that text
         ' sends an empty customerName parameter.
         If Session.Current.Settings.CustomerName.ToUpper.Contains("DRIV") Then
            customerName = "DRIV"
         End If

         Dim url = String.Format("{0}/{1}?customerName={2}", losConnectionData.ApiServerUrlPrefix, "GetSupplementaryTextFile", customerName)
         Dim jsonServer = client.DownloadString(url)
         Dim suppReport = JsonConvert.DeserializeObject(Of SupplementaryReportTemplateTextContainer)(jsonServer)
         Dim jsonAppserver As String = ""
         Dim appserverSuppReport As New SupplementaryReportTemplateTextContainer
         ' The fixed early ValidFrom is the baseline for comparison. If the local file cannot be
         ' read, any server copy with a later ValidFrom replaces it.
         appserverSuppReport.ValidFrom = New Date(2000, 1, 1)
         Try
            jsonAppserver = File.ReadAllText(supplementaryFilePath, System.Text.Encoding.UTF8)
            appserverSuppReport = JsonConvert.DeserializeObject(Of SupplementaryReportTemplateTextContainer)(jsonAppserver)

         Catch ex As Exception
            Dim m As New MessageForm
            m.SetOperationMode(ex.Message & " (ERROR #3737)", "EGREP", MessageFormButtonOptions.OK, "", "")
            Dim res = m.ShowDialog()
            Exit Try
         End Try


         If suppReport.ValidFrom > appserverSuppReport.ValidFrom Then
            jsonAppserver = jsonServer
            File.WriteAllText(supplementaryFilePath, jsonAppserver, System.Text.Encoding.UTF8)
         End If
      Catch ex As Exception

      End Try
      client.Dispose()
   End Sub

   ''' <summary>
   ''' Numeric text is converted with CInt and anything else gives 0. CastIntNeg below differs only
   ''' in returning -1, so callers can tell a non-numeric entry apart from a real 0.
   ''' </summary>
   Private Function CastInt(ByVal s As String)
      If IsNumeric(s) Then
         Return CInt(s)
      End If
      Return 0
   End Function
   Private Function CastIntNeg(ByVal s As String)
      If IsNumeric(s) Then
         Return CInt(s)
      End If
      Return -1
   End Function

   Private Sub dgvGWS2_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvGWS2.CurrentCellDirtyStateChanged, dgvGWS2.CellContentClick
      ' The dirty-state event fires before the edited value is committed. Committing first lets
      ' the counts below see the new value. Mono raises no dirty-state event for a check box
      ' cell, hence the content click too.
      Me.dgvGWS2.CommitEdit(DataGridViewDataErrorContexts.Commit)
      ' Columns 0 and 4 hold the check boxes. After any change in either column, every row is
      ' recounted from the top.
      If Me.dgvGWS2.CurrentCell.ColumnIndex = 0 Or Me.dgvGWS2.CurrentCell.ColumnIndex = 4 Then
         Dim i As Integer
         Dim cH As Integer = 0
         Dim cA As Integer = 0
         For i = 0 To Me.dgvGWS2.RowCount - 1
            ' Empty cells are set to 0 first, so the ToString calls below do not fail on Nothing.
            If Me.dgvGWS2.Item(0, i).Value = Nothing Then
               Me.dgvGWS2.Item(0, i).Value = 0
            End If
            If Me.dgvGWS2.Item(4, i).Value = Nothing Then
               Me.dgvGWS2.Item(4, i).Value = 0
            End If
            If Me.dgvGWS2.Item(0, i).Value.ToString = "1" Or Me.dgvGWS2.Item(0, i).Value.ToString.ToUpper = "TRUE" Then
               cH += 1
            End If
            If Me.dgvGWS2.Item(4, i).Value.ToString = "1" Or Me.dgvGWS2.Item(4, i).Value.ToString.ToUpper = "TRUE" Then
               cA += 1
            End If
            ' Column 5 holds running totals up to and including this row. For example, if rows 0
            ' and 2 are checked in column 0 and row 1 in column 4, row 2 shows 2, the separator,
            ' then 1.
            Me.dgvGWS2.Item(5, i).Value = cH.ToString & Session.Current.Settings.SETT_SEPARATOR_CHAR & cA.ToString
         Next
      End If
   End Sub

#Region "to be removed"
   ''' <summary>
   ''' OUTPUT_FORMAT selects the template name: 1 and 2 share one template, and 3 shows an error.
   ''' Any value without a Case, such as 7, does nothing.
   ''' </summary>
   Private Sub ÖEHVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreGameTCFToolStripMenuItem.Click
      QuickFunctions.Close(Me)
      Select Case Session.Current.Settings.OUTPUT_FORMAT
         Case 1, 2
            ShowRazorPreGameForm("OEHV-PreGameFormular", False)
         Case 3
            Dim m As New MessageForm
            m.SetOperationMode("Unsupported game report document template (ERROR #3786)", "EGREP", MessageFormButtonOptions.OK, "", "")
            Dim res = m.ShowDialog()
         Case 4 ' Deutschland
            ShowRazorPreGameForm("DEB-PreGameFormular", False)
         Case 5
            ShowRazorPreGameForm("DRIV-PreGameFormular", False)
         Case 6 'Israel
            ShowRazorPreGameForm("ISHA-PreGameFormular", False)
         Case 8 'Estland
            ShowRazorPreGameForm("EESTI-PreGameFormular", False)
      End Select

   End Sub


   ''' <summary>
   ''' Uses the same format-to-template mapping as the pre-game menu, but with line-up templates.
   ''' </summary>
   Private Sub ÖEHVGamesheetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InGameTCFGamesheetToolStripMenuItem.Click
      QuickFunctions.Close(Me)
      Select Case Session.Current.Settings.OUTPUT_FORMAT
         Case 1, 2
            ShowRazorPreGameForm("OEHV-Line-up", False)
         Case 3
            Dim m As New MessageForm
            m.SetOperationMode("Unsupported game report document template (ERROR #3821)", "EGREP", MessageFormButtonOptions.OK, "", "")
            Dim res = m.ShowDialog()
         Case 4 ' Deutschland
            ShowRazorPreGameForm("DEB-Offizielle_Mannschaftsaufstellung", False)
         Case 5
            ShowRazorPreGameForm("DRIV-Offizielle_Mannschaftsaufstellung", False)
         Case 6 'Israel
            ShowRazorPreGameForm("ISHA-Offizielle_Mannschaftsaufstellung", False)
         Case 8 'Estland
            ShowRazorPreGameForm("EESTI-Line-up", False)
      End Select
   End Sub

#End Region

   ''' <summary>
   ''' Converts mm:ss text to milliseconds: "12:34" gives (12 * 60 + 34) * 1000 = 754000. Text
   ''' without a colon or with non-numeric parts returns 0 through the Catch.
   ''' </summary>
   Private Function mmss2ms(ByVal value As String) As Integer
      Try
         Dim a = value.Split(CChar(":"))
         Return (CInt(a(0)) * 60 + CInt(a(1))) * 1000
      Catch
         Return 0
      End Try
   End Function

   ''' <summary>
   ''' Starts from the difference in years and subtracts one if this year's birthday has not yet
   ''' come. An exception from the date arithmetic returns -1.
   ''' </summary>
   Private Function GetCurrentAge(ByVal dob As Date) As Integer
      Try
         Dim age As Integer
         ' Calculate the age.
         age = Today.Year - dob.Year
         If dob > Today.AddYears(-age) Then age -= 1
         Return age
      Catch ex As Exception
         Return -1
      End Try
   End Function

   Private Sub Log(ByVal msg As String)
      Dim mins As Integer
      Dim period As Integer

      ' Advances the progress bar by one on every message and wraps it to Minimum past Maximum, so
      ' it acts as an activity indicator.
      Dim v = proMessage.Value
      v += 1
      If v > proMessage.Maximum Then v = proMessage.Minimum
      proMessage.Value = v

      ' Only 70-character messages whose first two characters and character 10 are numeric are
      ' decoded. Other text only moves the progress bar.
      If msg.Length = 70 AndAlso IsNumeric(msg.Substring(10, 1)) AndAlso IsNumeric(msg.Substring(0, 2)) Then
         ' Character 10 holds the period.
         period = CInt(msg.Substring(10, 1))
         ' The period sets an offset in minutes: 1, 2, 3, 8 and 9 map to 0, 20, 40, 60 and 65. Any
         ' other period leaves the offset at 0.
         Select Case period
            Case 1
               mins = 0
            Case 2
               mins = 20
            Case 3
               mins = 40
            Case 8
               mins = 60
            Case 9
               mins = 65
         End Select
         ' For example, a message starting "0512" with period 2 gives 20 + 5 = 25, so the clock
         ' shows 25:12 while the label shows the raw 05:12.
         mins += CType(msg.Substring(0, 2), Integer)
         Me.lblDBmmss.BackColor = Color.LimeGreen
         Me.txtClock.Text = mins.ToString("00") & ":" & msg.Substring(2, 2)
         Me.lblDBmmss.Text = msg.Substring(0, 2) & ":" & msg.Substring(2, 2)
         Me.lblDBperiod.Text = CType(period, String)

         Dim lastPPC As Integer = 0
         Dim currentPPC = ""
         ' The two-character strength code at position 58 selects the status text. The text names
         ' the home or away team from the labels and adds the four characters at position 29. An
         ' unlisted code leaves the status empty.
         Select Case msg.Substring(58, 2)
            Case "55"
               lastPPC = 0
               currentPPC = "FULL STRENGTH"
            Case "54"
               lastPPC = 1
               currentPPC = "POWERPLAY " & Me.lblDBHeim.Text & "  " & msg.Substring(29, 4)
            Case "53"
               lastPPC = 1
               currentPPC = "5 VS 3  " & Me.lblDBHeim.Text & "  " & msg.Substring(29, 4)
            Case "43"
               lastPPC = 1
               currentPPC = "4 VS 3  " & Me.lblDBHeim.Text & "  " & msg.Substring(29, 4)
            Case "45"
               lastPPC = 2
               currentPPC = "POWERPLAY " & Me.lblDBgast.Text & "  " & msg.Substring(29, 4)
            Case "35"
               lastPPC = 2
               currentPPC = "5 VS 3  " & Me.lblDBgast.Text & "  " & msg.Substring(29, 4)
            Case "34"
               lastPPC = 2
               currentPPC = "4 VS 3  " & Me.lblDBgast.Text & "  " & msg.Substring(29, 4)
            Case "44"
               lastPPC = 4
               currentPPC = "4 VS 4  " & msg.Substring(29, 4)
            Case "33"
               lastPPC = 3
               currentPPC = "3 VS 3  " & msg.Substring(29, 4)
         End Select
         Me.tsslPPC.Text = currentPPC
         ' Four fixed four-character fields starting at position 11 fill the two home and two away
         ' penalty labels.
         Me.lblPenHeim1.Text = msg.Substring(11, 4)
         Me.lblPenHeim2.Text = msg.Substring(15, 4)
         Me.lblPenGast1.Text = msg.Substring(19, 4)
         Me.lblPenGast2.Text = msg.Substring(23, 4)

      End If
   End Sub

   Private Sub cmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
      ' Connects using the trimmed host and the port box when closed, and closes when connected.
      ' In any other state nothing happens, and StateChanged keeps the button disabled then.
      Select Case Me.wskClient.State
         Case WinsockStates.Closed
            Me.wskClient.Connect(Me.txtServer.Text.Trim, Convert.ToInt32(Me.nudPort.Value))
         Case WinsockStates.Connected
            Me.wskClient.Close()
      End Select
   End Sub

   Private Sub cmdSend_Click(sender As Object, e As EventArgs) Handles cmdSend.Click
      Dim msg As String
      If Not Me.wskClient.State = WinsockStates.Connected Then
         Dim m As New MessageForm
         m.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #3953)", "EGREP", MessageFormButtonOptions.OK, "", "")
         Dim res = m.ShowDialog()
         Exit Sub
      End If
      ' The user name is a random number from 100000 to 999998. The password comes from four
      ' cryptographic random bytes reduced modulo 899999 and offset by 100000, which gives the
      ' same range.
      Dim rnd As New Random
      Dim user = rnd.Next(100000, 999999).ToString
      Dim passBytes(3) As Byte
      Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
         rng.GetBytes(passBytes)
      End Using
      Dim pass = (100000 + CLng(BitConverter.ToUInt32(passBytes, 0) Mod 899999UI)).ToString
      ' The login command is sent before the display name command.
      msg = "/login " & user & " " & pass
      Me.wskClient.Send(msg)
      msg = "/cname " & Me.txtMyName.Text
      Me.wskClient.Send(msg)
   End Sub

   Private Sub wskClient_StateChanged(sender As Object, e As Winsock_Orcas.WinsockStateChangedEventArgs) Handles wskClient.StateChanged
      Me.lblStatus.Text = String.Format("Status: {0}", e.New_State.ToString)
      ' Closed re-enables all connection inputs, and Connected allows only Close. Any intermediate
      ' state locks everything, so a second connect cannot start while one is pending.
      Select Case e.New_State
         Case WinsockStates.Closed
            Me.cmdConnect.Text = "Connect"
            Me.cmdConnect.Enabled = True
            Me.nudPort.Enabled = True
            Me.txtServer.Enabled = True
            Me.txtClock.BackColor = Color.White
         Case WinsockStates.Connected
            Me.cmdConnect.Text = "Close"
            Me.cmdConnect.Enabled = True
            Me.nudPort.Enabled = False
            Me.txtServer.Enabled = False
         Case Else
            Me.cmdConnect.Enabled = False
            Me.nudPort.Enabled = False
            Me.txtServer.Enabled = False
      End Select
   End Sub

   Private Sub wskClient_Disconnected(sender As Object, e As EventArgs) Handles wskClient.Disconnected
      Me.lstUsers.Items.Clear()
   End Sub

   Private Sub wskClient_DataArrival(sender As Object, e As Winsock_Orcas.WinsockDataArrivalEventArgs) Handles wskClient.DataArrival
      ' Each branch takes an array from the packet and returns early if it holds fewer entries
      ' than the branch reads. u_lst replaces the whole user list, c_lst renames one entry, r_lst
      ' removes one, a_lst adds one, and chat forwards its text to Log.
      Dim data = CStr(Me.wskClient.[Get]())
      Dim msg = New DataPacket(data)
      Select Case msg.Command
         Case "u_lst"
            Dim buf = msg(5000)
            If buf.Length < 1 Then Return
            Me.lstUsers.Items.Clear()
            For Each s In buf
               Me.lstUsers.Items.Add(s)
            Next
         Case "c_lst"
            Dim buf = msg(2)
            If buf.Length < 2 Then Exit Sub
            ' A rename for a user not in the list is ignored because IndexOf returns -1.
            Dim index As Integer = Me.lstUsers.Items.IndexOf(buf(0))
            If index >= 0 Then Me.lstUsers.Items(index) = buf(1)
         Case "r_lst"
            Dim buf = msg(1)
            If buf.Length < 1 Then Exit Sub
            Me.lstUsers.Items.Remove(buf(0))
         Case "a_lst"
            Dim buf = msg(1)
            If buf.Length < 1 Then Exit Sub
            Me.lstUsers.Items.Add(buf(0))
         Case "chat"
            Dim buf = msg(1)
            If buf.Length < 1 Then Exit Sub
            Log(buf(0))
         Case Else
            Log("Unrecognized command.")
      End Select
   End Sub

   Private Sub btnStartStop_Click(sender As Object, e As EventArgs) Handles btnStartStop.Click
      SendStartStopCommand()
   End Sub

   ''' <summary>
   ''' Sends the start/stop command only while connected. Otherwise it shows an error and sends
   ''' nothing.
   ''' </summary>
   Private Sub SendStartStopCommand()
      If Not Me.wskClient.State = WinsockStates.Connected Then
         Dim m As New MessageForm
         m.SetOperationMode("You are currently not connected to the timing beacon server (ERROR #4039)", "EGREP", MessageFormButtonOptions.OK, "", "")
         Dim res = m.ShowDialog()
      Else
         Dim msg As String = "/startstop"
         Me.wskClient.Send(msg)
      End If
   End Sub
#End Region

End Class
