' Handles the main form's events for the shootout grid, the live game time, the scheduled start
' time, the officials and referee-confirmation tabs, roster files and the goal-grid option menus.
' Rows of the shootout grid dgvGWS2 become shot objects. The goals of each side are counted, and
' the deciding goal is written into the home or away goal grid and the game summary before the
' live situation is set to end-game. Time edits, clicks and the time wizard all feed
' Session.Current.LiveSituation. Roster save and load pass player lists through JSON serialization
' and the encrypt/decrypt helper, and on load each player is routed through the team's roster
' update manager.
Imports e_grep.Gamereport
Imports e_grep.UpdateManager
Imports e_grep.ui
Imports e_grep.ui.Forms
Imports SyveRa

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Events / handlers"

    ''' <summary>
    ''' Reads the shootout grid by column: 0 is the home scored check, 1 the home shooter, 2 the
    ''' goalie, 3 the away shooter and 4 the away scored check. It then compares how many goals each
    ''' side scored and enters only the deciding goal.
    ''' </summary>
    Private Sub btnAutoWriteDeceisiveGwsShot_Click(sender As Object, e As EventArgs) Handles btnAutoWriteDeceisiveGwsShot.Click
        ' begin parsing of game winning shot grid
        Dim gwsShots As List(Of clsGameWinningShot) = New List(Of clsGameWinningShot)
        ' Every row adds one shot object, including rows with no shooter at all, which keep the
        ' object's default field values.
        For row As Integer = 0 To dgvGWS2.RowCount - 1
            Dim shot = New clsGameWinningShot
            If getDGVvalue(dgvGWS2, 1, row) <> "" Then
                shot.player = CastIntNeg(getDGVvalue(dgvGWS2, 1, row))
                shot.goalie = CastIntNeg(getDGVvalue(dgvGWS2, 2, row))
                ' "1" (the column's TrueValue) or "True" (what Mono's check box cell stores) counts
                ' as scored; any other value, including empty, is a miss.
                If getDGVvalue(dgvGWS2, 0, row) = "1" Or getDGVvalue(dgvGWS2, 0, row).ToUpper = "TRUE" Then
                    shot.hasScored = True
                Else
                    shot.hasScored = False
                End If
                shot.isHomeTeam = True
                ' The shot order is 1-based, so the first grid row is shot 1.
                shot.gwsShotOrder = row + 1
            End If
            ' This block runs after the home block, so a row with both shooters filled ends up as
            ' an away shot and the home values are overwritten. The goalie comes from column 2 in
            ' both cases.
            If getDGVvalue(dgvGWS2, 3, row) <> "" Then
                shot.player = CastIntNeg(getDGVvalue(dgvGWS2, 3, row))
                shot.goalie = CastIntNeg(getDGVvalue(dgvGWS2, 2, row))
                If getDGVvalue(dgvGWS2, 4, row) = "1" Or getDGVvalue(dgvGWS2, 4, row).ToUpper = "TRUE" Then
                    shot.hasScored = True
                Else
                    shot.hasScored = False
                End If
                shot.isHomeTeam = False
                shot.gwsShotOrder = row + 1
            End If
            gwsShots.Add(shot)
        Next

        ' end parsing of game winning shot grid. now analyse what gwsShots contains
        Dim hGoals As List(Of clsGameWinningShot) = gwsShots.Where(Function(x) x.hasScored And x.isHomeTeam).ToList
        Dim vGoals As List(Of clsGameWinningShot) = gwsShots.Where(Function(x) x.hasScored And x.isHomeTeam = False).ToList
        ' Example: home scores in rows 1 and 3 and away scores in row 2, so hGoals has 2 entries,
        ' vGoals has 1 and goalDiff is 1, which enters a home goal.
        Dim goalDiff As Integer = hGoals.Count - vGoals.Count

        ' nothing to do if goal diff is 0
        If goalDiff = 0 Then Exit Sub

        ' if goalDiff > are < 0, then there is a goal to enter. First check, who is home, who is away
        Dim homeValue As Integer = -1
        ' hGoals(vGoals.Count) picks the first home goal that away did not match. With 2 home
        ' goals and 1 away goal, index 1 gives the second home goal, the one that broke the tie.
        If goalDiff > 0 Then
            ' home scores goal
            Dim relevantGoal As clsGameWinningShot = hGoals(vGoals.Count)

            ' add home goal
            Dim shootoutTime As String = GameTime.FromSeconds(Session.Current.Settings.PERIOD_NUM * (Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC) + Session.Current.Settings.OVT_LENGTH * 60).MMSS
            ' The shootout goal is stamped after all regular periods plus one overtime length.
            ' With 3 periods of 20 minutes, 0 added seconds and 5 overtime minutes, that is
            ' 3*(1200+0)+300 = 3900 seconds, formatted by MMSS.
            Me.GoalGridHome.AddShootoutGoal(shootoutTime, relevantGoal.player, relevantGoal.goalie)

            ' go to gamesummary tab
            tabBottom.SelectedTab = tabSummary

            ' Builds a home/away pair of 1 and 0 joined by the configured separator character and
            ' hands it to the game summary, after the summary tab has been selected.
            Dim sText As String = String.Format("1{0}0", Session.Current.Settings.SETT_SEPARATOR_CHAR)
            gspGameSummary.HandleShotsOnGoalEntry_Internal(2, 5, sText, False)
        End If
        ' Mirrors the home branch with the roles swapped: vGoals(hGoals.Count) is the first
        ' unmatched away goal and the summary gets 0 and 1. Both branches fall through to setting
        ' the live time to END-GAME. A tie returns earlier and skips that.
        If goalDiff < 0 Then
            ' away scores goal
            Dim relevantGoal As clsGameWinningShot = vGoals(hGoals.Count)

            ' add away goal
            Dim shootoutTime As String = GameTime.FromSeconds(Session.Current.Settings.PERIOD_NUM * (Session.Current.Settings.PERIOD_LENGTH * 60 + Session.Current.Settings.PERIOD_LENGTH_ADDSEC) + Session.Current.Settings.OVT_LENGTH * 60).MMSS
            Me.GoalGridAway.AddShootoutGoal(shootoutTime, relevantGoal.player, relevantGoal.goalie)

            ' go to gamesummary tab
            tabBottom.SelectedTab = tabSummary

            Dim sText As String = String.Format("0{0}1", Session.Current.Settings.SETT_SEPARATOR_CHAR)
            gspGameSummary.HandleShotsOnGoalEntry_Internal(2, 5, sText, False)
        End If

        ' end of game
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("END-GAME", Session.Current.Data.Gamereport, True)
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each partial text is handed to the live situation as MM:SS.
    ''' </summary>
    Private Sub txtAbsoluteTime_TextChanged(sender As Object, e As EventArgs) Handles txtAbsoluteTime.TextChanged
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(txtAbsoluteTime.Text, True)
    End Sub

    Private Sub tabBottom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabBottom.SelectedIndexChanged
        ' Tab index 1 opens the game officials overlay, but only when no REF1 entry with a person
        ' name exists and no overlay is already held in got.
        If tabBottom.SelectedIndex = 1 Then
            Dim ref1 = GameOfficialArea.GetGameOfficials.Where(Function(x) x.functionName = "REF1" AndAlso Not String.IsNullOrEmpty(x.personName)).FirstOrDefault
            If ref1 Is Nothing AndAlso got Is Nothing Then
                If got Is Nothing Then
                    got = New GameOfficialTable
                End If
                ' The instance created just above is replaced by the form that ShowOverForm
                ' returns. That returned form is the one filled and wired below.
                got = GameOfficialTable.ShowOverForm(Me)

                Dim gameOfficial As clsGameOfficial

                ' Copies every official currently in the officials area into the overlay, then
                ' both commercial permit values, the True and the False variant, each with its
                ' matching flag.
                For Each gameOfficial In GameOfficialArea.GetGameOfficials
                    got.AddGameOfficial(gameOfficial)
                Next
                got.SetCommercialPermit(GameOfficialArea.GetCommercialPermit(True), True)
                got.SetCommercialPermit(GameOfficialArea.GetCommercialPermit(False), False)

                ' Removing the handler before adding it keeps GameOfficialsFullscreenGotClosed
                ' attached once, even if the same form instance reaches this code again.
                RemoveHandler got.Closed, AddressOf GameOfficialsFullscreenGotClosed
                AddHandler got.Closed, AddressOf GameOfficialsFullscreenGotClosed

                ' The commercial permit part is shown only when the IS_DEB setting is on, and the
                ' interface is drawn after all values are set.
                got.showCommercialPermit = Session.Current.Settings.IS_DEB
                got.DrawInterface(True)
            End If
        End If

        ' A tab tagged REFCONFIRM gets the game id and both team ids. Any exception while reading
        ' them, such as missing game data, is caught and ignored, so the tab switch itself still
        ' goes through.
        If Not IsNothing(tabBottom.SelectedTab.Tag) Then
            If tabBottom.SelectedTab.Tag.ToString = "REFCONFIRM" Then
                Try
                    ucRefereeConfirmation.SetValues(Session.Current.Data.Gamereport.gamedata.gameid, Session.Current.Data.Gamereport.HomeTeam.teamid.Value, Session.Current.Data.Gamereport.AwayTeam.teamid.Value)

                Catch ex As Exception

                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' The buttons and the matching menu items below all open the same pre-game form name. The
    ''' second argument is False for the filled variant and True for the empty one.
    ''' </summary>
    Private Sub btnShowFilledShootoutForm_Click(sender As Object, e As EventArgs) Handles btnShowFilledShootoutForm.Click
        ShowRazorPreGameForm("Penaltybogen", False)
    End Sub

    Private Sub btnShowEmptyShootoutForm_Click(sender As Object, e As EventArgs) Handles btnShowEmptyShootoutForm.Click
        ShowRazorPreGameForm("Penaltybogen", True)
    End Sub

    Private Sub ShootoutFilledoutFormToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShootoutFilledoutFormToolStripMenuItem.Click
        ShowRazorPreGameForm("Penaltybogen", False)
    End Sub

    Private Sub ShootoutEmptyFormToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShootoutEmptyFormToolStripMenuItem.Click
        ShowRazorPreGameForm("Penaltybogen", True)
    End Sub

    Private Sub txtGameStart_TextChanged(sender As Object, e As EventArgs) Handles txtGameStart.TextChanged
        If Session.Current.Data.Gamereport IsNot Nothing Then
            Dim hours = 0
            Dim minutes = 0
            Try
                ' The text is trimmed and split on colons, and the first and last parts serve as
                ' hours and minutes.
                Dim parts As List(Of String) = txtGameStart.Text.Trim.Split(":"c).ToList
                ' This only continues once the minutes part has exactly two characters, so a
                ' half-typed value like "19:3" leaves the start untouched. A text without a colon
                ' is read as hours only, so "19" means 19:00.
                If parts.Last.Length <> 2 Then Exit Sub
                ' Non-numeric parts make Convert throw, and the Catch leaves the scheduled start
                ' unchanged.
                hours = Convert.ToInt32(parts.First.Trim)
                If parts.Count > 1 Then minutes = Convert.ToInt32(parts.Last.Trim)
            Catch ex As Exception
                Exit Sub
            End Try

            Dim dt As DateTime = Session.Current.Data.Gamereport.gamedata.ScheduledGameStart
            ' Keeps only the date of the scheduled start and rebuilds the time from the parsed
            ' parts, dropping any seconds. Example: "19:30" gives that date at 19:30. Because
            ' AddHours rolls over, "25:00" gives 01:00 on the following day.
            Dim newStartDate As DateTime = New DateTime(dt.Year, dt.Month, dt.Day)
            newStartDate = newStartDate.AddHours(hours)
            Dim newdt = newStartDate.AddMinutes(minutes)
            Session.Current.Data.Gamereport.gamedata.ScheduledGameStart = newdt
        End If

    End Sub

    Private Sub FileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.Click

    End Sub

    Private Sub UseQuickSaveOnCTRLF4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UseQuickSaveOnCTRLF4ToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' Attached to the disable-port menu item. It only shows an OK message box with language text
    ''' 494 and changes nothing else.
    ''' </summary>
    Private Sub UseLocalCommunicationPortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableLocalCommunicationPortToolStripMenuItem.Click
        Dim msgfrm = New MessageForm
        msgfrm.SetOperationMode(langData("494"), "EGREP", MessageFormButtonOptions.ButtonsOK, "", "")
        msgfrm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each selection change recolours the whole shootout grid so the current row shows which side
    ''' is being entered.
    ''' </summary>
    Private Sub dgvGWS2_SelectionChanged(sender As Object, e As EventArgs) Handles dgvGWS2.SelectionChanged
        HighlightCurrentRowOfGameWinningShots()
    End Sub

    ''' <summary>
    ''' Walks every cell. The current row is coloured by which shooter columns are filled, and every
    ''' other row is reset to black on white. If the grid has no current cell, CurrentCell is
    ''' Nothing and the resulting exception is swallowed, so the recolouring simply stops.
    ''' </summary>
    Private Sub HighlightCurrentRowOfGameWinningShots()
        Try
            For row = 0 To dgvGWS2.Rows.Count - 1
                For column = 0 To dgvGWS2.Columns.Count - 1
                    If dgvGWS2.CurrentCell.RowIndex = row Then
                        If getDGVvalue(dgvGWS2, 1, row) <> "" And getDGVvalue(dgvGWS2, 3, row) = "" Then
                            ' home team is entered here
                            dgvGWS2.Item(column, row).Style.ForeColor = ColorHomeFG
                            dgvGWS2.Item(column, row).Style.BackColor = ColorHomeBG

                        ElseIf getDGVvalue(dgvGWS2, 1, row) = "" And getDGVvalue(dgvGWS2, 3, row) <> "" Then
                            ' away team is entered here
                            dgvGWS2.Item(column, row).Style.ForeColor = ColorAwayFG
                            dgvGWS2.Item(column, row).Style.BackColor = ColorAwayBG

                        ElseIf getDGVvalue(dgvGWS2, 1, row) <> "" And getDGVvalue(dgvGWS2, 3, row) <> "" Then
                            ' both values are bad
                            dgvGWS2.Item(column, row).Style.ForeColor = Color.Red
                            dgvGWS2.Item(column, row).Style.BackColor = Color.Yellow

                        Else
                            ' neither is entered
                            dgvGWS2.Item(column, row).Style.ForeColor = Color.Black
                            dgvGWS2.Item(column, row).Style.BackColor = Color.SkyBlue

                        End If
                    Else
                        dgvGWS2.Item(column, row).Style.ForeColor = Color.Black
                        dgvGWS2.Item(column, row).Style.BackColor = Color.White
                    End If
                Next

                ' give orderer rights only to shooter
                If (getDGVvalue(dgvGWS2, 1, row) = "") Then
                    ' The home scored check in column 0 is editable only when a home shooter is
                    ' entered, and the away check in column 4 likewise only with an away shooter.
                    ' Each check is greyed out while locked.
                    dgvGWS2.Item(0, row).ReadOnly = True
                    dgvGWS2.Item(0, row).Style.ForeColor = Color.LightGray
                Else
                    dgvGWS2.Item(0, row).ReadOnly = False
                    dgvGWS2.Item(0, row).Style.ForeColor = ColorHomeFG
                End If

                If getDGVvalue(dgvGWS2, 3, row) = "" Then
                    dgvGWS2.Item(4, row).ReadOnly = True
                    dgvGWS2.Item(4, row).Style.ForeColor = Color.LightGray
                Else
                    dgvGWS2.Item(4, row).ReadOnly = False
                    dgvGWS2.Item(4, row).Style.ForeColor = ColorAwayFG
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ContextMenuStrip5_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip5.Opening

    End Sub

    Private Sub btnSetPeriod_Click(sender As Object, e As EventArgs) Handles btnSetPeriod.Click
        ' Switches the right-hand tab control to the period-setting page.
        Me.tabRight.SelectedTab = tabSetPeriod
    End Sub

    Private Sub btnEasyAccessTop_Click(sender As Object, e As EventArgs)
        OpenEasyAccess()
    End Sub

    Private Sub btnEasyAccessTopbar_Click(sender As Object, e As EventArgs) Handles btnEasyAccessTopbar.Click
        OpenEasyAccess()
    End Sub

    Private Sub btnIncreaseLivetime_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the supplementary reports overlay with the template texts. The Remove/Add pair keeps
    ''' SupplementaryWasClosed attached once, and the display is refreshed after wiring.
    ''' </summary>
    Private Sub btnSupplementaryReportsTopBar_Click(sender As Object, e As EventArgs) Handles btnSupplementaryReportsTopBar.Click
        Dim gform = SupplementaryReportManager.ShowOverForm(Me, GetSupplementaryReportTemplateTexts())
        RemoveHandler gform.Closed, AddressOf SupplementaryWasClosed
        AddHandler gform.Closed, AddressOf SupplementaryWasClosed

        gform.UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Reacts only to a failed update check by showing an OK message box. A successful check does
    ''' nothing here.
    ''' </summary>
    Private Sub UpdateController_CheckForUpdateCompleted(sender As Object, e As Kjs.AppLife.Update.Controller.CheckForUpdateCompletedEventArgs)

        If Not IsNothing(e.Error) Then
            ' error occured
            Dim msgfrm = New MessageForm
            msgfrm.SetOperationMode("OK", "EGREP", MessageFormButtonOptions.ButtonsOK, "", "")
            msgfrm.ShowDialog()
            Exit Sub

        End If
    End Sub

    Private Sub lblLivetimeValue_Click(sender As Object, e As EventArgs) Handles lblLivetimeValue.Click

        ' Converts the settings into seconds for the ruleset. Example: 3 periods of 20 minutes
        ' with 0 added seconds and 1 overtime of 5 minutes gives GametimeRuleset(3, 1200, 1, 300).
        Dim gameRuleset As New GametimeRuleset(Session.Current.Settings.PERIOD_NUM, (Session.Current.Settings.PERIOD_LENGTH * 60) + Session.Current.Settings.PERIOD_LENGTH_ADDSEC, Session.Current.Settings.OVT_NUM, Session.Current.Settings.OVT_LENGTH * 60)
        Dim cGC As New GametimeConverter(gameRuleset)

        ' With the time wizard on, a dialog proposes a relative time. OK writes the wizard's
        ' absolute time to the live situation, while ManualInput or any other result leaves it
        ' unchanged. With the wizard off, the in-place text field is shown instead.
        If UseTimeWizardToolStripMenuItem.Checked Then
            Dim cTif = New TimeInputForm
            cTif.SetupMultiLanguage()

            Dim newGamerule = cTif.CalculateRelativeTimeToUse()



            cTif.SetFormValues(newGamerule)
            cTif.ShowDialog()

            If cTif.ReturnValue = TimeInputFormReturnValue.ManualInput Then
                Exit Sub
            ElseIf cTif.ReturnValue = TimeInputFormReturnValue.OK Then
                Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(TimeWizard.AbsoluteGametime.MMSS, True)
            End If

        Else
            ShowManualLivetimeField()
        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter hides the text box that raised the event. No Handles clause is shown, so it
    ''' acts only where it is attached with AddHandler.
    ''' </summary>
    Private Sub DoHandleManualEditKeyUpEvent(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            Dim tbSender As TextBox = DirectCast(sender, TextBox)
            tbSender.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the step size in seconds: right click +1, Shift+right −1, left click +60 and Shift+left
    ''' −60. Any other button gives 0 and rewrites the current time. The Shift test is an equality,
    ''' so Shift combined with Ctrl or Alt counts as no Shift.
    ''' </summary>
    Private Sub btnIncreaseLivetime_MouseUp(sender As Object, e As MouseEventArgs) Handles btnIncreaseLivetime.MouseUp
        Dim multiplicator As Integer = 0
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Control.ModifierKeys = Keys.Shift Then
                multiplicator = -1
            Else
                multiplicator = 1
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If Control.ModifierKeys = Keys.Shift Then
                multiplicator = -60
            Else
                multiplicator = 60
            End If
        End If

        ' Adds the step to the current live seconds and passes the result as text. Example: 125 s
        ' plus a left click gives 185 s.
        Session.Current.LiveSituation.SetCurrentGameTimeAsMMSS(CStr(GameTime.FromSeconds(Session.Current.LiveSituation.Gametime.Seconds + multiplicator)), True)
    End Sub

    Private Sub JNRWechselToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JNRWechselToolStripMenuItem.Click
        ' An empty home team name means no game data to work with, so the dialog is not opened.
        If String.IsNullOrEmpty(Session.Current.Data.Gamereport.HomeTeam.teamName) Then Exit Sub

        Dim jnrForm = New JNrChangeForm(Session.Current)
        jnrForm.ShowDialog()
        If jnrForm.IsOK Then
            ' handle change of jnr
            Dim jnrPosition As Integer = If(jnrForm.IsHome, 1, 3)
            ' get all shooters and goalies, and check if their jnr are alright

            For i = 0 To dgvGWS2.RowCount - 1
                Dim Shooter As String = getDGVvalue(dgvGWS2, jnrPosition, i)
                Dim Goalier As String = getDGVvalue(dgvGWS2, 2, i)
                ' In rows where the changed side has no shooter, the goalie column is compared
                ' with the old number instead of a shooter column. Only exact text matches are
                ' replaced.
                If String.IsNullOrEmpty(Shooter) Then
                    If Goalier = jnrForm.OldJNR Then dgvGWS2.Item(2, i).Value = jnrForm.NewJNR
                Else
                    If Shooter = jnrForm.OldJNR Then dgvGWS2.Item(jnrPosition, i).Value = jnrForm.NewJNR
                End If
            Next

        End If
    End Sub


    ''' <summary>
    ''' The four roster menu items all route to HandleRosterSaveLoad with the action text and the
    ''' side.
    ''' </summary>
    Private Sub SaveRosterHomeMenuItem_Click(sender As Object, e As EventArgs) Handles SaveRosterHomeMenuItem.Click
        HandleRosterSaveLoad("SAVE", True)
    End Sub

    Private Sub SaveRosterAwayMenuItem_Click(sender As Object, e As EventArgs) Handles SaveRosterAwayMenuItem.Click
        HandleRosterSaveLoad("SAVE", False)
    End Sub

    Private Sub LoadRosterHomeMenuItem_Click(sender As Object, e As EventArgs) Handles LoadRosterHomeMenuItem.Click
        HandleRosterSaveLoad("LOAD", True)
    End Sub

    Private Sub LoadRosterAwayMenuItem_Click(sender As Object, e As EventArgs) Handles LoadRosterAwayMenuItem.Click
        HandleRosterSaveLoad("LOAD", False)
    End Sub

    ''' <summary>
    ''' Only the action texts "LOAD" and "SAVE" do anything. Load and save share the directory, the
    ''' JSON filter, the default-name rule and the helper pair, so a file written by save can be
    ''' read back by load.
    ''' </summary>
    Private Sub HandleRosterSaveLoad(ByVal action As String, ByVal isHome As Boolean)
        If action = "LOAD" Then
            ' Then its saveLoad
            dlgOpen.InitialDirectory = Session.Current.Settings.SETT_LOADSAVE_DIRECTORY
            dlgOpen.Filter = "e-grep roster file (*.json)|*.json"
            dlgOpen.FilterIndex = 1
            ' The default file name keeps only ASCII letters and spaces from the team name.
            ' Example: "EHC Team-2" becomes "EHC Team".
            Dim regex = New Text.RegularExpressions.Regex("[^a-zA-Z ]")
            If isHome Then
                dlgOpen.FileName = regex.Replace(Session.Current.Data.Gamereport.HomeTeam.teamName, "")
            Else
                dlgOpen.FileName = regex.Replace(Session.Current.Data.Gamereport.AwayTeam.teamName, "")
            End If

            If dlgOpen.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim rosterString As String
            ' Reverses the save path: the file is read as text, decrypted with the same helper and
            ' key, then deserialized into roster entries.
            rosterString = IO.File.ReadAllText(dlgOpen.FileName)
            rosterString = EncryptDecryptHelper.DecryptString("", rosterString)
            Dim lineupData As List(Of RosterData) = IcehockeyHelper.DeserializeLineupData(rosterString)

            If isHome Then
                ' Home roster is loaded
                Dim rosterManager = Session.Current.RosterHomeUpdateManager

                ' Builds a RosterData snapshot of each current player's fields, then passes the
                ' player and that snapshot to the roster update manager.
                For Each player In Session.Current.Data.Gamereport.playersHome
                    Dim buData As New RosterData
                    buData.playerJerseyNr = player.playerJerseyNr
                    buData.isStartingPlayer = player.isStartingPlayer
                    buData.LineupLine = player.LineupLine
                    buData.positionAsString = player.positionAsString
                    buData.captain = player.captain
                    buData.playerAlternativeJerseyNr = player.playerAlternativeJerseyNr
                    buData.LineupLine = player.LineupLine
                    buData.shotsOnGoal = player.shotsOnGoal
                    buData.faceoffOpp = player.faceoffOpp
                    buData.faceoffSuccess = player.faceoffSuccess
                    buData.gameLicenseID = player.gameLicenseID
                    ' Players whose JerseyNumberInt is below −1 are skipped and get no update. For
                    ' the rest, the jersey number is cleared first and filled back in only when
                    ' the file has an entry with the same jersey text.
                    If player.JerseyNumberInt >= -1 Then
                        ' it is a real jersey number. but is it the same as before?
                        buData.playerJerseyNr = ""
                        ' Matching is by exact jersey text, so "07" and "7" do not match. On a
                        ' match, the jersey, position and lineup line come from the file, and the
                        ' other fields stay as they were.
                        Dim loadedPlayerData = lineupData.Where(Function(x) x.playerJerseyNr = player.playerJerseyNr).FirstOrDefault
                        If Not loadedPlayerData Is Nothing Then
                            buData.playerJerseyNr = loadedPlayerData.playerJerseyNr
                            buData.positionAsString = loadedPlayerData.positionAsString
                            buData.LineupLine = loadedPlayerData.LineupLine
                        End If
                        rosterManager.Update(player, buData)
                    End If
                Next

            Else
                ' Away roster
                Dim rosterManager = Session.Current.RosterAwayUpdateManager
                ' The away branch repeats the home logic on playersAway with the away roster
                ' update manager.
                For Each player In Session.Current.Data.Gamereport.playersAway
                    Dim buData As New RosterData
                    buData.playerJerseyNr = player.playerJerseyNr
                    buData.isStartingPlayer = player.isStartingPlayer
                    buData.LineupLine = player.LineupLine
                    buData.positionAsString = player.positionAsString
                    buData.captain = player.captain
                    buData.playerAlternativeJerseyNr = player.playerAlternativeJerseyNr
                    buData.LineupLine = player.LineupLine
                    buData.shotsOnGoal = player.shotsOnGoal
                    buData.faceoffOpp = player.faceoffOpp
                    buData.faceoffSuccess = player.faceoffSuccess
                    buData.gameLicenseID = player.gameLicenseID

                    If player.JerseyNumberInt >= -1 Then
                        ' it is a real jersey number. but is it the same as before?
                        buData.playerJerseyNr = ""
                        Dim loadedPlayerData = lineupData.Where(Function(x) x.playerJerseyNr = player.playerJerseyNr).FirstOrDefault
                        If Not loadedPlayerData Is Nothing Then
                            buData.playerJerseyNr = loadedPlayerData.playerJerseyNr
                            buData.positionAsString = loadedPlayerData.positionAsString
                            buData.LineupLine = loadedPlayerData.LineupLine
                        End If

                        rosterManager.Update(player, buData)
                    End If
                Next

            End If


        ElseIf action = "SAVE" Then


            ' Then its a save

            dlgSave.InitialDirectory = Session.Current.Settings.SETT_LOADSAVE_DIRECTORY
            dlgSave.Filter = "e-grep roster file (*.json)|*.json"
            dlgSave.FilterIndex = 1

            Dim rgx = New Text.RegularExpressions.Regex("[^a-zA-Z ]")
            If isHome Then
                dlgSave.FileName = rgx.Replace(Session.Current.Data.Gamereport.HomeTeam.teamName, "")
            Else
                dlgSave.FileName = rgx.Replace(Session.Current.Data.Gamereport.AwayTeam.teamName, "")
            End If

            If dlgSave.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Dim rosterString As String
            If isHome Then
                ' Serializes the chosen side's full player list. The text is encrypted before
                ' writing, and WriteAllText replaces any existing file of that name.
                rosterString = IcehockeyHelper.SerializeLineupData(Session.Current.Data.Gamereport.playersHome)
            Else
                rosterString = IcehockeyHelper.SerializeLineupData(Session.Current.Data.Gamereport.playersAway)
            End If

            rosterString = EncryptDecryptHelper.EncryptString("", rosterString)

            IO.File.WriteAllText(dlgSave.FileName, rosterString)
        End If
    End Sub

    Private Sub btnAddShootoutShot_Click(sender As Object, e As EventArgs) Handles btnAddShootoutShot.Click
        ' Adds a blank shootout row. Its check cells stay locked until a shooter is entered and
        ' the row is recoloured.
        dgvGWS2.Rows.Add()
    End Sub

    ''' <summary>
    ''' These three handlers each pass all three current menu states to both goal grids, so both
    ''' grids receive the full combination whichever item changed.
    ''' </summary>
    Private Sub AutoAddGoalkeepersInPlusminusToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles AutoAddGoalkeepersInPlusminusToolStripMenuItem.CheckedChanged
        GoalGridHome.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
        GoalGridAway.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
    End Sub

    Private Sub AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.CheckedChanged
        GoalGridHome.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
        GoalGridAway.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
    End Sub

    Private Sub mnuShowPlusMinus_CheckedChanged(sender As Object, e As EventArgs) Handles mnuShowPlusMinus.CheckedChanged
        GoalGridHome.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
        GoalGridAway.SetPlusMinusStates(mnuShowPlusMinus.Checked, AutoAddGoalkeepersInPlusminusToolStripMenuItem.Checked, AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem.Checked)
    End Sub

    ''' <summary>
    ''' The time wizard flag is pushed to both goal grids, both penalty grids and the game summary.
    ''' </summary>
    Private Sub UseTimeWizardToolStripMenuItem_CheckedChanged(sender As Object, e As EventArgs) Handles UseTimeWizardToolStripMenuItem.CheckedChanged
        GoalGridHome.SetTimeWizardUse(UseTimeWizardToolStripMenuItem.Checked)
        GoalGridAway.SetTimeWizardUse(UseTimeWizardToolStripMenuItem.Checked)
        PenaltyGridHome.SetTimeWizardUse(UseTimeWizardToolStripMenuItem.Checked)
        PenaltyGridAway.SetTimeWizardUse(UseTimeWizardToolStripMenuItem.Checked)
        Me.gspGameSummary.SetTimeWizardUse(UseTimeWizardToolStripMenuItem.Checked)
    End Sub

#End Region


    ''' <summary>
    ''' Lays the text box exactly over the live-time label, with the label's bounds and font, so it
    ''' appears in place. The label is then hidden and the box focused and emptied for new input.
    ''' </summary>
    Private Sub ShowManualLivetimeField()
        Me.txtManualLivetime.Left = lblLivetimeValue.Left
        Me.txtManualLivetime.Top = lblLivetimeValue.Top
        Me.txtManualLivetime.Width = lblLivetimeValue.Width
        Me.txtManualLivetime.Height = lblLivetimeValue.Height
        Me.txtManualLivetime.Font = lblLivetimeValue.Font
        Me.txtManualLivetime.BackColor = Color.SkyBlue
        Me.txtManualLivetime.Visible = True

        Me.lblLivetimeValue.Visible = False

        ' Select is called only when the box lacks focus, and the text is cleared last so the box
        ' opens empty.
        If Not Me.txtManualLivetime.Focused Then Me.txtManualLivetime.Select()

        Me.txtManualLivetime.Text = ""

    End Sub

End Class
