Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports e_grep

''' <summary>
''' Starts e_grep once (through Splash, with the LOS stand-in started on a free port, in a copy of
''' the program folder) and runs the online jobs as a user would, answering each dialog the way a
''' user does: search for settings, download of a game with the teams' saved line-up, upload blocked
''' by the missing scorekeeper, officials from easyRef, upload with confirmation code and QR,
''' download, game access code, last-minute roster update, shots and faceoffs from the internet,
''' quick save + live, highlights, birthdates, final upload and the referee confirmation. The
''' tests read what the program printed and what arrived at the stand-in.
''' </summary>
Public Class OnlineRun
    Inherits ScenarioRun

    Public ReadOnly Requests As String
    Public ReadOnly Highlights As String

    Public Sub New()
        MyBase.New("online")
        ' The shipped sample without its players' birthdates.
        Dim sample = File.ReadAllText(SamplePath)
        Dim noBirthdates = Path.Combine(ProgramDir, "samples", "no-birthdates.xml")
        File.WriteAllText(noBirthdates, Regex.Replace(sample, "<birthdate>[^<]*</birthdate>", ""))

        Run(String.Format("OnlineTests.RunOnlineJobs ""{0}""", noBirthdates), 300,
            Sub()
                ' The home team of game 5002 has saved its line-up for the game.
                Using wc As New WebClient()
                    Dim lineup = "<players><player><jerseynr>5</jerseynr><name1>Saved</name1><name2>Anna</name2><position>D</position><line>1</line><id>10399</id></player>" &
                                 "<player><jerseynr>7</jerseynr><name1>Saved</name1><name2>Bert</name2><position>F</position><line>1</line><id>10398</id></player></players>"
                    wc.UploadValues(String.Format("http://localhost:{0}/api/SavePlayerRosterForGame", LosPort),
                                    New Specialized.NameValueCollection From {{"xmlstring", lineup}, {"isHomeTeam", "1"}, {"gameId", "5002"}})
                End Using
            End Sub)
        Requests = ReadArrived("requests.log")
        Highlights = ReadArrived("highlights.jsonl")
    End Sub

End Class

Public Class OnlineTests
    Implements IClassFixture(Of OnlineRun)

    Private ReadOnly run As OnlineRun

    Public Sub New(run As OnlineRun)
        Me.run = run
    End Sub

#Region " in e_grep's process "

    Private Shared Sub WaitFor(condition As Func(Of Boolean), seconds As Integer)
        Dim until = DateTime.Now.AddSeconds(seconds)
        While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Answers the program's dialogs as they open, as a user would, and prints what they showed.</summary>
    Private Shared Function AnswerDialog(f As Form) As Boolean
        Select Case f.GetType().Name
            Case "PasswordInputForm"
                CType(Member(f, "txtPassword"), TextBox).Text = "DEMO"
                f.DialogResult = DialogResult.OK
            Case "SetGameToLiveForm"
                Console.WriteLine("SET-LIVE-ASKED")
                f.DialogResult = DialogResult.Yes
            Case "GamereportCheckForm"
                CType(Member(f, "chkConfirmErrors"), CheckBox).Checked = True
                f.DialogResult = DialogResult.OK
            Case "GameReportUploadForm"
                If CType(Member(f, "btnUpload"), Button).Enabled Then Invoke(f, "btnDoUpload_Click", Nothing, EventArgs.Empty)
                For Each line In CType(Member(f, "lisInfo"), ListBox).Items
                    Console.WriteLine("UPLOAD-LOG " & CStr(line).Substring(CStr(line).IndexOf(": ") + 2))
                Next
                f.Close()
            Case "LastMinuteRosterUpdateForm"
                ' The players of the league server are there once the buttons are enabled.
                If Not CType(Member(f, "btnTakePlayers"), Button).Enabled Then Return False
                Dim available = CType(Member(f, "downloadedHomePlayers"), IList)
                Member(f, "addedHomePlayers").Add(available(0))
                Invoke(f, "btnTakePlayer_Click", Nothing, EventArgs.Empty)
            Case "GameReportPrintForm"
                Console.WriteLine("PRINT-WITH-QR " & CStr(Member(f, "html")).Contains("<img src=""data:image/png;base64,"))
                f.Close()
            Case Else
                Return False
        End Select
        Return True
    End Function

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(Descendants(child)))
    End Function

    Private Shared Function Home(jersey As String) As Gamereport.clsSinglePlayer
        Return Session.Current.Data.Gamereport.playersHome.FirstOrDefault(Function(p) p.playerJerseyNr = jersey)
    End Function

    ''' <summary>Runs in e_grep's process (LaunchHost) after the launch; args(0) is a report without birthdates.</summary>
    Public Shared Sub RunOnlineJobs(form As Form1, args As String())
        Dim responder = StartAnsweringDialogs(AddressOf AnswerDialog)
        Dim startup = Application.StartupPath

        ' Splash: the launch checked the settings at the server and fetched the supplementary texts;
        ' then "search for settings" with the league access code.
        Dim settingsFile = Path.Combine(startup, "settings", "DEMO-settings.xml")
        Console.WriteLine("SETTINGS-AFTER-LAUNCH " & File.ReadAllText(settingsFile).Substring(0, 4))
        Console.WriteLine("SUPP " & CDate(Newtonsoft.Json.Linq.JObject.Parse(File.ReadAllText(Path.Combine(startup, "config", "SuppReportTemplateTexts.json")))("ValidFrom")).ToString("yyyy-MM-dd"))
        Dim splash = Application.OpenForms.OfType(Of Splash)().First()
        Console.WriteLine("NEWS " & CStr(Member(Member(splash, "txtSplashNews"), "Text")).Split(ChrW(10))(0).Trim())
        File.Delete(settingsFile)
        Invoke(splash, "DoSearchForSettings")
        Console.WriteLine("SEARCHED " & File.Exists(settingsFile) & " " & File.ReadAllText(settingsFile).Substring(0, 4))

        ' Ctrl+D for game 5002, whose home team saved its line-up.
        Dim download = CType(Invoke(form, "DownloadGameReportFromLos", 5002), Task(Of Boolean))
        WaitFor(Function() download.IsCompleted, 30)
        Console.WriteLine("DOWNLOAD5002 {0}|{1}|{2}", download.Result, form.theadTeamA.Teamname, String.Join(",", Session.Current.Data.Gamereport.playersHome.Select(Function(p) p.firstName)))

        ' Ctrl+U without a scorekeeper: blocked; the officials tab opens the officials overlay (no REF1).
        Click(form, "GameReportUploadToolStripMenuItem")
        Dim got = Member(form, "got")
        Console.WriteLine("OVERLAY " & (got IsNot Nothing))
        Invoke(got, "iconButton1_Click", Nothing, EventArgs.Empty)
        Console.WriteLine("EASYREF " & CStr(Member(Member(got, "lblSyncResult"), "Text")))
        ' The scorekeeper typed into the overlay's box.
        Dim box = Descendants(CType(got, Control)).OfType(Of TextBox)().First(Function(t) CStr(t.Tag) = "SCOREKEEPER")
        box.Text = "Muster Karl"
        box.Modified = True
        Invoke(got, "Textbox_Validated", box, EventArgs.Empty)
        Invoke(got, "btnSaveSupp_Click", Nothing, EventArgs.Empty)
        Dim officials = CType(Member(Member(form, "GameOfficialArea"), "GetGameOfficials"), List(Of Gamereport.clsGameOfficial))
        Console.WriteLine("REF1 " & officials.First(Function(o) o.functionName = "REF1").personName)

        ' Ctrl+U again: check form, upload form, confirmation code and the report with its QR code.
        Click(form, "GameReportUploadToolStripMenuItem")
        WaitFor(Function() AnsweredDialogs.Any(Function(f) TypeOf f Is GameReportPrintForm), 30)

        ' Ctrl+D for game 5001, then Ctrl+G.
        download = CType(Invoke(form, "DownloadGameReportFromLos", 5001), Task(Of Boolean))
        WaitFor(Function() download.IsCompleted, 30)
        Console.WriteLine("DOWNLOAD5001 {0}|{1}|{2}", download.Result, form.theadTeamA.Teamname, form.theadTeamB.Teamname)
        Click(form, "ShowGameAccessCodeToolStripMenuItem")
        WaitFor(Function() CType(Member(form, "gboxGameAccessCode"), GroupBox).Visible, 20)
        Console.WriteLine("ACCESSCODE {0} {1}", CType(Member(form, "lblGameAccessCode"), Label).Text, CType(Member(form, "tabRight"), TabControl).SelectedTab.Name)

        ' Ctrl+L: the first player the league server offers for the home team is added.
        Dim before = Session.Current.Data.Gamereport.playersHome.Count
        Click(form, "LastMinuteRosterUpdateToolStripMenuItem1")
        Console.WriteLine("LASTMINUTE {0} {1} {2}", before, Session.Current.Data.Gamereport.playersHome.Count, Session.Current.Data.Gamereport.playersHome.Last().lastName)

        ' Ctrl+F with "from the internet" checked.
        Click(form, "ReadSoGAndFaceoffsFromEGAToolStripMenuItem")
        WaitFor(Function() Home("9")?.shotsOnGoal.GetValueOrDefault() > 0, 20)
        Console.WriteLine("ADDON SOG9={0} SOG76={1} FO48={2}/{3}", Home("9")?.shotsOnGoal, Home("76")?.shotsOnGoal, Home("48")?.faceoffSuccess, Home("48")?.faceoffOpp)

        ' F4 on the downloaded game: not live yet, the user sets it live; saved and sent live.
        Dim quickSave = Session.Current.Settings.QUICKSAVE_FILENAME
        Click(form, "ExportQuickGameReportToolStripMenuItem")
        WaitFor(Function() File.Exists(Path.Combine(startup, "arrived", "uploads", "game-5001-v1.json")), 20)
        Console.WriteLine("QUICKSAVE {0} {1}", Path.GetFileName(quickSave), File.Exists(quickSave))

        ' Highlights: a goal entered and deleted, a penalty, the start of the first period (goals
        ' and penalties hold jersey numbers).
        Session.Current.GoalUpdateManager.Add(New UpdateManager.GoalData With {.gametimeSec = 451, .scoredByHomeTeam = True, .scoredBy = 9, .assistBy = 76, .assist2By = -1})
        Session.Current.GoalUpdateManager.DeleteGoal(Session.Current.Data.Gamereport.goals.Last())
        Session.Current.PenaltyUpdateManager.AddPenalty(New UpdateManager.PenaltyData With {.offender = 9, .servedBy = 9, .isHomeTeam = True, .gametimeSec = 500, .starttime = 500, .endtime = 620, .offence = "HOOK", .penaltyLengthSeconds = 120})
        Session.Current.LiveSituation.SetCurrentGameTimeAsText("START-1", Session.Current.Data.Gamereport, True)
        Dim highlights = Path.Combine(startup, "arrived", "highlights.jsonl")
        WaitFor(Function() File.Exists(highlights) AndAlso {"""GOAL""", "GOAL-DELETE", "PENALTY", "START-1"}.All(Function(s) File.ReadAllText(highlights).Contains(s)), 20)

        ' A report whose players have no birthdates, loaded as a downloaded one is.
        form.LoadGameReport(args(0), True, True, True, True, True, True, True, True, True, True, True, True,
                            True, True, True, True, True, True, "", False, Nothing)
        Dim berg = Session.Current.Data.Gamereport.playersHome.First(Function(p) p.playerid = 10101)
        WaitFor(Function() berg.dateOfBirth.HasValue, 20)
        Console.WriteLine("BIRTHDATE " & berg.dateOfBirth?.ToString("yyyy-MM-dd"))

        ' Ctrl+U of that report (5001 is live now), then the referee confirmation tab.
        Click(form, "GameReportUploadToolStripMenuItem")
        WaitFor(Function() File.Exists(Path.Combine(startup, "arrived", "uploads", "game-5001-v2.xml")), 20)
        Dim tabs = CType(Member(form, "tabBottom"), TabControl)
        tabs.SelectedTab = CType(Member(form, "tabRefSignature"), TabPage)
        Application.DoEvents()
        Dim refereeConfirmation = Member(form, "ucRefereeConfirmation")
        Invoke(refereeConfirmation, "btnRefresh_Click", Nothing, EventArgs.Empty)
        Console.WriteLine("REFEREE {0}|{1}|{2}", CType(Member(refereeConfirmation, "lblGameStatusText"), Label).Text,
                          CType(Member(refereeConfirmation, "lblUploadVersionText"), Label).Text.Split(" "c)(0),
                          CType(Member(refereeConfirmation, "dgvRequestedChanges"), DataGridView).Rows.Count)
        responder.Stop()
    End Sub

#End Region

    ''' <summary>
    ''' Splash: the launch replaced the older local settings with the server's copy and fetched the
    ''' newer supplementary texts; news come from the cache; "search for settings" with the league
    ''' access code saves the league's settings file.
    ''' </summary>
    <Fact>
    Public Sub SplashSearchForSettingsAndLaunchTakeTheServersFiles()
        Assert.Contains("SETTINGS-AFTER-LAUNCH <HD>", run.Output)
        Assert.Contains("SUPP 2026-12-01", run.Output)
        Assert.Contains("NEWS Welcome to e_grep.", run.Output)
        Assert.Contains("MESSAGE Settings found and updated", run.Output)
        Assert.Contains("SEARCHED True <HD>", run.Output)
        Assert.Contains("GetLeagueAccessCodesV2?password=DEMO", run.Requests)
    End Sub

    ''' <summary>Ctrl+D: a game whose home team saved its line-up comes with that line-up.</summary>
    <Fact>
    Public Sub DownloadLoadsTheGameWithTheSavedLineup()
        Assert.Contains("DOWNLOAD5002 True|Riverside Falcons|Anna,Bert", run.Output)
        Assert.Contains("GetEmptyGameReportWithDpLineupForEgrep?theCurrentGameId=5002", run.Requests)
        Assert.Contains("DOWNLOAD5001 True|Harbor City Sharks|Northfield Wolves", run.Output)
        Assert.Contains("GetEmptyGameReportForEgrep?theCurrentGameId=5001", run.Requests)
    End Sub

    ''' <summary>
    ''' Ctrl+U with no scorekeeper: the message names it and nothing is uploaded; the officials tab
    ''' opens the overlay, which takes the referees from easyRef.
    ''' </summary>
    <Fact>
    Public Sub MissingScorekeeperBlocksUploadAndEasyRefFillsTheOfficials()
        Dim output = run.Output
        Assert.True(output.IndexOf("MESSAGE The scorekeeper is missing.") < output.IndexOf("UPLOAD-LOG"))
        Assert.Contains("OVERLAY True", output)
        Assert.Contains("EASYREF 3 officials taken from easyRef", output)
        Assert.Contains("REF1 Hofer", output)
    End Sub

    ''' <summary>
    ''' Ctrl+U through the check form and the upload form: the stand-in keeps the report; the game
    ''' asks for SMS confirmation, so the code is shown and the report is shown with its QR code.
    ''' </summary>
    <Fact>
    Public Sub UploadStoresTheReportAndShowsTheCodeAndQr()
        Dim upload = run.ReadArrived(Path.Combine("uploads", "game-5002-v1.json"))
        Dim code = Newtonsoft.Json.Linq.JObject.Parse(upload)("smsReturnCode").ToString()
        Assert.Matches("^[A-Z0-9]{6}$", code)
        Assert.Contains("UPLOAD-LOG Game report uploaded. Confirmation code: " & code, run.Output)
        Assert.Contains("PRINT-WITH-QR True", run.Output)
        Assert.Contains("<gamename>RSF - HCS</gamename>", run.ReadArrived(Path.Combine("uploads", "game-5002-v1.xml")))
    End Sub

    ''' <summary>
    ''' The errors the check form listed and the user confirmed arrive with the upload; an upload
    ''' without errors sends none.
    ''' </summary>
    <Fact>
    Public Sub ConfirmedErrorsArriveWithTheUpload()
        Dim errors = Function(file As String) CStr(Newtonsoft.Json.Linq.JObject.Parse(run.ReadArrived(Path.Combine("uploads", file)))("errors"))
        Assert.StartsWith("[""Actual game start is missing"",", errors("game-5002-v1.json"))
        Assert.Equal("null", errors("game-5001-v2.json"))
    End Sub

    ''' <summary>Ctrl+G: the game's access code shows in the EGA tab.</summary>
    <Fact>
    Public Sub GameAccessCodeShowsInTheEgaTab()
        Assert.Contains("ACCESSCODE K7PX-3MQA tabEGA", run.Output)
    End Sub

    ''' <summary>Ctrl+L: the chosen player of the league server joins the home roster.</summary>
    <Fact>
    Public Sub LastMinuteRosterUpdateAddsThePlayer()
        Assert.Matches("LASTMINUTE 17 18 \S+", run.Output)
        Assert.Contains("EligiblePlayers?gameId=5001&teamId=101", run.Requests)
    End Sub

    ''' <summary>Ctrl+F from the internet: shots on goal and faceoffs of the league server's actions.</summary>
    <Fact>
    Public Sub ShotsAndFaceoffsFromTheInternetReachThePlayers()
        Assert.Contains("ADDON SOG9=1 SOG76=1 FO48=1/1", run.Output)
    End Sub

    ''' <summary>
    ''' F4 on a game not live yet: the user is asked, the report is saved and sent as live, with the
    ''' user name and version a Ctrl+U upload sends.
    ''' </summary>
    <Fact>
    Public Sub QuickSaveSetsTheGameLive()
        Assert.Contains("SET-LIVE-ASKED", run.Output)
        Assert.Contains("QUICKSAVE 5001.xml True", run.Output)
        Assert.Contains("GetGameRosterAndLiveStatus?gameId=5001", run.Requests)
        Dim live = Newtonsoft.Json.Linq.JObject.Parse(run.ReadArrived(Path.Combine("uploads", "game-5001-v1.json")))
        Dim upload = Newtonsoft.Json.Linq.JObject.Parse(run.ReadArrived(Path.Combine("uploads", "game-5002-v1.json")))
        Assert.Equal(1, CInt(live("status")))
        Assert.Equal(CStr(upload("UploadUsername")) & "|" & CStr(upload("EgrepVersion")), CStr(live("UploadUsername")) & "|" & CStr(live("EgrepVersion")))
        Assert.EndsWith("[e-grep]", CStr(live("UploadUsername")))
    End Sub

    ''' <summary>A goal, its deletion, a penalty and a period start arrive at the stand-in as highlights.</summary>
    <Fact>
    Public Sub HighlightsArriveAtTheStandIn()
        Dim lines = run.Highlights.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) Newtonsoft.Json.Linq.JObject.Parse(l)).ToList()
        Assert.Contains(lines, Function(h) CStr(h("type")) = "GOAL" AndAlso CStr(h("data")("Score")) = "1:0" AndAlso CStr(h("data")("Scorer")("JerseyNr")) = "9" AndAlso CInt(h("data")("Assist")("Id")) = 10110)
        Assert.Contains(lines, Function(h) CStr(h("type")) = "GOAL-DELETE")
        Assert.Contains(lines, Function(h) CStr(h("type")) = "PENALTY" AndAlso CStr(h("data")("Offender")("JerseyNr")) = "9")
        Assert.Contains(lines, Function(h) CStr(h("type")) = "PERIOD" AndAlso CStr(h("data")("EventFullname")) = "START-1")
    End Sub

    ''' <summary>A loaded report without birthdates gets them from the league server.</summary>
    <Fact>
    Public Sub MissingBirthdatesComeFromTheLeagueServer()
        Assert.Contains("BIRTHDATE 1994-10-04", run.Output)
        Assert.Contains("GetBirthdatesFromPlayerIds?playerIds=", run.Requests)
    End Sub

    ''' <summary>The referee confirmation tab shows the status and the remarks of the uploaded versions.</summary>
    <Fact>
    Public Sub RefereeConfirmationShowsStatusAndRemarks()
        Assert.Contains("REFEREE Completed|v2|3", run.Output)
        Assert.Contains("/dp/GetGameReportRefereeForEgrep?gameId=5001&homeId=101&awayId=102", run.Requests)
    End Sub

End Class
