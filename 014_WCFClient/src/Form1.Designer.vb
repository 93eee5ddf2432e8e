<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.dgvHiScore = New System.Windows.Forms.DataGridView()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.radGPminOne = New System.Windows.Forms.RadioButton()
        Me.radGPZero = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.radPlayerAll = New System.Windows.Forms.RadioButton()
        Me.radPlayerGK = New System.Windows.Forms.RadioButton()
        Me.radPlayerFP = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radSeasonAll = New System.Windows.Forms.RadioButton()
        Me.radSeasonCurrent = New System.Windows.Forms.RadioButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lisSelectWS = New System.Windows.Forms.ListBox()
        Me.btnLastCompletedGameday = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.numCompareRunde = New System.Windows.Forms.NumericUpDown()
        Me.numRunde = New System.Windows.Forms.NumericUpDown()
        Me.radTABaway = New System.Windows.Forms.RadioButton()
        Me.radTABhome = New System.Windows.Forms.RadioButton()
        Me.radTABalle = New System.Windows.Forms.RadioButton()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.picFieber = New System.Windows.Forms.PictureBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.getSinglePlayerSYTAVIOData = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnGetSingleEncounterData = New System.Windows.Forms.Button()
        Me.btnGetGamesFromEncounter = New System.Windows.Forms.Button()
        Me.btnGetEncounterData = New System.Windows.Forms.Button()
        Me.txtEncounterData = New System.Windows.Forms.TextBox()
        Me.txtInput = New System.Windows.Forms.TextBox()
        CType(Me.dgvHiScore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.numCompareRunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFieber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(132, 49)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Zeige Spiele"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(25, 244)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(539, 20)
        Me.TextBox1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(272, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(132, 48)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "games Local"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(568, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(131, 42)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "complete CALRAFEN"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(410, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(132, 48)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "games Remote"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(272, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(132, 48)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Teams HDMV"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(272, 119)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(132, 48)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Players Local"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(272, 173)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(132, 48)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "TABLE Local"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(410, 65)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(132, 48)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "Teams SYTAVIO"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(410, 173)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(132, 48)
        Me.Button9.TabIndex = 9
        Me.Button9.Text = "TABLE Remote"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(568, 71)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(131, 42)
        Me.Button10.TabIndex = 10
        Me.Button10.Text = "Webservice config test"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(492, 32)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(116, 43)
        Me.Button11.TabIndex = 11
        Me.Button11.Text = "Webservice abfragen"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'dgvHiScore
        '
        Me.dgvHiScore.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHiScore.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column22, Me.Column1, Me.Column2, Me.Column23, Me.Column21, Me.Column3, Me.Column4, Me.Column19, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column18, Me.Column17, Me.Column20})
        Me.dgvHiScore.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells
        Me.dgvHiScore.Location = New System.Drawing.Point(25, 432)
        Me.dgvHiScore.Name = "dgvHiScore"
        Me.dgvHiScore.RowHeadersVisible = False
        Me.dgvHiScore.Size = New System.Drawing.Size(576, 228)
        Me.dgvHiScore.TabIndex = 12
        '
        'Column22
        '
        Me.Column22.HeaderText = "#"
        Me.Column22.Name = "Column22"
        Me.Column22.Width = 39
        '
        'Column1
        '
        Me.Column1.HeaderText = "Nachname"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 84
        '
        'Column2
        '
        Me.Column2.HeaderText = "Vorname"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 74
        '
        'Column23
        '
        Me.Column23.HeaderText = "Pos"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 50
        '
        'Column21
        '
        Me.Column21.HeaderText = "Team"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 59
        '
        'Column3
        '
        Me.Column3.HeaderText = "Größe"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 61
        '
        'Column4
        '
        Me.Column4.HeaderText = "Gewicht"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 71
        '
        'Column19
        '
        Me.Column19.HeaderText = "GP"
        Me.Column19.Name = "Column19"
        Me.Column19.ToolTipText = "Games played / Gespielte Spiele"
        Me.Column19.Width = 47
        '
        'Column5
        '
        Me.Column5.HeaderText = "G"
        Me.Column5.Name = "Column5"
        Me.Column5.ToolTipText = "Goals/Tore"
        Me.Column5.Width = 40
        '
        'Column6
        '
        Me.Column6.HeaderText = "A"
        Me.Column6.Name = "Column6"
        Me.Column6.ToolTipText = "Assists/Vorlagen"
        Me.Column6.Width = 39
        '
        'Column7
        '
        Me.Column7.HeaderText = "P"
        Me.Column7.Name = "Column7"
        Me.Column7.ToolTipText = "Points/Punkte"
        Me.Column7.Width = 39
        '
        'Column8
        '
        Me.Column8.HeaderText = "PlusMin"
        Me.Column8.Name = "Column8"
        Me.Column8.ToolTipText = "Plus-Minus"
        Me.Column8.Width = 69
        '
        'Column9
        '
        Me.Column9.HeaderText = "PPG"
        Me.Column9.Name = "Column9"
        Me.Column9.ToolTipText = "PowerPlayGoals/Tore"
        Me.Column9.Width = 54
        '
        'Column10
        '
        Me.Column10.HeaderText = "SHG"
        Me.Column10.Name = "Column10"
        Me.Column10.ToolTipText = "ShorthandedGOals/UnterzahlTore"
        Me.Column10.Width = 55
        '
        'Column11
        '
        Me.Column11.HeaderText = "PIM"
        Me.Column11.Name = "Column11"
        Me.Column11.ToolTipText = "Penalties in Minutes/Strafminuten"
        Me.Column11.Width = 51
        '
        'Column12
        '
        Me.Column12.HeaderText = "2'"
        Me.Column12.Name = "Column12"
        Me.Column12.ToolTipText = "2 min Strafen"
        Me.Column12.Width = 40
        '
        'Column13
        '
        Me.Column13.HeaderText = "5'"
        Me.Column13.Name = "Column13"
        Me.Column13.ToolTipText = "5 min Strafen"
        Me.Column13.Width = 40
        '
        'Column14
        '
        Me.Column14.HeaderText = "10'"
        Me.Column14.Name = "Column14"
        Me.Column14.ToolTipText = "10 min Strafen (Disziplinar)"
        Me.Column14.Width = 46
        '
        'Column15
        '
        Me.Column15.HeaderText = "20'"
        Me.Column15.Name = "Column15"
        Me.Column15.ToolTipText = "20 min Strafen (Spieldauer-Disziplinar)"
        Me.Column15.Width = 46
        '
        'Column16
        '
        Me.Column16.HeaderText = "25'"
        Me.Column16.Name = "Column16"
        Me.Column16.ToolTipText = "25 min Strafen (Matchstrafe)"
        Me.Column16.Width = 46
        '
        'Column18
        '
        Me.Column18.HeaderText = "GA"
        Me.Column18.Name = "Column18"
        Me.Column18.ToolTipText = "Goals against / Erhaltene Tore"
        Me.Column18.Width = 47
        '
        'Column17
        '
        Me.Column17.HeaderText = "SA"
        Me.Column17.Name = "Column17"
        Me.Column17.ToolTipText = "Shots against / Erhaltene Schüsse"
        Me.Column17.Width = 46
        '
        'Column20
        '
        Me.Column20.HeaderText = "SV%"
        Me.Column20.Name = "Column20"
        Me.Column20.ToolTipText = "Save%/Gehaltene Schüsse%"
        Me.Column20.Width = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 301)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(614, 125)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "HiScore"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.radGPminOne)
        Me.GroupBox4.Controls.Add(Me.radGPZero)
        Me.GroupBox4.Location = New System.Drawing.Point(290, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(136, 73)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Anzahl an Spielen"
        '
        'radGPminOne
        '
        Me.radGPminOne.AutoSize = True
        Me.radGPminOne.Checked = True
        Me.radGPminOne.Location = New System.Drawing.Point(6, 19)
        Me.radGPminOne.Name = "radGPminOne"
        Me.radGPminOne.Size = New System.Drawing.Size(85, 17)
        Me.radGPminOne.TabIndex = 1
        Me.radGPminOne.TabStop = True
        Me.radGPminOne.Text = "mind. 1 Spiel"
        Me.radGPminOne.UseVisualStyleBackColor = True
        '
        'radGPZero
        '
        Me.radGPZero.AutoSize = True
        Me.radGPZero.Location = New System.Drawing.Point(6, 42)
        Me.radGPZero.Name = "radGPZero"
        Me.radGPZero.Size = New System.Drawing.Size(76, 17)
        Me.radGPZero.TabIndex = 0
        Me.radGPZero.Text = "alle Spieler"
        Me.radGPZero.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radPlayerAll)
        Me.GroupBox3.Controls.Add(Me.radPlayerGK)
        Me.GroupBox3.Controls.Add(Me.radPlayerFP)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(136, 87)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Spieler"
        '
        'radPlayerAll
        '
        Me.radPlayerAll.AutoSize = True
        Me.radPlayerAll.Location = New System.Drawing.Point(6, 64)
        Me.radPlayerAll.Name = "radPlayerAll"
        Me.radPlayerAll.Size = New System.Drawing.Size(41, 17)
        Me.radPlayerAll.TabIndex = 4
        Me.radPlayerAll.Text = "alle"
        Me.radPlayerAll.UseVisualStyleBackColor = True
        '
        'radPlayerGK
        '
        Me.radPlayerGK.AutoSize = True
        Me.radPlayerGK.Location = New System.Drawing.Point(6, 42)
        Me.radPlayerGK.Name = "radPlayerGK"
        Me.radPlayerGK.Size = New System.Drawing.Size(83, 17)
        Me.radPlayerGK.TabIndex = 3
        Me.radPlayerGK.Text = "nur Torhüter"
        Me.radPlayerGK.UseVisualStyleBackColor = True
        '
        'radPlayerFP
        '
        Me.radPlayerFP.AutoSize = True
        Me.radPlayerFP.Checked = True
        Me.radPlayerFP.Location = New System.Drawing.Point(6, 19)
        Me.radPlayerFP.Name = "radPlayerFP"
        Me.radPlayerFP.Size = New System.Drawing.Size(93, 17)
        Me.radPlayerFP.TabIndex = 2
        Me.radPlayerFP.TabStop = True
        Me.radPlayerFP.Text = "nur Feldspieler"
        Me.radPlayerFP.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radSeasonAll)
        Me.GroupBox2.Controls.Add(Me.radSeasonCurrent)
        Me.GroupBox2.Location = New System.Drawing.Point(148, 32)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(136, 73)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Saison"
        '
        'radSeasonAll
        '
        Me.radSeasonAll.AutoSize = True
        Me.radSeasonAll.Location = New System.Drawing.Point(6, 42)
        Me.radSeasonAll.Name = "radSeasonAll"
        Me.radSeasonAll.Size = New System.Drawing.Size(88, 17)
        Me.radSeasonAll.TabIndex = 2
        Me.radSeasonAll.Text = "alle Saisonen"
        Me.radSeasonAll.UseVisualStyleBackColor = True
        '
        'radSeasonCurrent
        '
        Me.radSeasonCurrent.AutoSize = True
        Me.radSeasonCurrent.Checked = True
        Me.radSeasonCurrent.Location = New System.Drawing.Point(6, 19)
        Me.radSeasonCurrent.Name = "radSeasonCurrent"
        Me.radSeasonCurrent.Size = New System.Drawing.Size(115, 17)
        Me.radSeasonCurrent.TabIndex = 1
        Me.radSeasonCurrent.TabStop = True
        Me.radSeasonCurrent.Text = "nur aktuelle Saison"
        Me.radSeasonCurrent.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(22, 663)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(96, 13)
        Me.lblInfo.TabIndex = 14
        Me.lblInfo.Text = "0 Spieler gefunden"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lisSelectWS)
        Me.GroupBox5.Location = New System.Drawing.Point(729, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(307, 98)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Select WebService"
        '
        'lisSelectWS
        '
        Me.lisSelectWS.FormattingEnabled = True
        Me.lisSelectWS.Items.AddRange(New Object() {"localWS", "talveno3", "zennevik2SYTAVIO", "zennevik2EBELtest"})
        Me.lisSelectWS.Location = New System.Drawing.Point(9, 23)
        Me.lisSelectWS.Name = "lisSelectWS"
        Me.lisSelectWS.Size = New System.Drawing.Size(280, 56)
        Me.lisSelectWS.TabIndex = 0
        '
        'btnLastCompletedGameday
        '
        Me.btnLastCompletedGameday.Location = New System.Drawing.Point(729, 119)
        Me.btnLastCompletedGameday.Name = "btnLastCompletedGameday"
        Me.btnLastCompletedGameday.Size = New System.Drawing.Size(132, 48)
        Me.btnLastCompletedGameday.TabIndex = 16
        Me.btnLastCompletedGameday.Text = "get last completed Gameday"
        Me.btnLastCompletedGameday.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button15)
        Me.GroupBox6.Controls.Add(Me.Button12)
        Me.GroupBox6.Controls.Add(Me.numCompareRunde)
        Me.GroupBox6.Controls.Add(Me.numRunde)
        Me.GroupBox6.Controls.Add(Me.radTABaway)
        Me.GroupBox6.Controls.Add(Me.radTABhome)
        Me.GroupBox6.Controls.Add(Me.radTABalle)
        Me.GroupBox6.Location = New System.Drawing.Point(735, 180)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(432, 151)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tabelle NEU"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(313, 87)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(101, 52)
        Me.Button15.TabIndex = 18
        Me.Button15.Text = "get Table From-To"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(313, 29)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(101, 52)
        Me.Button12.TabIndex = 17
        Me.Button12.Text = "get Table"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'numCompareRunde
        '
        Me.numCompareRunde.Location = New System.Drawing.Point(227, 44)
        Me.numCompareRunde.Name = "numCompareRunde"
        Me.numCompareRunde.Size = New System.Drawing.Size(74, 20)
        Me.numCompareRunde.TabIndex = 9
        '
        'numRunde
        '
        Me.numRunde.Location = New System.Drawing.Point(128, 44)
        Me.numRunde.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.numRunde.Name = "numRunde"
        Me.numRunde.Size = New System.Drawing.Size(74, 20)
        Me.numRunde.TabIndex = 8
        Me.numRunde.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'radTABaway
        '
        Me.radTABaway.AutoSize = True
        Me.radTABaway.Location = New System.Drawing.Point(16, 69)
        Me.radTABaway.Name = "radTABaway"
        Me.radTABaway.Size = New System.Drawing.Size(79, 17)
        Me.radTABaway.TabIndex = 7
        Me.radTABaway.Text = "only AWAY"
        Me.radTABaway.UseVisualStyleBackColor = True
        '
        'radTABhome
        '
        Me.radTABhome.AutoSize = True
        Me.radTABhome.Location = New System.Drawing.Point(16, 47)
        Me.radTABhome.Name = "radTABhome"
        Me.radTABhome.Size = New System.Drawing.Size(79, 17)
        Me.radTABhome.TabIndex = 6
        Me.radTABhome.Text = "only HOME"
        Me.radTABhome.UseVisualStyleBackColor = True
        '
        'radTABalle
        '
        Me.radTABalle.AutoSize = True
        Me.radTABalle.Checked = True
        Me.radTABalle.Location = New System.Drawing.Point(16, 24)
        Me.radTABalle.Name = "radTABalle"
        Me.radTABalle.Size = New System.Drawing.Size(51, 17)
        Me.radTABalle.TabIndex = 5
        Me.radTABalle.TabStop = True
        Me.radTABalle.Text = "ALLE"
        Me.radTABalle.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(876, 119)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(132, 48)
        Me.Button13.TabIndex = 18
        Me.Button13.Text = "get GameDay"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'picFieber
        '
        Me.picFieber.BackColor = System.Drawing.Color.White
        Me.picFieber.Location = New System.Drawing.Point(12, 115)
        Me.picFieber.Name = "picFieber"
        Me.picFieber.Size = New System.Drawing.Size(227, 40)
        Me.picFieber.TabIndex = 19
        Me.picFieber.TabStop = False
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(1017, 119)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(132, 48)
        Me.Button14.TabIndex = 20
        Me.Button14.Text = "show Fever"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'getSinglePlayerSYTAVIOData
        '
        Me.getSinglePlayerSYTAVIOData.Location = New System.Drawing.Point(568, 125)
        Me.getSinglePlayerSYTAVIOData.Name = "getSinglePlayerSYTAVIOData"
        Me.getSinglePlayerSYTAVIOData.Size = New System.Drawing.Size(131, 42)
        Me.getSinglePlayerSYTAVIOData.TabIndex = 21
        Me.getSinglePlayerSYTAVIOData.Text = "get SinglePlayer SYTAVIO Data"
        Me.getSinglePlayerSYTAVIOData.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(659, 390)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(508, 270)
        Me.TextBox2.TabIndex = 22
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnGetSingleEncounterData)
        Me.GroupBox7.Controls.Add(Me.btnGetGamesFromEncounter)
        Me.GroupBox7.Controls.Add(Me.btnGetEncounterData)
        Me.GroupBox7.Controls.Add(Me.txtEncounterData)
        Me.GroupBox7.Location = New System.Drawing.Point(570, 180)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(159, 139)
        Me.GroupBox7.TabIndex = 23
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "EncounterData"
        '
        'btnGetSingleEncounterData
        '
        Me.btnGetSingleEncounterData.Location = New System.Drawing.Point(13, 107)
        Me.btnGetSingleEncounterData.Name = "btnGetSingleEncounterData"
        Me.btnGetSingleEncounterData.Size = New System.Drawing.Size(146, 26)
        Me.btnGetSingleEncounterData.TabIndex = 3
        Me.btnGetSingleEncounterData.Text = "getSingleEncounterData"
        Me.btnGetSingleEncounterData.UseVisualStyleBackColor = True
        '
        'btnGetGamesFromEncounter
        '
        Me.btnGetGamesFromEncounter.Location = New System.Drawing.Point(13, 82)
        Me.btnGetGamesFromEncounter.Name = "btnGetGamesFromEncounter"
        Me.btnGetGamesFromEncounter.Size = New System.Drawing.Size(146, 26)
        Me.btnGetGamesFromEncounter.TabIndex = 2
        Me.btnGetGamesFromEncounter.Text = "getGamesFromEncounter"
        Me.btnGetGamesFromEncounter.UseVisualStyleBackColor = True
        '
        'btnGetEncounterData
        '
        Me.btnGetEncounterData.Location = New System.Drawing.Point(13, 50)
        Me.btnGetEncounterData.Name = "btnGetEncounterData"
        Me.btnGetEncounterData.Size = New System.Drawing.Size(146, 26)
        Me.btnGetEncounterData.TabIndex = 1
        Me.btnGetEncounterData.Text = "getEncounterData"
        Me.btnGetEncounterData.UseVisualStyleBackColor = True
        '
        'txtEncounterData
        '
        Me.txtEncounterData.Location = New System.Drawing.Point(13, 20)
        Me.txtEncounterData.Name = "txtEncounterData"
        Me.txtEncounterData.Size = New System.Drawing.Size(55, 20)
        Me.txtEncounterData.TabIndex = 0
        '
        'txtInput
        '
        Me.txtInput.Location = New System.Drawing.Point(173, 11)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(80, 20)
        Me.txtInput.TabIndex = 24
        Me.txtInput.Text = "0"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1202, 705)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.getSinglePlayerSYTAVIOData)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.picFieber)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.btnLastCompletedGameday)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvHiScore)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.Text = "talveno WebServiceTester"
        CType(Me.dgvHiScore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.numCompareRunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFieber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents dgvHiScore As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents radGPminOne As System.Windows.Forms.RadioButton
    Friend WithEvents radGPZero As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents radPlayerGK As System.Windows.Forms.RadioButton
    Friend WithEvents radPlayerFP As System.Windows.Forms.RadioButton
    Friend WithEvents radSeasonAll As System.Windows.Forms.RadioButton
    Friend WithEvents radSeasonCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents radPlayerAll As System.Windows.Forms.RadioButton
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lisSelectWS As System.Windows.Forms.ListBox
    Friend WithEvents btnLastCompletedGameday As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents numRunde As System.Windows.Forms.NumericUpDown
    Friend WithEvents radTABaway As System.Windows.Forms.RadioButton
    Friend WithEvents radTABhome As System.Windows.Forms.RadioButton
    Friend WithEvents radTABalle As System.Windows.Forms.RadioButton
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents numCompareRunde As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents picFieber As System.Windows.Forms.PictureBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents getSinglePlayerSYTAVIOData As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGetEncounterData As System.Windows.Forms.Button
    Friend WithEvents txtEncounterData As System.Windows.Forms.TextBox
    Friend WithEvents btnGetGamesFromEncounter As System.Windows.Forms.Button
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents btnGetSingleEncounterData As System.Windows.Forms.Button

End Class
