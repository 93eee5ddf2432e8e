<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Splash
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Splash))
    Me.lblVersion = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.lisSelectSettings = New System.Windows.Forms.ListBox()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.lblSelectSettings = New System.Windows.Forms.Label()
    Me.btnLaunchEgrep = New FontAwesome.Sharp.IconButton()
    Me.btnSearchForSettings = New FontAwesome.Sharp.IconButton()
    Me.lblChooseLanguage = New System.Windows.Forms.Label()
    Me.lblNews = New System.Windows.Forms.Label()
    Me.txtSplashNews = New System.Windows.Forms.TextBox()
    Me.lblPoweredBy = New System.Windows.Forms.Label()
    Me.UpdateDisplay = New Kjs.AppLife.Update.Controller.UpdateDisplay()
    Me.UpdateController = New Kjs.AppLife.Update.Controller.UpdateController(Me.components)
    Me.lblVersionCheckHeader = New System.Windows.Forms.Label()
    Me.pLanguageDD = New System.Windows.Forms.Panel()
    Me.lisLanguageSelect = New System.Windows.Forms.ListBox()
    Me.lblFirstFlag = New System.Windows.Forms.Label()
    Me.lblSecondFlag = New System.Windows.Forms.Label()
    Me.btnCloseForm = New FontAwesome.Sharp.IconButton()
    Me.btnReleaseInfo = New FontAwesome.Sharp.IconButton()
    Me.pReleaseNotes = New System.Windows.Forms.Panel()
    Me.lblReleaseNotes = New System.Windows.Forms.Label()
    Me.Panel1.SuspendLayout()
    CType(Me.UpdateDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pLanguageDD.SuspendLayout()
    Me.pReleaseNotes.SuspendLayout()
    Me.SuspendLayout()
    '
    'lblVersion
    '
    Me.lblVersion.BackColor = System.Drawing.Color.Transparent
    Me.lblVersion.Dock = System.Windows.Forms.DockStyle.Top
    Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVersion.ForeColor = System.Drawing.Color.White
    Me.lblVersion.Location = New System.Drawing.Point(0, 40)
    Me.lblVersion.Name = "lblVersion"
    Me.lblVersion.Size = New System.Drawing.Size(258, 20)
    Me.lblVersion.TabIndex = 30
    Me.lblVersion.Text = "V1.0"
    Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.Transparent
    Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.White
    Me.Label9.Location = New System.Drawing.Point(0, 20)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(258, 20)
    Me.Label9.TabIndex = 20
    Me.Label9.Text = "(c) 2008,09 by talveno"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.Color.White
    Me.Label8.Location = New System.Drawing.Point(0, 0)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(258, 20)
    Me.Label8.TabIndex = 19
    Me.Label8.Text = "ELECTRONIC GAME REPORT"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lisSelectSettings
    '
    Me.lisSelectSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lisSelectSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lisSelectSettings.FormattingEnabled = True
    Me.lisSelectSettings.ItemHeight = 16
    Me.lisSelectSettings.Location = New System.Drawing.Point(460, 311)
    Me.lisSelectSettings.Name = "lisSelectSettings"
    Me.lisSelectSettings.Size = New System.Drawing.Size(520, 98)
    Me.lisSelectSettings.TabIndex = 34
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Transparent
    Me.Panel1.Controls.Add(Me.Label3)
    Me.Panel1.Controls.Add(Me.lblVersion)
    Me.Panel1.Controls.Add(Me.Label9)
    Me.Panel1.Controls.Add(Me.Label8)
    Me.Panel1.Location = New System.Drawing.Point(722, 18)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(258, 88)
    Me.Panel1.TabIndex = 39
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.White
    Me.Label3.Location = New System.Drawing.Point(0, 60)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(258, 22)
    Me.Label3.TabIndex = 40
    Me.Label3.Text = "www.vendor.example"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.BackColor = System.Drawing.Color.Transparent
    Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.Black
    Me.Label10.Location = New System.Drawing.Point(496, 475)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(78, 16)
    Me.Label10.TabIndex = 41
    Me.Label10.Text = "powered by"
    Me.Label10.Visible = False
    '
    'lblSelectSettings
    '
    Me.lblSelectSettings.BackColor = System.Drawing.Color.Transparent
    Me.lblSelectSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSelectSettings.Location = New System.Drawing.Point(458, 290)
    Me.lblSelectSettings.Name = "lblSelectSettings"
    Me.lblSelectSettings.Size = New System.Drawing.Size(434, 21)
    Me.lblSelectSettings.TabIndex = 37
    Me.lblSelectSettings.Text = "Select settings file"
    Me.lblSelectSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnLaunchEgrep
    '
    Me.btnLaunchEgrep.BackColor = System.Drawing.SystemColors.Control
    Me.btnLaunchEgrep.Enabled = False
    Me.btnLaunchEgrep.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
    Me.btnLaunchEgrep.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
    Me.btnLaunchEgrep.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
    Me.btnLaunchEgrep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnLaunchEgrep.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnLaunchEgrep.IconChar = FontAwesome.Sharp.IconChar.PlaneDeparture
    Me.btnLaunchEgrep.IconColor = System.Drawing.Color.Black
    Me.btnLaunchEgrep.IconFont = FontAwesome.Sharp.IconFont.Auto
    Me.btnLaunchEgrep.IconSize = 24
    Me.btnLaunchEgrep.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.btnLaunchEgrep.Location = New System.Drawing.Point(759, 415)
    Me.btnLaunchEgrep.Name = "btnLaunchEgrep"
    Me.btnLaunchEgrep.Size = New System.Drawing.Size(221, 32)
    Me.btnLaunchEgrep.TabIndex = 44
    Me.btnLaunchEgrep.Text = "Launch EGREP"
    Me.btnLaunchEgrep.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnLaunchEgrep.UseVisualStyleBackColor = False
    Me.btnLaunchEgrep.Visible = False
    '
    'btnSearchForSettings
    '
    Me.btnSearchForSettings.BackColor = System.Drawing.SystemColors.Control
    Me.btnSearchForSettings.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
    Me.btnSearchForSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
    Me.btnSearchForSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
    Me.btnSearchForSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnSearchForSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnSearchForSettings.IconChar = FontAwesome.Sharp.IconChar.Cogs
    Me.btnSearchForSettings.IconColor = System.Drawing.Color.Black
    Me.btnSearchForSettings.IconFont = FontAwesome.Sharp.IconFont.Auto
    Me.btnSearchForSettings.IconSize = 24
    Me.btnSearchForSettings.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
    Me.btnSearchForSettings.Location = New System.Drawing.Point(460, 415)
    Me.btnSearchForSettings.Name = "btnSearchForSettings"
    Me.btnSearchForSettings.Size = New System.Drawing.Size(218, 32)
    Me.btnSearchForSettings.TabIndex = 45
    Me.btnSearchForSettings.Text = "Update Settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    Me.btnSearchForSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnSearchForSettings.UseVisualStyleBackColor = False
    Me.btnSearchForSettings.Visible = False
    '
    'lblChooseLanguage
    '
    Me.lblChooseLanguage.BackColor = System.Drawing.Color.Transparent
    Me.lblChooseLanguage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblChooseLanguage.Location = New System.Drawing.Point(111, 140)
    Me.lblChooseLanguage.Name = "lblChooseLanguage"
    Me.lblChooseLanguage.Size = New System.Drawing.Size(173, 17)
    Me.lblChooseLanguage.TabIndex = 47
    Me.lblChooseLanguage.Text = "Choose language"
    Me.lblChooseLanguage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblNews
    '
    Me.lblNews.BackColor = System.Drawing.Color.Transparent
    Me.lblNews.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNews.Location = New System.Drawing.Point(458, 140)
    Me.lblNews.Name = "lblNews"
    Me.lblNews.Size = New System.Drawing.Size(122, 17)
    Me.lblNews.TabIndex = 48
    Me.lblNews.Text = "News"
    Me.lblNews.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtSplashNews
    '
    Me.txtSplashNews.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.txtSplashNews.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtSplashNews.ForeColor = System.Drawing.Color.Black
    Me.txtSplashNews.Location = New System.Drawing.Point(459, 160)
    Me.txtSplashNews.Multiline = True
    Me.txtSplashNews.Name = "txtSplashNews"
    Me.txtSplashNews.Size = New System.Drawing.Size(488, 68)
    Me.txtSplashNews.TabIndex = 49
    Me.txtSplashNews.Tag = "DE"
    Me.txtSplashNews.Text = "No news today" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    '
    'lblPoweredBy
    '
    Me.lblPoweredBy.BackColor = System.Drawing.Color.White
    Me.lblPoweredBy.Image = CType(resources.GetObject("lblPoweredBy.Image"), System.Drawing.Image)
    Me.lblPoweredBy.Location = New System.Drawing.Point(580, 466)
    Me.lblPoweredBy.Name = "lblPoweredBy"
    Me.lblPoweredBy.Size = New System.Drawing.Size(400, 32)
    Me.lblPoweredBy.TabIndex = 50
    '
    'UpdateDisplay
    '
    Me.UpdateDisplay.ApplicationName = ""
    Me.UpdateDisplay.ApplyUpdateOptions = CType(2, Kjs.AppLife.Update.Controller.ApplyUpdateOptions)
    Me.UpdateDisplay.AutoSize = False
    Me.UpdateDisplay.BackColor = System.Drawing.Color.White
    Me.UpdateDisplay.BorderColor = System.Drawing.SystemColors.ControlDark
    Me.UpdateDisplay.DisplayMode = CType(3, Kjs.AppLife.Update.Controller.ControllerDisplayMode)
    Me.UpdateDisplay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UpdateDisplay.ForeColor = System.Drawing.Color.Black
    Me.UpdateDisplay.Location = New System.Drawing.Point(459, 259)
    Me.UpdateDisplay.Name = "UpdateDisplay"
    Me.UpdateDisplay.NoUpdateCustomText = Nothing
    Me.UpdateDisplay.NoUpdateImageLarge = CType(resources.GetObject("UpdateDisplay.NoUpdateImageLarge"), System.Drawing.Image)
    Me.UpdateDisplay.NoUpdateImageSmall = CType(resources.GetObject("UpdateDisplay.NoUpdateImageSmall"), System.Drawing.Image)
    Me.UpdateDisplay.ReadyToApplyCustomText = Nothing
    Me.UpdateDisplay.ReadyToApplyImageLarge = CType(resources.GetObject("UpdateDisplay.ReadyToApplyImageLarge"), System.Drawing.Image)
    Me.UpdateDisplay.ReadyToApplyImageSmall = CType(resources.GetObject("UpdateDisplay.ReadyToApplyImageSmall"), System.Drawing.Image)
    Me.UpdateDisplay.Size = New System.Drawing.Size(521, 28)
    Me.UpdateDisplay.SummaryCustomHtml = Nothing
    Me.UpdateDisplay.SummaryCustomText = Nothing
    Me.UpdateDisplay.TabIndex = 51
    Me.UpdateDisplay.UpdateController = Me.UpdateController
    '
    'UpdateController
    '
    Me.UpdateController.ApplicationId = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UpdateController.BypassProxyOnLocal = True
    Me.UpdateController.ClientAccessKey = Nothing
    Me.UpdateController.DisableAppLifeServerChecks = False
    Me.UpdateController.PublicKeyToken = resources.GetString("UpdateController.PublicKeyToken")
    Me.UpdateController.UpdateLocation = "https://tournament.example/customer-support/EGREP/Updates/"
    Me.UpdateController.UseHostAssemblyVersion = True
    '
    'lblVersionCheckHeader
    '
    Me.lblVersionCheckHeader.BackColor = System.Drawing.Color.Transparent
    Me.lblVersionCheckHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVersionCheckHeader.Location = New System.Drawing.Point(458, 238)
    Me.lblVersionCheckHeader.Name = "lblVersionCheckHeader"
    Me.lblVersionCheckHeader.Size = New System.Drawing.Size(522, 21)
    Me.lblVersionCheckHeader.TabIndex = 52
    Me.lblVersionCheckHeader.Text = "Version check"
    Me.lblVersionCheckHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pLanguageDD
    '
    Me.pLanguageDD.BackColor = System.Drawing.Color.White
    Me.pLanguageDD.Controls.Add(Me.lisLanguageSelect)
    Me.pLanguageDD.Controls.Add(Me.lblFirstFlag)
    Me.pLanguageDD.Controls.Add(Me.lblSecondFlag)
    Me.pLanguageDD.Location = New System.Drawing.Point(114, 160)
    Me.pLanguageDD.Name = "pLanguageDD"
    Me.pLanguageDD.Size = New System.Drawing.Size(316, 114)
    Me.pLanguageDD.TabIndex = 53
    '
    'lisLanguageSelect
    '
    Me.lisLanguageSelect.Dock = System.Windows.Forms.DockStyle.Left
    Me.lisLanguageSelect.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lisLanguageSelect.FormattingEnabled = True
    Me.lisLanguageSelect.ItemHeight = 19
    Me.lisLanguageSelect.Location = New System.Drawing.Point(0, 0)
    Me.lisLanguageSelect.Name = "lisLanguageSelect"
    Me.lisLanguageSelect.Size = New System.Drawing.Size(275, 114)
    Me.lisLanguageSelect.TabIndex = 0
    '
    'lblFirstFlag
    '
    Me.lblFirstFlag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblFirstFlag.BackColor = System.Drawing.Color.White
    Me.lblFirstFlag.Location = New System.Drawing.Point(281, 0)
    Me.lblFirstFlag.Name = "lblFirstFlag"
    Me.lblFirstFlag.Size = New System.Drawing.Size(32, 32)
    Me.lblFirstFlag.TabIndex = 49
    Me.lblFirstFlag.Tag = "NE"
    '
    'lblSecondFlag
    '
    Me.lblSecondFlag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lblSecondFlag.BackColor = System.Drawing.Color.White
    Me.lblSecondFlag.Location = New System.Drawing.Point(281, 34)
    Me.lblSecondFlag.Name = "lblSecondFlag"
    Me.lblSecondFlag.Size = New System.Drawing.Size(32, 32)
    Me.lblSecondFlag.TabIndex = 54
    Me.lblSecondFlag.Tag = "NE"
    '
    'btnCloseForm
    '
    Me.btnCloseForm.BackColor = System.Drawing.Color.White
    Me.btnCloseForm.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
    Me.btnCloseForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
    Me.btnCloseForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
    Me.btnCloseForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnCloseForm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnCloseForm.ForeColor = System.Drawing.Color.Black
    Me.btnCloseForm.IconChar = FontAwesome.Sharp.IconChar.PowerOff
    Me.btnCloseForm.IconColor = System.Drawing.Color.Black
    Me.btnCloseForm.IconFont = FontAwesome.Sharp.IconFont.Auto
    Me.btnCloseForm.IconSize = 20
    Me.btnCloseForm.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnCloseForm.Location = New System.Drawing.Point(953, 140)
    Me.btnCloseForm.Name = "btnCloseForm"
    Me.btnCloseForm.Size = New System.Drawing.Size(27, 27)
    Me.btnCloseForm.TabIndex = 54
    Me.btnCloseForm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnCloseForm.UseVisualStyleBackColor = False
    '
    'btnReleaseInfo
    '
    Me.btnReleaseInfo.BackColor = System.Drawing.Color.White
    Me.btnReleaseInfo.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
    Me.btnReleaseInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gold
    Me.btnReleaseInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
    Me.btnReleaseInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnReleaseInfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnReleaseInfo.ForeColor = System.Drawing.Color.Black
    Me.btnReleaseInfo.IconChar = FontAwesome.Sharp.IconChar.InfoCircle
    Me.btnReleaseInfo.IconColor = System.Drawing.Color.Black
    Me.btnReleaseInfo.IconFont = FontAwesome.Sharp.IconFont.Auto
    Me.btnReleaseInfo.IconSize = 20
    Me.btnReleaseInfo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
    Me.btnReleaseInfo.Location = New System.Drawing.Point(953, 173)
    Me.btnReleaseInfo.Name = "btnReleaseInfo"
    Me.btnReleaseInfo.Size = New System.Drawing.Size(27, 27)
    Me.btnReleaseInfo.TabIndex = 55
    Me.btnReleaseInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.btnReleaseInfo.UseVisualStyleBackColor = False
    '
    'pReleaseNotes
    '
    Me.pReleaseNotes.AutoScroll = True
    Me.pReleaseNotes.BackColor = System.Drawing.Color.SkyBlue
    Me.pReleaseNotes.Controls.Add(Me.lblReleaseNotes)
    Me.pReleaseNotes.Location = New System.Drawing.Point(647, 415)
    Me.pReleaseNotes.Name = "pReleaseNotes"
    Me.pReleaseNotes.Padding = New System.Windows.Forms.Padding(3)
    Me.pReleaseNotes.Size = New System.Drawing.Size(130, 48)
    Me.pReleaseNotes.TabIndex = 57
    Me.pReleaseNotes.Visible = False
    '
    'lblReleaseNotes
    '
    Me.lblReleaseNotes.BackColor = System.Drawing.Color.White
    Me.lblReleaseNotes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblReleaseNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblReleaseNotes.Location = New System.Drawing.Point(3, 3)
    Me.lblReleaseNotes.Name = "lblReleaseNotes"
    Me.lblReleaseNotes.Size = New System.Drawing.Size(124, 42)
    Me.lblReleaseNotes.TabIndex = 0
    Me.lblReleaseNotes.Text = "Label1"
    '
    'Splash
    '
    Me.AcceptButton = Me.btnLaunchEgrep
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FloralWhite
    Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.ClientSize = New System.Drawing.Size(1100, 550)
    Me.Controls.Add(Me.pReleaseNotes)
    Me.Controls.Add(Me.btnReleaseInfo)
    Me.Controls.Add(Me.btnCloseForm)
    Me.Controls.Add(Me.pLanguageDD)
    Me.Controls.Add(Me.lblVersionCheckHeader)
    Me.Controls.Add(Me.UpdateDisplay)
    Me.Controls.Add(Me.lblPoweredBy)
    Me.Controls.Add(Me.txtSplashNews)
    Me.Controls.Add(Me.lblNews)
    Me.Controls.Add(Me.lblChooseLanguage)
    Me.Controls.Add(Me.btnSearchForSettings)
    Me.Controls.Add(Me.btnLaunchEgrep)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.lisSelectSettings)
    Me.Controls.Add(Me.lblSelectSettings)
    Me.DoubleBuffered = True
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Splash"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Tag = "DE"
    Me.Text = "e-grep"
    Me.TransparencyKey = System.Drawing.Color.FloralWhite
    Me.Panel1.ResumeLayout(False)
    CType(Me.UpdateDisplay, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pLanguageDD.ResumeLayout(False)
    Me.pReleaseNotes.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lisSelectSettings As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSelectSettings As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents btnLaunchEgrep As FontAwesome.Sharp.IconButton
    Private WithEvents btnSearchForSettings As FontAwesome.Sharp.IconButton
    Friend WithEvents lblChooseLanguage As System.Windows.Forms.Label
  Friend WithEvents lblNews As System.Windows.Forms.Label
  Friend WithEvents txtSplashNews As System.Windows.Forms.TextBox
  Friend WithEvents lblPoweredBy As System.Windows.Forms.Label
  Friend WithEvents UpdateDisplay As Kjs.AppLife.Update.Controller.UpdateDisplay
  Friend WithEvents UpdateController As Kjs.AppLife.Update.Controller.UpdateController
  Friend WithEvents lblVersionCheckHeader As System.Windows.Forms.Label
  Friend WithEvents pLanguageDD As Panel
  Friend WithEvents lisLanguageSelect As ListBox
  Friend WithEvents lblFirstFlag As Label
  Friend WithEvents lblSecondFlag As Label
  Private WithEvents btnCloseForm As FontAwesome.Sharp.IconButton
  Private WithEvents btnReleaseInfo As FontAwesome.Sharp.IconButton
  Friend WithEvents pReleaseNotes As Panel
  Friend WithEvents lblReleaseNotes As Label
End Class
