Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents BeginnPenaltyschießenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ende1HälfteDrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ende2HälfteDrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ende3DrittelViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ende4ViertelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndeOvertimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EndeDesSpielsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AusserordentlicheUnterbrechungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabGameInfo As System.Windows.Forms.TabPage
    Friend WithEvents tabRight As System.Windows.Forms.TabControl
    Friend WithEvents tabGameWinningShots As System.Windows.Forms.TabPage
    Friend WithEvents OnlineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GameReportDownloadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorOnline1 As ToolStripSeparator
    Friend WithEvents GameReportUploadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents ClearJerseyNumbersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NoServerSelectedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorOnline4 As ToolStripSeparator
    Friend WithEvents AufwärmphasevorDemSpielToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KurzVorSpielbeginnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents UpdateController1 As Kjs.AppLife.Update.Controller.UpdateController
    Friend WithEvents dgvGWS2 As DataGridView
    Friend WithEvents QuickSettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintEmptyGameSummaryMenuItem As ToolStripMenuItem
    Friend WithEvents tabPageAnnouncer As TabPage
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Column6 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn75 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn77 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn76 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn79 As DataGridViewTextBoxColumn
    Friend WithEvents PreGameTCFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InGameTCFGamesheetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tabTimingBeacon As TabPage


#Region "Communitcation"
    Friend WithEvents Label16 As Label
    Friend WithEvents txtMyName As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents lstUsers As ListBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents cmdSend As Button
    Friend WithEvents txtServer As TextBox
    Friend WithEvents cmdConnect As Button
    Friend WithEvents nudPort As NumericUpDown
#End Region

End Class
