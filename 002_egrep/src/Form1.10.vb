' Event handlers and helpers for the main form. They fill penalty grid rows, follow the
' clock-system beacon and turn its time into an absolute game time, and open, save and close the
' beacon connection. Other handlers route quick-function buttons to report and print actions,
' manage supplementary reports and game officials, and top up the game-winning-shot grid. Beacon
' settings are kept as JSON in settings\beacon.txt and are copied into Session.Current.Data once a
' connection is requested. Each time the beacon changes, the on-ice jersey lists are recorded
' under the game second they belong to, and only the first entry for a given second is kept.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Winsock_Orcas
Imports egrepLibUI
Imports egreplib
Imports System.Net.Mail
Imports sync.net
Imports SyveRa
Imports EvsaRen
Imports EGEnumsAndDefinitions
Imports e_grep.Gamereport
Imports e_grep.Wizards

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes each penalty into its own row, starting at firstRowIndex, and adds grid rows when the
    ''' list runs past the end. Penalties after the first one start where the previous penalty
    ''' ended. Example: start 10:00 with two 2-minute penalties gives row 0 column 25 = 10:00 and
    ''' row 1 column 25 = 12:00.
    ''' </summary>
    Private Sub AddPenaltiesToGrid(dgv As DataGridView, penalties As List(Of NewPenaltyEntry),
                                   startOfFirstPenalty As GameTime, firstRowIndex As Integer,
                                   maximumGoalGametime As GameTime)
        ' Starts at -1 because the counter is raised at the top of each pass, so the first penalty
        ' gets offset 0.
        Dim i As Integer = -1
        Dim lastgametime As GameTime = GameTime.FromSeconds(startOfFirstPenalty.Seconds)
        For Each newPen As NewPenaltyEntry In penalties
            i += 1
            ' Only one row is added per pass, which is enough because the offset grows by one per
            ' penalty.
            If firstRowIndex + i > dgv.Rows.Count - 1 Then
                dgv.Rows.Add()
            End If

            dgv.Rows(firstRowIndex + i).Cells(22).Value = newPen.OffenderJerseyNumber
            ' The "/" operator yields a Double, so 120 seconds shows as 2 and 90 seconds as 1.5.
            dgv.Rows(firstRowIndex + i).Cells(23).Value = newPen.PenaltyLengthInSeconds / 60
            dgv.Rows(firstRowIndex + i).Cells(24).Value = newPen.Offence

            ' Null or empty reasons are written as "" so a reused row does not keep an older
            ' value.
            If Not String.IsNullOrEmpty(newPen.OffenceReason) Then
                dgv.Rows(firstRowIndex + i).Cells("P08").Value = newPen.OffenceReason
            Else
                dgv.Rows(firstRowIndex + i).Cells("P08").Value = ""
            End If

            If Not String.IsNullOrEmpty(newPen.ServedByJerseyNumber) Then
                dgv.Rows(firstRowIndex + i).Cells("P07").Value = newPen.ServedByJerseyNumber
            Else
                dgv.Rows(firstRowIndex + i).Cells("P07").Value = ""
            End If

            ' GAMI penalties take the start time in both time columns and do not move lastgametime
            ' forward, so the penalty that follows still queues from the earlier end time.
            If newPen.PenaltyType.ToUpper = "GAMI" Or newPen.PenaltyType.ToUpper = "GA-MI" Then
                'GAMI
                dgv.Rows(firstRowIndex + i).Cells(21).Value = startOfFirstPenalty.MMSS
                dgv.Rows(firstRowIndex + i).Cells(25).Value = startOfFirstPenalty.MMSS
            ElseIf i = 0 Then 'first penalty
                dgv.Rows(firstRowIndex + i).Cells(21).Value = startOfFirstPenalty.MMSS
                dgv.Rows(firstRowIndex + i).Cells(25).Value = startOfFirstPenalty.MMSS
                lastgametime = GameTime.FromSeconds(startOfFirstPenalty.Seconds + newPen.PenaltyLengthInSeconds)
            Else
                ' Column 21 holds the original start for every row, while column 25 holds the
                ' queued start.
                dgv.Rows(firstRowIndex + i).Cells(21).Value = startOfFirstPenalty.MMSS 'original begin
                dgv.Rows(firstRowIndex + i).Cells(25).Value = lastgametime.MMSS
                lastgametime = GameTime.FromSeconds(lastgametime.Seconds + newPen.PenaltyLengthInSeconds)
            End If
            ' The running end time is capped at maximumGoalGametime, and the cap also sets the
            ' column 26 value written below.
            If lastgametime > maximumGoalGametime Then
                lastgametime = maximumGoalGametime
            End If
            ' For a zero-length penalty, column 26 gets the current running end. For a first
            ' penalty this is its start, and for a later one it is its queued start.
            If newPen.PenaltyLengthInSeconds = 0 Then 'abgelaufen
                dgv.Rows(firstRowIndex + i).Cells(23).Value = "0"
                dgv.Rows(firstRowIndex + i).Cells(26).Value = lastgametime.MMSS
            End If
        Next
    End Sub

    Private Sub ShowShortPenaltyColumnsToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ShowShortPenaltyColumnsToolStripMenuItem.Click

        ' The menu check state is stored before both grids are switched, so their shared setting
        ' stays in step with the menu.
        showShortPenaltyColumns = ShowShortPenaltyColumnsToolStripMenuItem.Checked
        Me.PenaltyGridHome.SwitchPenaltyNameLength()
        Me.PenaltyGridAway.SwitchPenaltyNameLength()

    End Sub

    Private Sub ShowPlusMinus_Click(sender As Object, e As EventArgs) Handles mnuShowPlusMinus.Click

        showPlusMinus = mnuShowPlusMinus.Checked
        Me.GoalGridHome.SwitchPlusMinusVisible()
        Me.GoalGridAway.SwitchPlusMinusVisible()
        ' The plus/minus check state and the goalkeeper auto-add menu item both follow the same
        ' flag.
        Session.Current.CheckManager.SetPlusMinusCheckState(showPlusMinus)
        AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked = showPlusMinus


    End Sub

    ''' <summary>
    ''' Runs on every beacon change. It shows the relative time and a period label, then works out
    ''' the absolute game time from the session's period settings. The label is written even when it
    ''' stays "" for an unrecognised period.
    ''' </summary>
    Private Sub BeaconHasChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BeaconConnector.BeaconChanged

        Dim currentBeaconType As SyveRa.BeaconType = BeaconConnector.BeaconType

        txtBeaconTime.Text = BeaconConnector.CurrentGameTimeRelativeMMSS

        ' When the connector reports "ERRO", nothing else is updated and the period and absolute
        ' time boxes keep their previous values.
        If txtBeaconTime.Text = "ERRO" Then
            Exit Sub
        End If

        Dim period = ""

        ' innerPeriod follows a scheme where overtime k is 10 + k and 99 is the shootout.
        ' Non-numeric values, and beacon types other than FFX and DKH, keep the default of 1.
        Dim innerPeriod As Integer = 1
        If currentBeaconType = SyveRa.BeaconType.FFX Then

            If IsNumeric(BeaconConnector.CurrentPeriod) = True Then
                innerPeriod = BeaconConnector.CurrentPeriod

                ' FFX sends the period in that same scheme. For example, 12 gives "OT-2" and
                ' innerPeriod 12, and 99 gives "SO". An exact 10, or a value of 100 or more, is
                ' labelled "1", but innerPeriod still takes the raw value from the line above.
                If Convert.ToInt32(BeaconConnector.CurrentPeriod) < 10 Then
                    period = Convert.ToInt32(BeaconConnector.CurrentPeriod).ToString
                ElseIf Convert.ToInt32(BeaconConnector.CurrentPeriod) > 10 And Convert.ToInt32(BeaconConnector.CurrentPeriod) < 99 Then
                    period = String.Format("OT-{0}", Convert.ToInt32(CDbl(BeaconConnector.CurrentPeriod) - 10).ToString)
                    innerPeriod = BeaconConnector.CurrentPeriod
                ElseIf Convert.ToInt32(BeaconConnector.CurrentPeriod) = 99 Then
                    period = "SO"
                Else
                    period = "1"
                End If
            End If

        ElseIf currentBeaconType = SyveRa.BeaconType.DKH Then

            ' DKH sends "E" for the first overtime and numbers above 3 for later ones. For
            ' example, 5 gives "OT-2" and innerPeriod 10 + 5 - 3 = 12.
            If BeaconConnector.CurrentPeriod = "E" Then
                period = "OT-1"
                innerPeriod = 11
            ElseIf IsNumeric(BeaconConnector.CurrentPeriod) = True Then
                If Convert.ToInt32(BeaconConnector.CurrentPeriod) <= 3 Then
                    period = BeaconConnector.CurrentPeriod
                    innerPeriod = BeaconConnector.CurrentPeriod
                Else
                    period = String.Format("OT-{0}", Convert.ToInt32(BeaconConnector.CurrentPeriod) - 3)
                    innerPeriod = CInt(10 + CDbl(BeaconConnector.CurrentPeriod) - 3)
                End If
            End If
        End If

        txtBeaconPeriod.Text = period

        Dim def As New EvsaRen.GametimeDefinition
        def.PeriodNum = (Session.Current.Settings.PERIOD_NUM)
        ' Period length in seconds is minutes times 60 plus the extra seconds. For example, 20
        ' minutes and 0 seconds gives 1200.
        def.PeriodLengthInSeconds = (Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC)

        def.HasUnlimitedOvertime = False
        ' An OVT_NUM of 1 means one overtime, and any value above 1 is treated as unlimited
        ' overtime.
        If Session.Current.Settings.OVT_NUM > 0 Then
            def.HasOvertime = True
            If (Session.Current.Settings.OVT_NUM > 1) Then def.HasUnlimitedOvertime = True
        Else
            def.HasOvertime = False
        End If
        def.OvertimeLengthInSeconds = Session.Current.Settings.OVT_LENGTH * 60

        If Session.Current.Settings.GWS_SHOTS > 0 Then
            def.HasGameWinningShots = True
        Else
            def.HasGameWinningShots = False
        End If
        Try

            ' The relative time is read as MMSS with no separator. Characters 0 to 1 are minutes
            ' and characters 2 to 3 are seconds, so "1234" becomes 12 minutes 34 seconds. A
            ' shorter or non-numeric string throws and lands in the Catch.
            txtAbsoluteTime.Text = EvsaRen.CalculationHelper.ConvertRelativeDowntimeToAbsoluteUptimeMMSS(
                Convert.ToInt32(BeaconConnector.CurrentGameTimeRelativeMMSS.Substring(0, 2)),
                Convert.ToInt32(BeaconConnector.CurrentGameTimeRelativeMMSS.Substring(2, 2)),
                innerPeriod,
                def)
            txtAbsoluteTime.BackColor = Color.White

            ' The absolute time in seconds is the history key. A jersey snapshot is stored only
            ' the first time a second appears, so later beacon events in that second do not
            ' replace it.
            Dim checkTimeCode = talveno.clsFormula.anytime2sec((txtAbsoluteTime.Text))
            If Not PlayersOnIceHomeHistory.ContainsKey(checkTimeCode) Then
                PlayersOnIceHomeHistory.Add(checkTimeCode, CurrentlyOnIceHomeJerseys)
            End If
            If Not PlayersOnIceAwayHistory.ContainsKey(checkTimeCode) Then
                PlayersOnIceAwayHistory.Add(checkTimeCode, CurrentlyOnIceAwayJerseys)
            End If

        Catch ex As Exception
            ' Crimson marks a failed conversion. The history entries are then skipped for this
            ' event.
            txtAbsoluteTime.BackColor = Color.Crimson
        End Try


    End Sub


    Private Sub UseClockSystemAsDefaultToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UseClockSystemAsDefaultToolStripMenuItem.Click
        UseBeaconValueAsDefault = UseClockSystemAsDefaultToolStripMenuItem.Checked
    End Sub


    Private Sub ConnectToClockSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectToClockSystemToolStripMenuItem.Click

        ' Declared as Object, so SetValues, ShowDialog and GetValues are bound late at run time.
        Dim formulaConnect As Object = New SyveRa.ConnectToBeaconForm()

        Dim filePath As String = System.IO.Path.Combine(Application.StartupPath, "settings", "beacon.txt")
        Try
            Dim line = ""
            ' If beacon.txt is missing, SetValues is never called. Any read, parse or
            ' port-conversion error falls back to the SetValues overload with no arguments.
            If System.IO.File.Exists(filePath) = True Then
                Dim JsonObject As Newtonsoft.Json.Linq.JObject
                Using textData As New IO.StreamReader(filePath)
                    line = textData.ReadToEnd
                End Using
                JsonObject = Newtonsoft.Json.Linq.JObject.Parse(line)
                formulaConnect.SetValues(JsonObject("IpAddress").ToString, Convert.ToInt32(JsonObject("PortNr").ToString), JsonObject("BeaconPassword").ToString, JsonObject("Username").ToString)
            End If
        Catch ex As Exception
            formulaConnect.SetValues()
        End Try

        formulaConnect.ShowDialog()
        ' The dialog returns address, port, username, password and an action word at indexes 0 to
        ' 4. Any action that does not start with "CONNECT" leaves everything unchanged.
        Dim returnValue As List(Of String) = formulaConnect.GetValues
        ' "CONNECTSAVE" first overwrites beacon.txt and then also goes through the connect branch
        ' below, because it starts with "CONNECT".
        If returnValue(4) = "CONNECTSAVE" Then
            Dim dict As Dictionary(Of String, String) = New Dictionary(Of String, String)()
            dict.Add("IpAddress", returnValue(0))
            dict.Add("PortNr", returnValue(1))
            dict.Add("Username", returnValue(2))
            dict.Add("BeaconPassword", returnValue(3))

            Dim jsonString = Newtonsoft.Json.JsonConvert.SerializeObject(dict)
            filePath = System.IO.Path.Combine(Application.StartupPath, "settings")
            ' The settings folder is created when it is missing, so the writer does not fail on a
            ' fresh install.
            If Not System.IO.Directory.Exists(filePath) Then
                Dim di As IO.DirectoryInfo = System.IO.Directory.CreateDirectory(filePath)
            End If
            Using outputFile As New System.IO.StreamWriter(System.IO.Path.Combine(filePath, "beacon.txt"))
                outputFile.WriteLine(jsonString)
                outputFile.Close()
            End Using

            Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Checked = False
        End If

        If returnValue(4).StartsWith("CONNECT") Then
            ' Gray stands for not connected, and the box turns gold only when OpenBeaconConnection
            ' reports success. The existing connection is closed before the new one is opened.
            Me.txtBeaconTime.BackColor = Color.DarkGray
            BeaconConnector.CloseBeaconConnection()
            Dim isConnected = BeaconConnector.OpenBeaconConnection(returnValue(0), Convert.ToInt32(returnValue(1)), returnValue(2), returnValue(3))
            If isConnected = True Then
                Me.txtBeaconTime.BackColor = Color.Gold
            End If
            ' The beacon is made the default time source even if the connection attempt failed.
            Me.UseClockSystemAsDefaultToolStripMenuItem.Checked = True
            UseBeaconValueAsDefault = UseClockSystemAsDefaultToolStripMenuItem.Checked

            Session.Current.Data.SYNC_CLOCK_ADDRESS = returnValue(0)
            Session.Current.Data.SYNC_CLOCK_PORT = returnValue(1)
            Session.Current.Data.SYNC_CLOCK_USERNAME = returnValue(2)
            Session.Current.Data.SYNC_CLOCK_PASSWORD = returnValue(3)
            Me.ReadSoGAndFaceoffsFromInternetToolStripMenuItem.Checked = False
        End If

    End Sub

    Private Sub DisconnectFromClockSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisconnectFromClockSystemToolStripMenuItem.Click
        ' Disconnecting resets the colour and also clears the beacon-as-default option, so manual
        ' times take over again.
        Me.txtBeaconTime.BackColor = Color.DarkGray
        BeaconConnector.CloseBeaconConnection()
        UseClockSystemAsDefaultToolStripMenuItem.Checked = False
        UseBeaconValueAsDefault = UseClockSystemAsDefaultToolStripMenuItem.Checked
    End Sub

    Private Sub EasAccessFormToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EasAccessFormToolStripMenuItem.Click
        OpenEasyAccess()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        OpenEasyAccess()
    End Sub

    Private Sub btnEasyAccess_Click(sender As Object, e As EventArgs) Handles btnEasyAccessSidebar.Click
        OpenEasyAccess()
    End Sub

    Private Sub OpenEasyAccess()
        Dim quickButtons As List(Of String) = New List(Of String)

        ' The quick line-up button is offered only when INPUT_FORMAT is "5".
        If Session.Current.Settings.INPUT_FORMAT = "5" Then
            quickButtons.Add("QUICKLINEUP")
        End If

        ' Button presses on the overlay come back as names through QuickFunction.
        egreplibUI.QuickFunctions.ShowOverForm(Me, AddressOf QuickFunction, quickButtons)
    End Sub

    ''' <summary>
    ''' Routes a quick-function button name to its action. For both print actions, OUTPUT_FORMAT
    ''' chooses the template name. Format 3 shows an unsupported-template message, and values not
    ''' listed do nothing.
    ''' </summary>
    Private Sub QuickFunction(ByVal buttonName As String)
        Select Case buttonName
            Case "DOWNLOADGAMEREPORT" : DoLos6Download()
            Case "PRINTPREGAME"
                Select Case Session.Current.Settings.OUTPUT_FORMAT
                    Case 1, 2
                        ShowRazorPreGameForm("IXRATRA-PreGameFormular", False)
                    Case 3
                        Dim msgForm As New ui.Forms.MessageForm
                        msgForm.SetOperationMode("Unsupported game report document template (ERROR #3786)", "EGREP", ui.Forms.MessageFormButtonOptions.OkOnly, "", "")
                        Dim result As DialogResult = msgForm.ShowDialog()
                    Case 4
                        ShowRazorPreGameForm("DEB-PreGameFormular", False)
                    Case 5
                        ShowRazorPreGameForm("DRIV-PreGameFormular", False)
                    Case 6
                        ShowRazorPreGameForm("DRANODOR-PreGameFormular", False)
                    Case 7
                    Case 8
                        ShowRazorPreGameForm("EESTI-PreGameFormular", False)
                End Select
            Case "QUICKLINEUP" : ShowQuickLineup()
            Case "PRINTINGAME"
                Select Case Session.Current.Settings.OUTPUT_FORMAT
                    Case 1, 2
                        ShowRazorPreGameForm("IXRATRA-Line-up", False)
                    Case 3
                        Dim msgForm As New ui.Forms.MessageForm
                        msgForm.SetOperationMode("Unsupported game report document template (ERROR #3786)", "EGREP", ui.Forms.MessageFormButtonOptions.OkOnly, "", "")
                        Dim result As DialogResult = msgForm.ShowDialog()
                    Case 4
                        ShowRazorPreGameForm("DEB-Offizielle_Mannschaftsaufstellung", False)
                    Case 5
                        ShowRazorPreGameForm("DRIV-Offizielle_Mannschaftsaufstellung", False)
                    Case 6
                        ShowRazorPreGameForm("DRANODOR-Offizielle_Mannschaftsaufstellung", False)
                    Case 7
                        ShowRazorPreGameForm("GARTAREN-Offizielle_Mannschaftsaufstellung", False)
                    Case 8
                        ShowRazorPreGameForm("EESTI-Offizielle_Mannschaftsaufstellung", False)
                End Select
            Case "PRINTGREMPTY" : ShowEmptyGameReport()
            Case "LIVESCORING" : DoSaveAndLiveScore()
            Case "PRINTGR" : ShowFilledGameReport("")
            Case "ERRORCHECK" : DoTheErrorCheck()
            Case "READ3RDPARTY" : DoReadShotsOnGoalAndFaceoffs()
            Case "UPLOADGR" : FinalizeGameReportAndUpload()
            Case "GAMEOFFICIALS" : ShowGameOfficials()
            Case "SUPPREPORT"
                ' RemoveHandler before AddHandler keeps SupplementaryWasClosed attached only once
                ' if the same manager instance comes back again. Removing a handler that is not
                ' attached has no effect.
                Dim _suppManager As ui.SupplementaryReportManager = ui.SupplementaryReportManager.ShowOverForm(Me, GetSupplementaryReportTemplateTexts)
                RemoveHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
                AddHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
                _suppManager.UpdateDisplay()
            Case "SHOOTOUTFORMFILLED" : ShowRazorPreGameForm("Penaltybogen", False)
        End Select
    End Sub

    ''' <summary>
    ''' Sets the checkbox from OUTPUT_FORMAT each time the comments tab is entered, so a manual
    ''' change does not survive leaving and re-entering the tab.
    ''' </summary>
    Private Sub TabPage3_Enter(sender As Object, e As EventArgs) Handles tabComments.Enter
        If Session.Current.Settings.OUTPUT_FORMAT = 1 Then
            Me.cbxPELROMEXRegulation.Checked = False
        Else
            Me.cbxPELROMEXRegulation.Checked = True
        End If


    End Sub
    ''' <summary>
    ''' Passes a single goalkeeper change at game time "0000" as a one-element sequence, carrying
    ''' both starting jersey numbers.
    ''' </summary>
    Public Sub SetStartingGoalkeepers(homeGk As String, awayGk As String)
        Dim firstGkChange As New clsGKchange
        firstGkChange.gametime = "0000"
        firstGkChange.jerseyNrHome = homeGk
        firstGkChange.jerseyNrAway = awayGk
        gspGameSummary.SetGkChanges(Enumerable.Repeat(firstGkChange, 1))
    End Sub

    Private Sub dgvTeamA_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
    End Sub
    Private Sub dgvTeamB_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
    End Sub

    Private Sub dgvGoPeA_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)
    End Sub
    Private Sub dgvGoPeB_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)

    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog for bad cell values.
    ''' </summary>
    Private Sub dgvGWS2_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvGWS2.DataError
    End Sub
    Private Sub dgvThreeStars_DataError(sender As Object, e As DataGridViewDataErrorEventArgs)

    End Sub

    Private Sub wskClient_ErrorReceived(sender As Object, e As WinsockErrorReceivedEventArgs) Handles wskClient.ErrorReceived
    End Sub

    Private Sub SpielOffizielleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpielOffizielleToolStripMenuItem.Click
        ' The quick-function overlay is closed first so the officials tab is not hidden behind it.
        egrepLibUI.QuickFunctions.Close(Me)
        ShowGameOfficials()
    End Sub

    Public Sub ShowGameOfficials()
        Me.tabBottom.SelectedTab = Me.tabGameOfficials
    End Sub
    Private Sub tabZusatzmeldungen_Enter(sender As Object, e As EventArgs)
        Dim _suppManager As ui.SupplementaryReportManager = ui.SupplementaryReportManager.ShowOverForm(Me, GetSupplementaryReportTemplateTexts)
        ' Unlike the menu and quick-function paths, this one checks for Nothing before attaching
        ' the Closed handler.
        If Not IsNothing(_suppManager) Then
            RemoveHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
            AddHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
            _suppManager.UpdateDisplay()
        End If

    End Sub

    Private Sub mnuMainMenu_MenuActivate(sender As Object, e As EventArgs) Handles mnuMainMenu.MenuActivate
        ' Validating child controls here lets edits still pending in a focused control be
        ' validated before a menu command reads the form.
        Me.ValidateChildren()
    End Sub

    ''' <summary>
    ''' Returns the template texts that have no SettingsId or whose SettingsId matches the customer
    ''' name, ignoring case. A missing file or any read or parse error returns an empty list, never
    ''' Nothing.
    ''' </summary>
    Private Function GetSupplementaryReportTemplateTexts() As List(Of Reporting.SupplementaryReportTemplateText)

        Dim templateTexts As New List(Of Reporting.SupplementaryReportTemplateText)
        Dim container As New Reporting.SupplementaryReportTemplateTextContainer

        Try

            Dim FilePath As String = IO.Path.Combine(Application.StartupPath, "config", "SuppReportTemplateTexts.json")

            If IO.File.Exists(FilePath) = True Then

                Dim jsonContent As String = IO.File.ReadAllText(FilePath)
                container = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Reporting.SupplementaryReportTemplateTextContainer)(jsonContent)

                templateTexts = (From t In container.TemplateTexts
                                 Where IsNothing(t.SettingsId) OrElse t.SettingsId.ToUpper = Session.Current.Settings.CustomerName.ToUpper
                                 ).ToList

            End If

        Catch ex As Exception

        End Try

        Return templateTexts

    End Function

    Private Sub SupplementaryReportsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplementaryReportsToolStripMenuItem.Click

        Dim _suppManager As ui.SupplementaryReportManager = ui.SupplementaryReportManager.ShowOverForm(Me, GetSupplementaryReportTemplateTexts)
        RemoveHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
        AddHandler _suppManager.Closed, AddressOf SupplementaryWasClosed
        _suppManager.UpdateDisplay()

    End Sub

    Private Sub SupplementaryWasClosed(sender As Object, e As EventArgs)
        ' The referee-notes checkbox is derived from whether any supplementary reports exist after
        ' the manager closes, so it clears again if all reports were removed.
        If Session.Current.Data.Gamereport.supplementaryReports.Count > 0 Then
            cbxRefereeNotes.Checked = True
        Else
            cbxRefereeNotes.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the officials area from got: it clears the area, copies every official and both
    ''' commercial permits, and then redraws. got is set to Nothing at the end, so this must run
    ''' only once per instance.
    ''' </summary>
    Private Sub GameOfficialsFullscreenGotClosed(sender As Object, e As EventArgs)
        Me.GameOfficialArea.ResetGameOfficials()
        For Each o In got.GetGameOfficials
            GameOfficialArea.AddGameOfficial(o)
        Next
        Me.GameOfficialArea.SetCommercialPermit(got.GetCommercialPermit(True), True)
        Me.GameOfficialArea.SetCommercialPermit(got.GetCommercialPermit(False), False)

        Me.GameOfficialArea.DrawInterface(False)
        got = Nothing
    End Sub

    ''' <summary>
    ''' Makes sure the grid has at least two rows per configured game-winning shot and never removes
    ''' any. For example, GWS_SHOTS = 5 with 3 rows adds 7. When GWS_SHOTS is 0, no rows are added.
    ''' </summary>
    Private Sub tabGameWinningShots_Enter(sender As Object, e As EventArgs) Handles tabGameWinningShots.Enter

        Dim available As Integer = Me.dgvGWS2.Rows.Count
        Dim requested As Integer = 0
        If Session.Current.Settings.GWS_SHOTS > 0 Then
            If available < Session.Current.Settings.GWS_SHOTS * 2 Then
                requested = Session.Current.Settings.GWS_SHOTS * 2 - available
            End If
            For index As Integer = 1 To requested
                Me.dgvGWS2.Rows.Add()
            Next
        End If


    End Sub


End Class
