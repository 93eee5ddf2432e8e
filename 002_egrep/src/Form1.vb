' Declares the state that Form1 keeps between its event handlers, together with references to the
' controls the form shows. The state covers which jersey numbers of each team are on the ice, a
' per-jersey history for each side, team colours and display switches, live-clock timing values, a
' lock object and a lookup dictionary. No logic runs here: apart from the field initialisers,
' every field keeps its type default until assigned.
Imports System.Threading
Imports egreplib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private langData As Language
    Private announcerBrowser As WebBrowser

    Private FORM_LASTSENDER As String
    ''' <summary>
    ''' Typed by the interface, so any implementation of complement.sync.IStoreProvider can be
    ''' assigned; until then it is Nothing.
    ''' </summary>
    Private StoreProvider As complement.sync.IStoreProvider
    ''' <summary>
    ''' Public and not initialised, so this list and the away list below read as Nothing until a
    ''' list is assigned; each entry is a jersey number.
    ''' </summary>
    Public CurrentlyOnIceHomeJerseys As List(Of Integer)
    Public CurrentlyOnIceAwayJerseys As List(Of Integer)

    'speichert für die Heimmannschaft bzw. Gastmannschaft, wann jede Rückennumer auf dem Eis war
    Private PlayersOnIceHomeHistory As New SortedDictionary(Of Integer, List(Of Integer))
    ''' <summary>
    ''' Same layout as the home history. A SortedDictionary keeps its keys in ascending order, so
    ''' enumerating either history visits jersey numbers in numeric order; the lists stored as
    ''' values stay in the order entries are added.
    ''' </summary>
    Private PlayersOnIceAwayHistory As New SortedDictionary(Of Integer, List(Of Integer))

    ''' <summary>
    ''' A dedicated object used only as a monitor target, for example with SyncLock. Being private,
    ''' only this class can lock on it, so outside code cannot hold the lock and block the form.
    ''' </summary>
    Private locker As Object = New Object()

    ''' <summary>
    ''' Boolean flag that starts False until assigned, as does showPlusMinus below.
    ''' </summary>
    Private showShortPenaltyColumns As Boolean

    'gibt das letzte Mal an, in dem Control gedrückt wurde
    Private lastTimeControlWasPressed As DateTime

    ''' <summary>
    ''' Declared without an As clause, so the field's static type is Object even though it holds a
    ''' Dictionary(Of String, String); member calls on it are resolved at run time instead of
    ''' compile time.
    ''' </summary>
    Public goffFunctionDict = New Dictionary(Of String, String)

    Private showPlusMinus As Boolean

    Private got As ui.GameOfficialTable

    ''' <summary>
    ''' Starts at DateTime.MinValue, so until it is first set, the difference between the current
    ''' time and this value is very large.
    ''' </summary>
    Private SETT_LAST_CHANGE_OF_LIVETIME As DateTime

    ''' <summary>
    ''' Wenn höher als Null, dann soll für die angegebene Anzahl an Zahlen (in Sekunden) 
    ''' keine Logeinträge mehr in das Log für die Live- bzw. Absolutzeit angefertigt werden
    ''' </summary>
    ''' <remarks></remarks>
    Private SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION As Integer

    ''' <summary>
    ''' The seconds for which the live-score information stays shown: the countdown above starts
    ''' at this value (timerInfo, Form1.23.vb).
    ''' </summary>
    Private SETT_SKIP_DISPLAY_LIVESCORE_LOGINFORMATION_THRESHOLD As Integer = 10

    ''' <summary>
    ''' No As clause and no initialiser, so this is an Object field that holds Nothing until a value
    ''' is stored.
    ''' </summary>
    Public LAST_HIGHLIGHT_PERIOD_CHANGE_STRING

    ''' <summary>
    ''' Foreground and background colours for the home and away sides. As Color structures they
    ''' start as Color.Empty, not black or white, until set.
    ''' </summary>
    Private _ColorHomeFG As Color
    Private _ColorHomeBG As Color
    Private _ColorAwayFG As Color
    Private _ColorAwayBG As Color

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control below is declared WithEvents, so methods with a Handles clause naming the field
    ''' are attached automatically. Assigning a different instance to the field moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents mnuMainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents TeamsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportGameReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportGameReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintGameReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForErrorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ImportAlternativeJerseysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtGameNo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGameSpectators As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGameStart As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtGameDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtVenueName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEventName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mcalGameDate As System.Windows.Forms.MonthCalendar
    Friend WithEvents tabBottom As System.Windows.Forms.TabControl
    Friend WithEvents tabSummary As System.Windows.Forms.TabPage
    Friend WithEvents tabGameOfficials As System.Windows.Forms.TabPage
    Friend WithEvents pBottomDock As System.Windows.Forms.Panel
    Friend WithEvents GameSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReCalcMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabComments As System.Windows.Forms.TabPage
    Friend WithEvents pPELROMEX As System.Windows.Forms.Panel
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents ShowTCFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RecalculateDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CalculateTotalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowEmptyHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportQuickGameReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLiveTimeLabel As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Beginn1HälfteDrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Beginn2HälfteDrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Beginn3DrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Beginn4ViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeginnOvertimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLivetimeValue As Label
    Friend WithEvents tabEGA As TabPage
    Friend WithEvents gboxGameAccessCode As GroupBox
    Friend WithEvents lblGameAccessCode As Label
    Friend WithEvents imlFontAwesome16 As ImageList
    ''' <summary>
    ''' IconButton from the FontAwesome.Sharp library draws a Font Awesome glyph on a standard
    ''' button; the buttons below share this type.
    ''' </summary>
    Friend WithEvents btnEasyAccessSidebar As FontAwesome.Sharp.IconButton
    Friend WithEvents btnEasyAccessTopbar As FontAwesome.Sharp.IconButton
    Friend WithEvents btnIncreaseLivetime As FontAwesome.Sharp.IconButton
    ''' <summary>
    ''' One roster grid per team, both of the same control type, so a change to ucRosterGrid affects
    ''' both sides alike.
    ''' </summary>
    Friend WithEvents RosterGridTeamA As ui.Controls.Roster.ucRosterGrid
    Friend WithEvents RosterGridTeamB As ui.Controls.Roster.ucRosterGrid
    Friend WithEvents btnSupplementaryReportsTopBar As FontAwesome.Sharp.IconButton
    Friend WithEvents ToolTipper As ToolTip
    Friend WithEvents pShotsFaceoffsSummary As Panel
    Friend WithEvents wwwAnnouncerText As WebBrowser
    Friend WithEvents JNRWechselToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RosterSpeichernToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveRosterHomeMenuItem As ToolStripMenuItem
    Friend WithEvents SaveRosterAwayMenuItem As ToolStripMenuItem
    Friend WithEvents RosterLadenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadRosterHomeMenuItem As ToolStripMenuItem
    Friend WithEvents LoadRosterAwayMenuItem As ToolStripMenuItem
    Friend WithEvents btnAddShootoutShot As FontAwesome.Sharp.IconButton
    Friend WithEvents AutoFillScorerAndAssistsIntoPlusminusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UseTimeWizardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtManualLivetime As TextBox
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal kept within Minimum and Maximum, so using it as a font
    ''' size requires a conversion.
    ''' </summary>
    Friend WithEvents numAccouncerFontSize As NumericUpDown
    Friend WithEvents pAnnouncerRight As Panel
    Friend WithEvents lblAnnouncerFontSize As Label
    Friend WithEvents tabRefSignature As TabPage
    Friend WithEvents ucRefereeConfirmation As ui.RefereeConfirmation
End Class
