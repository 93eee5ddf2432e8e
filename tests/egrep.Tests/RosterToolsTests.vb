Imports System.Windows.Forms
Imports e_grep
Imports e_grep.UpdateManager

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in, in a copy of the program folder),
''' imports the sample report and runs the roster tools as a user would, through the menu items
''' and buttons of the main window: easy access, quick line-up, supplementary reports, jersey
''' number change, roster save/load and clear jersey numbers. The dialogs they open are answered
''' by a timer, as the user would click them. The tests read the lines it printed.
''' </summary>
Public Class RosterToolsRun
    Inherits ScenarioRun

    Public ReadOnly Property SavedPath As String
        Get
            Return Path.Combine(ProgramDir, "saved-with-report.xml")
        End Get
    End Property

    Public Sub New()
        MyBase.New("roster")
        For Each old In Directory.GetFiles(ProgramDir, "*.json", SearchOption.AllDirectories).Where(Function(f) Not f.Contains("config"))
            File.Delete(old)
        Next
        ' Template texts of the customer DEMO (any case), of all customers and of another customer.
        File.WriteAllText(Path.Combine(ProgramDir, "config", "SuppReportTemplateTexts.json"),
                          "{""ValidFrom"": ""2099-01-01T00:00:00"", ""TemplateTexts"": [" &
                          "{""Category"": ""MATCH"", ""SettingsId"": null, ""TemplateText"": ""all customers""}," &
                          "{""Category"": ""MATCH"", ""SettingsId"": ""demo"", ""TemplateText"": ""demo only""}," &
                          "{""Category"": ""MATCH"", ""SettingsId"": ""OTHER"", ""TemplateText"": ""other only""}]}")
        Run(String.Format("RosterToolsTests.RunRosterTools ""{0}"" ""{1}""", SamplePath, SavedPath), 180)
    End Sub

End Class

Public Class RosterToolsTests
    Implements IClassFixture(Of RosterToolsRun)

    Private ReadOnly run As RosterToolsRun

    Public Sub New(run As RosterToolsRun)
        Me.run = run
    End Sub

    ''' <summary>The next modal dialog that opens is handed to answer, as the user would answer it.</summary>
    Private Shared Sub WhenDialogOpens(answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If dialog Is Nothing Then Return
                               t.Stop()
                               Try
                                   answer(dialog)
                               Catch ex As Exception
                                   Console.WriteLine("DIALOG ERROR " & ex.ToString())
                                   dialog.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks Save/Open of a file dialog, which the code has preset with folder and name.</summary>
    Private Shared Sub ConfirmFileDialog(dialog As Control)
        For Each c As Control In dialog.Controls
            If TypeOf c Is Button AndAlso {"Save", "Open"}.Contains(c.Text.Replace("&", "")) Then
                CType(c, Button).PerformClick()
                Return
            End If
            ConfirmFileDialog(c)
        Next
    End Sub

    Private Shared Function Player(players As IEnumerable(Of Gamereport.clsSinglePlayer), lastName As String) As Gamereport.clsSinglePlayer
        Return players.First(Function(p) p.lastName = lastName)
    End Function

    ''' <summary>
    ''' Runs in e_grep's process (LaunchHost): args are the sample report and the file to save.
    ''' </summary>
    Public Shared Sub RunRosterTools(form As Form1, args As String())
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", True, Nothing)
        Application.DoEvents()
        Dim report = Session.Current.Data.Gamereport

        ' Easy access from the side bar: the panel opens; its "Game officials" button shows that tab.
        Click(form, "btnEasyAccessSidebar")
        Dim panel As Control = form.Controls.Cast(Of Control)().FirstOrDefault(Function(c) TypeOf c Is egreplibUI.QuickFunctions)
        Console.WriteLine("EASY sidebar panel={0}", panel IsNot Nothing)
        CType(panel.Controls.Find("GAMEOFFICIALS", True).First(), Button).PerformClick()
        Console.WriteLine("EASY officials tab={0} panel={1}", CType(Member(form, "tabBottom"), TabControl).SelectedTab.Name,
                          form.Controls.Cast(Of Control)().Any(Function(c) TypeOf c Is egreplibUI.QuickFunctions))

        ' Quick line-up from the top bar's easy access (input format 5): the line-1 goal of the home
        ' team is emptied (Berg, 1) and Lind (30) goes into the goal of line 2, so only the away team
        ' has a starting goalkeeper (Vogel, 1).
        Session.Current.Settings.INPUT_FORMAT = "5"
        Click(form, "btnEasyAccessTopbar")
        panel = form.Controls.Cast(Of Control)().First(Function(c) TypeOf c Is egreplibUI.QuickFunctions)
        WhenDialogOpens(Sub(dialog)
                            Dim home = Member(dialog, "home")
                            Dim slots = CType(Member(home, "Slots"), System.Collections.IList)
                            slots(0).ClearPlayer()
                            Invoke(dialog, "SetActiveSlot", slots(6))
                            Dim button = CType(Member(Member(home, "RosterButtons"), "PlayerButtons"), System.Collections.IEnumerable).Cast(Of Object)().First(Function(b) b.GetPlayer().lastName = "Lind")
                            Invoke(button, "HandleMouseCLick", Member(button, "lblJerseyNr"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                            CType(Member(dialog, "btnOk"), Button).PerformClick()
                        End Sub)
        CType(panel.Controls.Find("QUICKLINEUP", True).First(), Button).PerformClick()
        Application.DoEvents()
        Dim firstChange = CType(Member(form, "gspGameSummary").GetGKChanges(), IEnumerable(Of Gamereport.clsGKchange)).First()
        Console.WriteLine("LINEUP berg={0} lind={1} gk={2}:{3}", Player(report.playersHome, "Berg").LineupLine, Player(report.playersHome, "Lind").LineupLine, firstChange.jerseyNrHome, firstChange.jerseyNrAway)

        ' Supplementary reports (Ctrl+F7): texts of the customer, a report about Novak saved and
        ' the window closed; then the report is saved with the game report.
        Click(form, "SupplementaryReportsToolStripMenuItem")
        Dim manager = Application.OpenForms.OfType(Of ui.SupplementaryReportManager)().First()
        Dim templates = CType(Member(manager, "lisTemplates"), ListBox).Items.Cast(Of Object)().Select(Function(i) i.ToString())
        Console.WriteLine("SUPP templates={0} notes={1}", String.Join("|", templates), CType(Member(form, "cbxRefereeNotes"), CheckBox).Checked)
        CType(Member(manager, "cbxCategory"), ComboBox).Text = "MATCH"
        CType(Member(manager, "txtReportName"), TextBox).Text = "Match penalty Novak"
        CType(Member(manager, "txtReason"), TextBox).Text = "Check from behind"
        Dim persons = CType(Member(manager, "clbPersons"), CheckedListBox)
        persons.SetItemChecked(persons.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString().Contains("NOVAK")), True)
        CType(Member(manager, "btnSave"), Button).PerformClick()
        CType(Member(manager, "btnClose"), Button).PerformClick()
        Application.DoEvents()
        Console.WriteLine("SUPP reports={0} notes={1}", report.supplementaryReports.Count, CType(Member(form, "cbxRefereeNotes"), CheckBox).Checked)
        Click(form, "btnSupplementaryReportsTopBar")
        Console.WriteLine("SUPP topbar={0}", Application.OpenForms.OfType(Of ui.SupplementaryReportManager)().Count())
        Application.OpenForms.OfType(Of ui.SupplementaryReportManager)().First().Close()
        form.SaveGameReport(args(1), False)

        ' Jersey number change: Holm (9) gets number 10, also in his goals and in the shootout grid.
        Dim shootout = CType(Member(form, "dgvGWS2"), DataGridView)
        If shootout.RowCount = 0 Then shootout.Rows.Add()
        shootout.Item(1, 0).Value = "9"
        WhenDialogOpens(Sub(dialog)
                            Dim button = CType(Member(Member(dialog, "teamRosterHome"), "PlayerButtons"), System.Collections.IEnumerable).Cast(Of Object)().First(Function(b) b.GetPlayer().lastName = "Holm")
                            Invoke(button, "HandleMouseCLick", Member(button, "lblJerseyNr"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                            CType(Member(dialog, "lisNewJnr"), ListBox).SelectedItem = 10
                            CType(Member(dialog, "btnOk"), Button).PerformClick()
                        End Sub)
        Click(form, "JNRWechselToolStripMenuItem")
        Console.WriteLine("JNR holm={0} goals={1} shootout={2}", Player(report.playersHome, "Holm").playerJerseyNr,
                          String.Join(",", report.goals.Where(Function(g) g.scoredByHomeTeam).Select(Function(g) g.scoredBy & "/" & g.assistBy)), shootout.Item(1, 0).Value)

        ' Roster save (home), then Harris is moved to line 3 and Holm gets number 12; the roster load
        ' puts Harris back on his saved line and clears the number that the file does not hold.
        WhenDialogOpens(AddressOf ConfirmFileDialog)
        Click(form, "SaveRosterHomeMenuItem")
        Dim rosterFile = CType(Member(form, "dlgSave"), SaveFileDialog).FileName
        Console.WriteLine("ROSTER file={0} plain={1}", Path.GetFileName(rosterFile), File.ReadAllText(rosterFile).Contains("playerJerseyNr"))
        Dim harris = Player(report.playersHome, "Harris"), holm = Player(report.playersHome, "Holm")
        Session.Current.RosterHomeUpdateManager.Update(harris, New RosterData With {.playerJerseyNr = harris.playerJerseyNr, .positionAsString = harris.positionAsString, .LineupLine = 3})
        Session.Current.RosterHomeUpdateManager.Update(holm, New RosterData With {.playerJerseyNr = "12", .positionAsString = holm.positionAsString, .LineupLine = holm.LineupLine})
        WhenDialogOpens(AddressOf ConfirmFileDialog)
        Click(form, "LoadRosterHomeMenuItem")
        Console.WriteLine("ROSTER loaded={0} harris={1}:{2} holm='{3}'", Path.GetFileName(CType(Member(form, "dlgOpen"), OpenFileDialog).FileName),
                          harris.playerJerseyNr, harris.LineupLine, holm.playerJerseyNr)

        ' Clear jersey numbers (Ctrl+N): no player of either team keeps a number.
        Click(form, "ClearJerseyNumbersToolStripMenuItem")
        Console.WriteLine("CLEAR numbered={0} players={1}", report.playersHome.Concat(report.playersAway).Count(Function(p) Not String.IsNullOrEmpty(p.playerJerseyNr)),
                          report.playersHome.Count + report.playersAway.Count)
    End Sub

    ''' <summary>F10's panel opens from the side bar and the top bar; a function button runs its job and closes it.</summary>
    <Fact>
    Public Sub EasyAccessPanelOpensFromItsButtonsAndDispatchesTheFunction()
        Assert.Contains("EASY sidebar panel=True", run.Output)
        Assert.Contains("EASY officials tab=tabGameOfficials panel=False", run.Output)
    End Sub

    ''' <summary>
    ''' Quick line-up writes the lines through the roster update managers, and the starting
    ''' goalkeepers are the line-1 goalkeepers: none at home once its line-1 goal is empty.
    ''' </summary>
    <Fact>
    Public Sub QuickLineupWritesLinesAndSetsTheStartingGoalkeepers()
        Assert.Contains("LINEUP berg= lind=2 gk=:1", run.Output)
    End Sub

    ''' <summary>
    ''' The supplementary reports window offers the texts of the customer (and of all customers);
    ''' the report saved there goes into the game report, ticks "referee notes" on closing and is
    ''' in the saved file.
    ''' </summary>
    <Fact>
    Public Sub SupplementaryReportGoesIntoTheGameReportAndTheSavedFile()
        Assert.Contains("SUPP templates=all customers|demo only notes=False", run.Output)
        Assert.Contains("SUPP reports=1 notes=True", run.Output)
        Assert.Contains("SUPP topbar=1", run.Output)
        Dim session = e_grep.Session.InitSession(run.ProgramDir, "DEMO-settings.xml", "en", True)
        session.LoadFromFile(run.SavedPath)
        Dim saved = session.Data.Gamereport.supplementaryReports.Single()
        Assert.Equal("Match penalty Novak", saved.ReportName)
        Assert.Equal("MATCH", saved.Category)
        Assert.Equal("Novak", saved.AffectedPersons.Single().Lastname)
    End Sub

    ''' <summary>The jersey number change renumbers the player in the roster, his goals and the shootout grid.</summary>
    <Fact>
    Public Sub JerseyNumberChangeRenumbersRosterGoalsAndShootout()
        Assert.Contains("JNR holm=10 goals=10/76,76/10,48/-1 shootout=10", run.Output)
    End Sub

    ''' <summary>
    ''' The saved roster file is encrypted; loading it restores the saved line and clears the
    ''' number of a player whose number is not in the file.
    ''' </summary>
    <Fact>
    Public Sub RosterSaveAndLoadRestoreLinesAndClearUnknownNumbers()
        Assert.Contains("ROSTER file=Harbor City Sharks.json plain=False", run.Output)
        Assert.Contains("ROSTER loaded=Harbor City Sharks.json harris=8:1 holm=''", run.Output)
    End Sub

    ''' <summary>Clear jersey numbers empties the numbers of both teams.</summary>
    <Fact>
    Public Sub ClearJerseyNumbersEmptiesEveryNumber()
        Assert.Matches("CLEAR numbered=0 players=[1-9]", run.Output)
    End Sub

End Class
