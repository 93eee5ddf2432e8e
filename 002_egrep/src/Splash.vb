' Implements the start window. On load it reads the splash texts from a JSON language file, fills
' the language and settings lists, and shows news that is downloaded or read from a local cache.
' Choosing a language swaps the flag images and relabels the controls from those texts. Launching
' saves the chosen settings file and language, starts a session, and asks the web service for
' settings under the session's access code. If the server copy is newer it is stored and the
' session is started again, then the main form opens and this window hides. The launch controls
' are hidden when the update check reports an available update.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports Winsock
Imports egreplib
Imports egreplibUI
Imports e_grep.NewsSearchReply
Imports e_grep.ui.Forms
Imports HDCryptTools
Imports Kjs.AppLife.Update.Controller
Imports Newtonsoft.Json

''' <summary>
''' Borderless start screen. It can be dragged with the mouse and closed with Escape or the close
''' button.
''' </summary>
Public Class Splash
  ''' <summary>
  ''' Drag state. The offsets are the cursor position minus the window position at mouse-down, so
  ''' the window keeps its distance to the cursor while moving.
  ''' </summary>
  Dim dragging As Boolean = False
  Dim start_point As New Point(0, 0)
  Dim xOffset As Integer = 0
  Dim yOffset As Integer = 0


  ''' <summary>
  ''' Languages offered in the language list. Each entry carries the two-letter code used as the
  ''' list value and up to two flag image names.
  ''' </summary>
  Private _availableLanguages As List(Of AvailableLanguage)
  Dim mClosePending As Boolean

  Private Sub Splash_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Dim sb = New StringBuilder
    ' Starts with an empty list, so a missing language file leaves every translated label empty
    ' instead of failing in SetSplashTexts.
    verbs = New List(Of MultiLanguageVerb)
    Dim languageConfigPath = Path.Combine(Application.StartupPath, "config", "language-splash.conf.txt")
    If File.Exists(languageConfigPath) Then
      Dim langJson as string
      langJson = File.ReadAllText(languageConfigPath)
      verbs = JsonConvert.DeserializeObject(Of List(Of MultiLanguageVerb))(langJson)
    Else
      ' The warning goes into the same builder as the news, so it shows above the news lines
      ' unless the later connection-file check clears the builder.
      sb.AppendLine("Missing language file [splashLang], please inform talveno")
      txtSplashNews.ForeColor = Color.red
    End If
    ' Launch controls start out usable and are changed only when the update check reports its
    ' result.
    ShowLaunchButtons(True)
    ' Shows Major.Minor.Build and leaves out the revision, while the About window gets the full
    ' four-part version.
    lblVersion.Text = String.Format("{0}.{1}.{2}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)
    About.lblVersion.Text = My.Application.Info.Version.toString()
    _availableLanguages = New List(Of AvailableLanguage)
    ' The German entry is the only one with a second flag, so SwitchFlag shows two images for it
    ' and clears the second label for all others.
    _availableLanguages.Add(new AvailableLanguage("de", "Deutsch", "AUT","DEU"))
    _availableLanguages.Add(new AvailableLanguage("en", "English", "GBR",""))
    _availableLanguages.Add(new AvailableLanguage("it", "Italiano", "ITA",""))
    _availableLanguages.Add(new AvailableLanguage("nl", "Nederlands", "NED",""))
    _availableLanguages.Add(new AvailableLanguage("et", "Eesti", "EST",""))

    ' The handler is attached after the texts are loaded and before the list is filled. Binding
    ' and preselecting in FillLanguageListBox then raise it, which sets the flags and labels for
    ' the start language.
    AddHandler lisLanguageSelect.SelectedIndexChanged, AddressOf HandleLanguageIndexChanged
    FillSettingsListbox()
    FillLanguageListBox()
    Form1.NoServerSelectedToolStripMenuItem.Text = "[?]"

    Label9.Text = "(c)2008-" & Now.Year.ToString.Substring(2, 2) & " by talveno / NorneRo"
    About.Label9.Text = Label9.Text

    Dim news = LoadNewsFromServer()
    ' Splitting on the platform newline and appending each part again normalises line ends. Other
    ' line-break styles stay inside a single part.
    Dim newsLines= Split(news, environment.NewLine)

    For Each newsLine In newsLines
      sb.AppendLine(newsLine)
    Next

    Dim losInitFile = Path.Combine(Application.StartupPath, "losConnection.dat")


    If Not File.Exists(losInitFile) Then
      ' A missing connection file replaces everything gathered so far, the news included, with a
      ' single warning in yellow and red.
      sb.Clear()
      sb.AppendLine("Missing configuration data [losCon], please inform talveno / NorneRo")
      txtSplashNews.ForeColor = Color.red
      txtSplashNews.BackColor = Color.Yellow
    End If


    txtSplashNews.Text = sb.ToString
  End Sub

  ''' <summary>
  ''' Relies on the list being bound to AvailableLanguage objects with Shortname as value member, so
  ''' SelectedValue is the lower-case code the texts are filtered by.
  ''' </summary>
  Private Sub HandleLanguageIndexChanged(sender As Object, e As System.EventArgs)
    SwitchFlag(CType(lisLanguageSelect.SelectedItem, AvailableLanguage))
    SetSplashTexts(lisLanguageSelect.SelectedValue)
  End Sub

  Private Function ResizeImage(InputImage As Image) As Image
    ' Draws a new 32 by 32 bitmap from the source, so the caller can dispose the loaded file image
    ' while the label keeps the copy.
    Return New Bitmap(InputImage, New Size(32, 32))
  End Function

  Private Sub SwitchFlag(selected As AvailableLanguage)
    Dim img As Image
    ' Flag images are looked up as config\<name>.png. A missing file makes Image.FromFile throw
    ' out of the selection handler.
    Dim firstFlag = Path.Combine(Application.StartupPath, "config", selected.FirstFlag & ".png")
    img = Image.FromFile(firstFlag)
    ReplaceFlag(lblFirstFlag, ResizeImage(img))
    img.Dispose()

    If Not String.IsNullOrEmpty(selected.SecondFlag) Then
      Dim secondFlag = Path.Combine(Application.StartupPath, "config", selected.SecondFlag & ".png")
      img = Image.FromFile(secondFlag)
      ReplaceFlag(lblSecondFlag, ResizeImage(img))
      img.Dispose()
    Else
      ' Passing Nothing removes and disposes the second flag left from a language that had one.
      ReplaceFlag(lblSecondFlag, Nothing)
    End If
  End Sub

  ''' <summary>Shows flag on the label and disposes the image it showed before.</summary>
  Private Sub ReplaceFlag(label As Label, flag As Image)
    Dim oldImage = label.Image
    label.Image = flag
    ' The old image is disposed only after the label shows the new one, so the label never paints
    ' a disposed image.
    If oldImage IsNot Nothing Then oldImage.Dispose()
  End Sub

  ''' <summary>
  ''' Tries the server first and refreshes the local cache file. On any failure it falls back to the
  ''' cached file, and without one it returns the fixed placeholder text.
  ''' </summary>
  Private Function LoadNewsFromServer() As String
    Dim newsText As Object = "No news available."
    Dim newsFile As String = IO.Path.Combine(Application.StartupPath, "config", "news.txt")
    Try
      Using wc As WebClient = New WebClient()
        wc.Encoding = Encoding.UTF8
        newsText = wc.DownloadString("https://los.example/los/data-asp/news/egrep/news.txt")
        ' Because the write sits inside the Try, a failed write also ends in the Catch, which then
        ' replaces the freshly downloaded text with the older cached file if one exists.
        File.WriteAllText(newsFile, newsText)
      End Using
    Catch ex As Exception
      If IO.File.Exists(newsFile) Then
        newsText = IO.File.ReadAllText(newsFile)
      End If
    End Try

    Return newsText
  End Function

  ''' <summary>
  ''' Same download-then-cache pattern as LoadNewsFromServer, with its own cache file and
  ''' placeholder.
  ''' </summary>
  Private Function LoadReleaseInfoFromServer() As String
    Dim newsText As Object = "No release info available."
    Dim newsFile As String = IO.Path.Combine(Application.StartupPath, "config", "releaseinfo.txt")
    Try
      Using wc As WebClient = New WebClient()
        wc.Encoding = Encoding.UTF8
        newsText = wc.DownloadString("https://los.example/los/data-asp/news/egrep/releaseinfo.txt")
        File.WriteAllText(newsFile, newsText)
      End Using
    Catch ex As Exception
      If IO.File.Exists(newsFile) Then
        newsText = IO.File.ReadAllText(newsFile)
      End If
    End Try

    Return newsText
  End Function

  ''' <summary>
  ''' Translated UI texts. Each entry has a language code, a key name and a text. Filled from the
  ''' splash language file on load.
  ''' </summary>
  Dim verbs As List(Of MultiLanguageVerb)

  Private Sub SetSplashTexts(lang As String)
    ' The language match ignores case, while key names below must match exactly.
    Dim filtered = verbs.Where(Function(x) x.LanguageCode.ToLower = lang.ToLower).ToList()

    ' A key missing for the language yields Nothing, which leaves the control's text empty.
    lblChooseLanguage.Text = filtered.Where(Function(x) x.KeyName = "CHOOSE_LANG").Select(Function(x) x.Text).FirstOrDefault()
    lblNews.Text = filtered.Where(Function(x) x.KeyName = "NEWS").Select(Function(x) x.Text).FirstOrDefault()
    lblSelectSettings.Text = filtered.Where(Function(x) x.KeyName = "CONFIG_SELECT").Select(Function(x) x.Text).FirstOrDefault()
    btnSearchForSettings.Text = filtered.Where(Function(x) x.KeyName = "UPDATE_SETTINGS").Select(Function(x) x.Text).FirstOrDefault()
    btnLaunchEgrep.Text = filtered.Where(Function(x) x.KeyName = "LAUNCH_EGREP").Select(Function(x) x.Text).FirstOrDefault()

    ' The version number is appended after the translated heading, so with no VERSION_CHECK text
    ' the header starts with a space and the version.
    lblVersionCheckHeader.Text = String.Format("{0} {1}", filtered.Where(Function(x) x.KeyName = "VERSION_CHECK").Select(Function(x) x.Text).FirstOrDefault(), lblVersion.Text)
    ' These texts replace the English defaults declared further down, and become Nothing if the
    ' key is missing for the chosen language.
    MESSAGE_LAC_NEEDED = filtered.Where(Function(x) x.KeyName = "LAC_NEEDED").Select(Function(x) x.Text).FirstOrDefault()
    MESSAGE_NO_DATA = filtered.Where(Function(x) x.KeyName = "NO_DATA").Select(Function(x) x.Text).FirstOrDefault()
    MESSAGE_DATA_UPDATED = filtered.Where(Function(x) x.KeyName = "DATA_UPDATED").Select(Function(x) x.Text).FirstOrDefault()
  End Sub

  ''' <summary>
  ''' Reads the JSON connection file and returns its API prefix. If the file cannot be read or
  ''' parsed, the user is shown an error dialog and a fixed local fallback address is returned, so
  ''' callers always get a string.
  ''' </summary>
  Private Function GetLosWebserviceUrl() As String
    Try
      Dim json As String = File.ReadAllText(Path.Combine(Application.StartupPath, "losConnection.dat"))
      Dim myObj = JsonConvert.DeserializeObject(Of LosConnectionData)(json)
      Return myObj.ApiServerUrlPrefix
    Catch ex As Exception
      Dim MyMsg As New MessageForm
      MyMsg.SetOperationMode("Missing configuration data [losCon], your EGREP installation is faulty!",
                             "Error while init",
                             MessageFormButtonOptions.btnOnly,
                             String.Empty, String.Empty)
      MyMsg.ShowDialog()
      Return "http://localhost:51886/api"
    End Try
  End Function


  Private Sub FillLanguageListBox()
    lisLanguageSelect.BeginUpdate()
    ' Clears any earlier binding before the member names are set and the list is bound again.
    lisLanguageSelect.DataSource = Nothing
    lisLanguageSelect.DisplayMember = "Longname"
    lisLanguageSelect.ValueMember = "Shortname"

    lisLanguageSelect.DataSource = _availableLanguages
    lisLanguageSelect.EndUpdate()

    Dim langFile = Path.Combine(Application.StartupPath, "config", "language.conf.txt")
    ' Defaults to German when no saved choice exists. The saved file holds just the code as
    ' written by DoLaunchEgrep.
    Dim previousLanguage = "de"
    If File.Exists(langFile)
      previousLanguage = File.ReadAllText(langFile)
    End If
    Dim i = 0
    ' Falls back to the first language when the saved code matches no entry. The comparison is
    ' exact and case-sensitive.
    lisLanguageSelect.SelectedIndex = 0
    For Each lang In _availableLanguages
      If previousLanguage = lang.Shortname Then
        lisLanguageSelect.SelectedIndex = i
        Exit For
      End If
      i += 1
    Next
  End Sub

  Private Sub FillSettingsListbox()
    lisSelectSettings.BeginUpdate()
    lisSelectSettings.Items.Clear()

    Dim settingsFiles As New List(Of String)


    ' Creates the settings folder on first run so that the GetFiles call below has a folder to
    ' scan.
    If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\settings") = False Then
      System.IO.Directory.CreateDirectory(Application.StartupPath & "\settings")
    End If

    Dim inf As DirectoryInfo = New DirectoryInfo(Application.StartupPath & "\settings")
    Dim fileInfo As IO.FileInfo
    Dim fInfo() As IO.FileInfo
    ' Only files ending in -settings.xml count as settings; the list shows full file names.
    fInfo = inf.GetFiles("*-settings.xml")
    For Each fileInfo In fInfo
        Dim fileName As String = fileInfo.Name
        Select Case fileName
        Case "ZALVITEC_SYTAVIO-settings.xml"
          Try
            Dim original = Path.Combine(Application.StartupPath, "settings", fileName)
            Dim renamed = Path.Combine(Application.StartupPath, "settings", "ZALVITEC_ICE-settings.xml")
            ' Renames this one legacy file name on disk. If the rename throws, the error is
            ' swallowed and the old name stays in the list.
            Rename(original, renamed)
            fileName = "ZALVITEC_ICE-settings.xml"
          Catch ex As System.Exception

          End Try
      End Select
        settingsFiles.Add(fileName)
    Next

    ' Names are shown sorted, so the first entry after sorting is preselected unless lastUsed.dat
    ' names another one.
    For Each setting In (From x In settingsFiles Order By x).ToList()
      lisSelectSettings.Items.Add(setting)
    Next

    ' The launch button is enabled here only when at least one settings file exists; with none it
    ' keeps its previous state.
    If lisSelectSettings.Items.Count > 0 Then
      lisSelectSettings.SelectedIndex = 0
      btnLaunchEgrep.Enabled = True
    End If

    Dim lastUsedFile = Application.StartupPath & "\settings\lastUsed.dat"

    If File.Exists(lastUsedFile) Then
      Dim lastUsed = File.ReadAllText(lastUsedFile, System.Text.Encoding.UTF8)
      ' FindString matches the first item that starts with the saved text, ignoring case, so a
      ' stored name can also select a longer name that begins with it.
      Dim idx = lisSelectSettings.FindString(lastUsed)
      If idx >= 0 Then
        lisSelectSettings.SetSelected(idx, True)
      End If

    End If
    lisSelectSettings.EndUpdate()
  End Sub

  Private MESSAGE_LAC_NEEDED As String = "Enter league access code (LAC):"
  Private MESSAGE_NO_DATA As String = "No settings found"
  Private MESSAGE_DATA_UPDATED As String = "Settings found and updated"

  ''' <summary>
  ''' Starts a session from the chosen local settings file, then checks the server for a newer copy
  ''' under the session's access code. A newer copy is written to disk and the session is started
  ''' again from it. Server errors are shown and the launch goes on with the local settings.
  ''' </summary>
  Private Sub DoLaunchEgrep()
    pReleaseNotes.Visible = False
    Dim shortname = lisSelectSettings.SelectedItem
    ' Remembers the choice for the next start, where FillSettingsListbox preselects it.
    File.WriteAllText(Application.StartupPath & "\settings\lastUsed.dat", shortname, System.Text.Encoding.UTF8)


    Dim index = lisSelectSettings.SelectedIndex

    If index >= 0 Then
      Dim selectedLanguage = lisLanguageSelect.SelectedValue.ToString.ToLower
      ' This first session comes from the local file and supplies the access code and
      ' EstablishedSince used in the server check below.
      Session.InitSession(Application.StartupPath, shortname, selectedLanguage, False)
      Dim selectedLanguageFileName = System.IO.Path.Combine(Application.StartupPath, "config", "language.conf.txt")
      System.IO.File.WriteAllText(selectedLanguageFileName, selectedLanguage)

      Dim SYTAVIO As Boolean = False
      ' Files with this prefix get a 1990 EstablishedSince and the ZALVITEC_ICE code. The server
      ' copy then always counts as newer and is fetched under that code.
      If lisSelectSettings.SelectedItem.StartsWith("ixratra-sytavio-plusminus") Then
        SYTAVIO = True
        Session.Current.Settings.EstablishedSince = New DateTime(1990, 1, 1)
        Session.Current.Settings.AccessCode = "ZALVITEC_ICE"
        Session.Current.Settings.CustomerName = "ZALVITEC_ICE"
      End If


      Try
        Dim cString = ReadSettingsFromServer(Session.Current.Settings.AccessCode)
        ' The server returns the compressed form, and UnCompressed yields the settings XML that
        ' ParseSettings reads.
        Dim xmlDecrypt As New clsCompressedString(Encoding.UTF8, "HD")

        xmlDecrypt.Compressed = cString
        Dim decryptedString = xmlDecrypt.UnCompressed

        Dim settings As EgrepSettings = SettingsReader.ParseSettings(decryptedString, Application.StartupPath)
        ' Only a strictly later EstablishedSince on the server counts as newer; equal or older
        ' server data leaves the local session as is.
        If settings.EstablishedSince > Session.Current.Settings.EstablishedSince Then
          btnLaunchEgrep.BackColor = Color.LightSkyBlue
          Dim name = settings.CustomerName
          Dim ac = settings.AccessCode
          If String.IsNullOrEmpty(name) Then
            Dim b As New MessageForm
            b.SetOperationMode("No settings found / Keine Einstellungen gefunden", "Fehler/Error", MessageFormButtonOptions.btnOnly, String.Empty, String.Empty)
            b.ShowDialog()
          Else
            shortname = IO.Path.Combine(Application.StartupPath, "settings", String.Format("{0}-settings.xml", name))
            ' The compressed server string, not the XML, is stored, and it is named after the
            ' customer name from the server, which may differ from the file that was launched.
            File.WriteAllText(shortname, cString)
            Application.DoEvents()
            If SYTAVIO And IO.File.Exists(shortname) Then
              Dim settingsPath = Path.Combine(Application.StartupPath, "settings")
              Dim dinfo = New IO.DirectoryInfo(settingsPath)
              Dim finfo = dinfo.GetFiles("*-settings.xml")


              ' Picks the first settings file whose full path contains the prefix and deletes it
              ' after the server copy has been saved under its new name.
              Dim checkResult = (From x In finfo
                                 Where x.FullName.Contains("ixratra-sytavio-plusminus")).FirstOrDefault()

              If Not String.IsNullOrEmpty(checkResult.ToString) Then
                Dim cleanupFileFull = Path.Combine(Application.StartupPath, "settings", checkResult.ToString())
                File.Delete(cleanupFileFull)
                SYTAVIO = False
              End If
            End If
          End If

          ' Runs after both branches. shortname now holds the full path of the saved file, or is
          ' unchanged when no customer name came back.
          Session.InitSession(Application.StartupPath, shortname, selectedLanguage, True)
        End If

      Catch ex As Exception
        Dim mb = New MessageForm
        mb.SetOperationMode($"System error: {ex.Message}", "EGREP ERROR", MessageFormButtonOptions.btnOnly, String.Empty, String.Empty)
        Dim mResult = mb.ShowDialog()
      End Try
      ' The service address is set after any server step, so it is present even when the update
      ' check failed.
      Session.Current.Settings.LOS_WEBSERVICE_URL = GetLosWebserviceUrl()
      Form1.CheckForSupplementaryFile()
      Form1.PrepareForm()
      Form1.Show()
      btnLaunchEgrep.Visible = False
      Hide()
    End If
  End Sub

  Private Sub btnSearchForSettings_Click(sender As System.Object, e As System.EventArgs)
    DoSearchForSettings()
  End Sub

  ''' <summary>
  ''' Asks for a league access code, fetches the matching settings from the server and stores them
  ''' as &lt;customer&gt;-settings.xml. It then refreshes the list. An empty code or an empty reply
  ''' ends silently, because ReadSettingsFromServer has already shown its own error.
  ''' </summary>
  Private Sub DoSearchForSettings()

    Dim asForm As New egreplibUI.PasswordInputForm
    asForm.SetForm(MESSAGE_LAC_NEEDED, 400, "")
    If asForm.ShowDialog = DialogResult.OK Then

      If String.IsNullOrEmpty(asForm.Password) Then
        Exit Sub
      End If
      Dim shortname = asForm.Password
      Dim cStrog = ReadSettingsFromServer(asForm.Password)

      ' An empty reply is how ReadSettingsFromServer signals failure.
      If cStrog = String.Empty Then
        Exit Sub
      End If

    Dim xmlDecrypt As New clsCompressedString(Encoding.UTF8, "HD")

      xmlDecrypt.Compressed = cStrog
      Dim decryptedString = xmlDecrypt.UnCompressed

      Dim settings As EgrepSettings = SettingsReader.ParseSettings(decryptedString, Application.StartupPath)
      Dim name = settings.CustomerName
      Dim ac = settings.AccessCode
      ' A reply without a customer name counts as no settings for that code, and nothing is
      ' written.
      If String.IsNullOrEmpty(name) Then
        Dim mResult As DialogResult
        Dim b As New MessageForm
        b.SetOperationMode(MESSAGE_NO_DATA, "EGREP", MessageFormButtonOptions.btnOnly, String.Empty, String.Empty)
        mResult = b.ShowDialog()
      Else
        File.WriteAllText(IO.Path.Combine(Application.StartupPath, "settings", String.Format("{0}-settings.xml", name)), cStrog)
        ' Refilling the list shows the new file and reapplies the lastUsed selection.
        FillSettingsListbox()
        Dim mResult As DialogResult
        Dim b As New MessageForm
        b.SetOperationMode(MESSAGE_DATA_UPDATED, "EGREP", MessageFormButtonOptions.btnOnly, String.Empty, String.Empty)
        mResult = b.ShowDialog()

      End If

    End If


  End Sub


  ''' <summary>
  ''' Any code containing "_SYTAVIO" is sent with "_ICE" instead, e.g. "X_SYTAVIO" becomes "X_ICE".
  ''' On any error a dialog is shown and String.Empty is returned, and callers treat that as
  ''' failure.
  ''' </summary>
  Private Function ReadSettingsFromServer(thePassword As String) As String
    Try
      If thePassword.Contains("_SYTAVIO") Then
        thePassword = thePassword.Replace("_SYTAVIO", "_ICE")
      End If

      Using wc As WebClient = New WebClient()
        wc.Encoding = Encoding.UTF8
        ' For prefix P and code C the request is P/GetLeagueAccessCodesV2?password=C. The prefix
        ' is read from the connection file on every call.
        Dim msg = String.Format("{0}/{1}?password={2}", GetLosWebserviceUrl, "GetLeagueAccessCodesV2", thePassword)
        Dim newsText As Object = wc.DownloadString(msg)
        Return newsText
      End Using
    Catch ex As Exception
      Dim mResult As DialogResult
      Dim b As New MessageForm
      b.SetOperationMode($"System error: {ex.Message}", "EGREP ERROR", MessageFormButtonOptions.btnOnly, String.Empty, String.Empty)
      mResult = b.ShowDialog()
      Return String.Empty
    End Try
  End Function

  ''' <summary>
  ''' Turns an integer into text by writing it as upper-case hex and reading each pair of hex digits
  ''' as one character code. For example, 0x4142 becomes "4142" and then the characters 65 and 66,
  ''' "AB". With an odd digit count the last digit is not used.
  ''' </summary>
  Function convertDData(ByVal Dec As Integer) As String
    Dim Hex As String = Dec.ToString("X")
    Dim sText As String = ""
    For i As Integer = 0 To Hex.ToString.Length - 2 Step 2
      sText &= Chr("&H" & Hex.ToString.Substring(i, 2))
    Next
    Return sText
  End Function


  Private Sub Splash_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    If e.KeyCode = Keys.Escape Then
      Application.Exit()
    End If
  End Sub

  Private Sub lisSelectSettings_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lisSelectSettings.MouseDoubleClick
    DoLaunchEgrep()
  End Sub

  Private Sub IconButton1_Click(sender As Object, e As EventArgs) Handles btnSearchForSettings.Click
    DoSearchForSettings()
  End Sub

  Private Sub btnLaunchEgrep_Click(sender As Object, e As EventArgs) Handles btnLaunchEgrep.Click
    DoLaunchEgrep()
  End Sub

  Private Sub Splash_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    dragging = True
    ' For a window at (100, 50) and the cursor at (130, 60) the offsets are 30 and 10. When the
    ' cursor moves to (200, 100), MouseMove places the window at (170, 90).
    xOffset = Cursor.Position.X - Me.Location.X
    yOffset = Cursor.Position.Y - Me.Location.Y
  End Sub

  Private Sub Splash_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
    dragging = False
  End Sub

  Private Sub Splash_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
    If dragging Then
      Me.Location = New Point(Cursor.Position.X - xOffset, Cursor.Position.Y - yOffset)
      ' Repaints at once so the window follows the cursor without lagging behind.
      Me.Update()
    End If
  End Sub

  ''' <summary>
  ''' Cancelled, failed and no-update results all keep launching possible, each with its own text
  ''' colour. Only a found update hides the launch controls.
  ''' </summary>
  Private Sub UpdateController_CheckForUpdateCompleted(sender As Object, e As CheckForUpdateCompletedEventArgs) Handles UpdateController.CheckForUpdateCompleted
    If Not e.Cancelled Then
      If e.Error Is Nothing Then
        If e.Result Then
          UpdateDisplay.BackColor = Color.Gold
          UpdateDisplay.ForeColor = Color.Black
          UpdateDisplay.Font = New Font(UpdateDisplay.Font, FontStyle.Bold)
          ' While an update is available, the settings list and both buttons are hidden and
          ' disabled, so no session can be started.
          ShowLaunchButtons(False)
        Else
          'There are no new updates.
          ShowLaunchButtons(True)
          UpdateDisplay.ForeColor = Color.ForestGreen
        End If
      Else
        UpdateDisplay.ForeColor = Color.Red
        ShowLaunchButtons(True)
      End If
    Else
      ShowLaunchButtons(True)
      UpdateDisplay.ForeColor = Color.ForestGreen
    End If
  End Sub

  

  ''' <summary>
  ''' Shows or hides the launch button, the settings search button and the settings list with its
  ''' label together, and enables or disables them to match.
  ''' </summary>
  Private Sub ShowLaunchButtons(allowLaunch As Boolean)
    btnLaunchEgrep.Enabled = allowLaunch
    btnLaunchEgrep.Visible = allowLaunch
    btnSearchForSettings.Enabled = allowLaunch
    btnSearchForSettings.Visible = allowLaunch
    lblSelectSettings.Visible = allowLaunch
    lblSelectSettings.Enabled = allowLaunch
    lisSelectSettings.Visible = allowLaunch
    lisSelectSettings.Enabled = allowLaunch

  End Sub


  Private Sub btnCloseForm_Click(sender As Object, e As System.EventArgs) Handles btnCloseForm.Click

    Application.Exit()

  End Sub


  Private Sub Splash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    ' Assigning an empty SelectedText replaces whatever is selected in the news box with nothing.
    txtSplashNews.SelectedText = ""
  End Sub

  ''' <summary>
  ''' Toggles the release notes panel. Each opening downloads the notes again, or uses the cached
  ''' copy.
  ''' </summary>
  Private Sub IconButton1_Click_1(sender As Object, e As EventArgs) Handles btnReleaseInfo.Click
     
    If pReleaseNotes.Visible Then
      pReleaseNotes.Visible = False
    Else
      pReleaseNotes.Top = 10
      pReleaseNotes.Left = 150
      ' The panel is inset by 150 on each side and leaves 70 below. For a 1000 by 600 window it is
      ' 700 by 520 at (150, 10).
      pReleaseNotes.Width = Width - 300
      pReleaseNotes.Height = Height - 80
      lblReleaseNotes.Text = LoadReleaseInfoFromServer()
      pReleaseNotes.Visible = True
    End If

  End Sub

  ''' <summary>
  ''' Clicking the notes text closes the panel. DoLaunchEgrep also hides it.
  ''' </summary>
  Private Sub lblReleaseNotes_Click(sender As Object, e As EventArgs) Handles lblReleaseNotes.Click
    pReleaseNotes.Visible = False
  End Sub
End Class
