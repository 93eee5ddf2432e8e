' Holds one team's goal and penalty rows in an editable grid, builds its columns from the
' session's column settings, and turns qualifying rows into goal and penalty report objects.
' InitGrid must run first, because every other member finds columns either by the names it creates
' or by fixed column indices. Edits are committed as soon as a cell turns dirty, and edits to some
' time columns raise LiveTimeChanged. GetGoals and GetPenalties read each row column by column and
' write "" back into empty cells as they go. ShowPlusMinus and ShowShortPenalties only change
' columns that already exist.
Imports System.ComponentModel

Public Class GoalPenaltyDatagridView
    Inherits DataGridView

    ''' <summary>
    ''' These are the columns that ShowPlusMinus shows or hides and that ClearPlusMinusColumns
    ''' empties. GetGoals maps G08–G13 to pp1–pp6 and G14–G19 to np1–np6.
    ''' </summary>
    Shared PLUS_MINUS_COLUMN_NAMES As String() = {"G08", "G09", "G10", "G11", "G12", "G13", "G14", "G15", "G16", "G17", "G18", "G19"}
    Private _showShortPenalties As Boolean = False
    ''' <summary>
    ''' Starts True, but a column's visibility only follows this flag once the setter runs. InitGrid
    ''' takes each column's visibility from its own setting.
    ''' </summary>
    Private _showPlusMinus As Boolean = True
    Private _contextMenu As ContextMenuStrip
    Private _flag As Boolean

    ''' <summary>
    ''' Raised from OnCurrentCellDirtyStateChanged with the trimmed text of the edited cell when
    ''' that cell is in column 1, 21 or 25.
    ''' </summary>
    Public Event LiveTimeChanged As EventHandler(Of LiveTimeChangedEventArgs)

    ''' <summary>
    ''' Removes all columns and rebuilds them in the order of the settings list. The combo data
    ''' sources come from gameSession, while the column list comes from Session.Current. Code
    ''' elsewhere addresses columns 1, 7–12, 21, 25, 26, 29 and 30 by position, so those positions
    ''' depend on this order.
    ''' </summary>
    Public Sub InitGrid(gameSession As Session)

        Me.Columns.Clear()

        Dim txt = Language.Current

        For Each columnSetting As EgrepTableColumnSetting In Session.Current.Settings.GoalkeeperPenaltyColumns
            Dim col As DataGridViewColumn

            ' G06 and G07 get combo columns bound to GameStrengths and Goals. Each stores
            ' "pelromex" and displays "local".
            Select Case columnSetting.Name
                Case "G06" 'Strength-Combobox
                    col = New DataGridViewComboBoxColumn With {
                .DataSource = gameSession.PELROMEXNames.GameStrengths,
                .ValueMember = "pelromex",
                .DisplayMember = "local"}
                Case "G07"
                    col = New DataGridViewComboBoxColumn With {
                .DataSource = gameSession.PELROMEXNames.Goals,
                .ValueMember = "pelromex",
                .DisplayMember = "local"}
                Case "P04"
                    ' OUTPUT_FORMAT 4 shows "local" text. Any other format shows "pelromex_local". The
                    ' stored value is "pelromex" either way.
                    If Session.Current.Settings.OUTPUT_FORMAT = 4 Then
                        col = New DataGridViewComboBoxColumn With {
                            .DataSource = gameSession.PELROMEXNames.Penalties,
                            .ValueMember = "pelromex",
                            .DisplayMember = "local"
                        }
                    Else
                        col = New DataGridViewComboBoxColumn With {
                        .DataSource = gameSession.PELROMEXNames.Penalties,
                        .ValueMember = "pelromex",
                        .DisplayMember = "pelromex_local"
                        }
                    End If
                ' P08 is built exactly like P04: the same Penalties source and the same display
                ' rule based on OUTPUT_FORMAT.
                Case "P08"
                    If Session.Current.Settings.OUTPUT_FORMAT = 4 Then
                        col = New DataGridViewComboBoxColumn With {
                            .DataSource = gameSession.PELROMEXNames.Penalties,
                            .ValueMember = "pelromex",
                            .DisplayMember = "local"
                        }
                    Else
                        col = New DataGridViewComboBoxColumn With {
                        .DataSource = gameSession.PELROMEXNames.Penalties,
                        .ValueMember = "pelromex",
                        .DisplayMember = "pelromex_local"
                        }
                    End If
                ' Any other setting name becomes a plain text column.
                Case Else
                    col = New DataGridViewTextBoxColumn
            End Select

            col.Name = columnSetting.Name
            col.Visible = columnSetting.Visible
            col.ReadOnly = columnSetting.Readonly
            ' The header comes from the language entry keyed by the setting's Code, and the
            ' tooltip from Code followed by "a". For example, code "120" reads entries "120" and
            ' "120a".
            col.HeaderText = txt(columnSetting.Code)
            col.ToolTipText = txt(columnSetting.Code & "a")
            col.SortMode = DataGridViewColumnSortMode.NotSortable

            Me.Columns.Add(col)
            Debug.WriteLine("Column " & col.Name & ":" & col.HeaderText)
        Next

        ' TsG and TsP are added after all configured columns and kept hidden.
        Me.Columns.Add("TsG", "TsG")
        Me.Columns.Add("TsP", "TsP")
        Me.Columns("TsG").Visible = False
        Me.Columns("TsP").Visible = False

        ' Each InitGrid call builds a new context menu, which replaces the grid's previous one.
        InitContextMenu(txt)
    End Sub

    Private Sub InitContextMenu(langData As Language)
        _contextMenu = New ContextMenuStrip

        ' Items.Add with a string returns a ToolStripMenuItem, so this cast succeeds. The item
        ' text is language entry "174".
        Dim item = DirectCast(_contextMenu.Items.Add(langData("174")), ToolStripMenuItem)
        ' Ctrl+Down fires the same Click handler as the menu item, so both end in AddNewRow.
        item.ShortcutKeys = Keys.Control Or Keys.Down


        item.ShowShortcutKeys = True
        AddHandler item.Click, AddressOf ControlDownClicked

        ContextMenuStrip = _contextMenu
    End Sub

    Private Sub ControlDownClicked(sender As Object, e As EventArgs)
        AddNewRow()
    End Sub

    ''' <summary>
    ''' Appends an empty row, then resets the colours of every row, not just the new one.
    ''' </summary>
    Private Sub AddNewRow()
        Rows.Add()
        ResetBackgroundColor()
    End Sub

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)>
    Public Property ShowPlusMinus() As Boolean
        Get
            Return _showPlusMinus
        End Get
        Set(ByVal flag As Boolean)
            ' The flag is stored first, then applied to each listed column. A name-based lookup
            ' returns Nothing for a missing column, so columns absent from the settings are
            ' skipped.
            _showPlusMinus = flag
            For Each colName As String In PLUS_MINUS_COLUMN_NAMES
                Dim col As DataGridViewColumn = Columns.Item(colName)

                If col IsNot Nothing Then
                    col.Visible = _showPlusMinus
                End If
            Next
        End Set
    End Property

    ''' <summary>
    ''' Writes "" into every row of each listed column that exists. Missing columns are ignored.
    ''' </summary>
    Public Sub ClearPlusMinusColumns()
        For Each colName As String In PLUS_MINUS_COLUMN_NAMES
            Dim col As DataGridViewColumn = Columns.Item(colName)

            If col IsNot Nothing Then
                For i As Integer = 0 To Me.RowCount - 1
                    Me.Item(colName, i).Value = ""
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets white background and black text on columns 0–20 of every row. If the grid has fewer
    ''' than 21 columns, the indexer throws on the first missing column and the empty Catch ends the
    ''' whole loop, leaving later rows unchanged.
    ''' </summary>
    Public Sub ResetBackgroundColor()
        Try
            For y As Integer = 0 To RowCount - 1
                For x As Integer = 0 To 20
                    Me(x, y).Style.BackColor = Color.White
                    Me(x, y).Style.ForeColor = Color.Black
                Next
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' When true with OUTPUT_FORMAT 4, P04 and P08 display "local"; when true with any other
    ''' format, they display "pelromex". When false, they display "pelromex_local" whatever the
    ''' format, which differs from the "local" that InitGrid sets for format 4.
    ''' </summary>
    Public Property ShowShortPenalties() As Boolean
        Get
            Return _showShortPenalties
        End Get
        Set(ByVal flag As Boolean)
            ' Every set applies the display member again, so columns rebuilt by InitGrid get it
            ' as well.
            _showShortPenalties = flag
            If _showShortPenalties Then
                If Session.Current.Settings.OUTPUT_FORMAT = 4 Then
                    If PenaltyColumn IsNot Nothing Then PenaltyColumn.DisplayMember = "local"
                    If PenaltyReasonColumn IsNot Nothing Then PenaltyReasonColumn.DisplayMember = "local"
                Else
                    If PenaltyColumn IsNot Nothing Then PenaltyColumn.DisplayMember = "pelromex"
                    If PenaltyReasonColumn IsNot Nothing Then PenaltyReasonColumn.DisplayMember = "pelromex"
                End If
            Else
                If PenaltyColumn IsNot Nothing Then PenaltyColumn.DisplayMember = "pelromex_local"
                If PenaltyReasonColumn IsNot Nothing Then PenaltyReasonColumn.DisplayMember = "pelromex_local"
            End If
        End Set
    End Property

    ''' <summary>
    ''' TryCast returns Nothing when P04 is missing or is not a combo column, and the
    ''' ShowShortPenalties setter checks for that.
    ''' </summary>
    Private ReadOnly Property PenaltyColumn() As DataGridViewComboBoxColumn
        Get
            Return TryCast(Columns("P04"), DataGridViewComboBoxColumn)
        End Get
    End Property

    Private ReadOnly Property PenaltyReasonColumn() As DataGridViewComboBoxColumn
        Get
            Return TryCast(Columns("P08"), DataGridViewComboBoxColumn)
        End Get
    End Property

    ''' <summary>
    ''' The base call runs first so that CellPainting handlers still see every cell. Header rows
    ''' (index -1) are excluded below.
    ''' </summary>
    Protected Overrides Sub OnCellPainting(ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)
        MyBase.OnCellPainting(e)

        '### BACKGROUND-Farbe für "Eingabe Spalten hellgrau machen
        If e.RowIndex >= 0 And (e.ColumnIndex = 1 Or e.ColumnIndex = 21 Or (e.ColumnIndex >= 7 And e.ColumnIndex <= 12)) Then
            If Me(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.Yellow Then

            Else
                Me(e.ColumnIndex, e.RowIndex).Style.BackColor = Color.AntiqueWhite
            End If
        End If

        '### Feldhalbung für Zeit (P02)
        If e.RowIndex >= 0 And e.ColumnIndex = 21 Then
            Dim redBrush As Brush
            redBrush = New SolidBrush(Color.Red)

            e.Graphics.FillRectangle(redBrush, e.CellBounds())
            redBrush.Dispose()

            e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or
                   DataGridViewPaintParts.Border Or
                   DataGridViewPaintParts.ContentForeground Or
                   DataGridViewPaintParts.ErrorIcon Or
                   DataGridViewPaintParts.Focus Or
                   DataGridViewPaintParts.SelectionBackground)

            ' The widths 3, 0, 0, 0 draw only a 3-pixel left border in the grid colour.
            ControlPaint.DrawBorder(e.Graphics, e.CellBounds, Me.GridColor, 3, ButtonBorderStyle.Solid, Me.GridColor, 0, ButtonBorderStyle.Solid, Me.GridColor, 0, ButtonBorderStyle.Solid, Me.GridColor, 0, ButtonBorderStyle.Solid)

            e.Handled = True
        End If
        '### ENDE Feldbehandlung

    End Sub

    ''' <summary>
    ''' Committing on every dirty change makes CurrentCell.Value hold the new entry, such as a combo
    ''' selection, before it is read below. A Nothing value is read as "".
    ''' </summary>
    Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
        MyBase.OnCurrentCellDirtyStateChanged(e)
        CommitEdit(DataGridViewDataErrorContexts.Commit)

        Dim col As Integer = CurrentCell.ColumnIndex
        Dim val As String = If(CurrentCell.Value Is Nothing, "", CurrentCell.Value.ToString.Trim)

        ' Column 26 passes the outer test but is excluded by the inner one, so only columns 1, 21
        ' and 25 raise the event.
        If col = 1 Or col = 21 Or col = 25 Or col = 26 Then
            If col <> 26 Then
                RaiseEvent LiveTimeChanged(Me, New LiveTimeChangedEventArgs With {.TimeString = val})
            End If
        End If

        ' Whatever is entered in column 21 is mirrored into column 25 of the same row.
        If (col = 21) Then
            Me.Item(col + 4, CurrentCell.RowIndex).Value = val
        End If
    End Sub

    ''' <summary>
    ''' Returns one penalty per qualifying row, with fields filled in column order.
    ''' </summary>
    Public Function GetPenalties(isHome As Boolean) As List(Of e_grep.Gamereport.clsPenalty)
        Dim list As New List(Of e_grep.Gamereport.clsPenalty)

        Dim gametimeMax = Form1.getSecFromTimeAbs(Form1.getHighestGametimeValue)
        ' The highest recorded game time, in seconds, is raised to at least the full regulation
        ' length. For example, 20-minute periods × 3 periods gives a floor of 3600.
        If gametimeMax < (Session.Current.Settings.PERIOD_LENGTH * 60) * Session.Current.Settings.PERIOD_NUM Then gametimeMax = (Session.Current.Settings.PERIOD_LENGTH * 60) * Session.Current.Settings.PERIOD_NUM

        For lngCurRow As Integer = 0 To Me.RowCount - 1
            ' A row qualifies if P02 is numeric, or equals "TO", or if P02 is empty while P07 is
            ' numeric and P04 (upper-cased and trimmed) is listed in SETT_BENCH_MINOR_PENALTIES.
            If (String.IsNullOrEmpty(CStr(Me.Item("P02", lngCurRow).Value)) AndAlso IsNumeric(Me.Item("P07", lngCurRow).Value) AndAlso Me.Item("P04", lngCurRow).Value IsNot Nothing AndAlso Session.Current.Settings.SETT_BENCH_MINOR_PENALTIES.Contains(Me.Item("P04", lngCurRow).Value.ToString.ToUpper.Trim)) _
                                                OrElse Me.Item("P02", lngCurRow).Value = "TO" OrElse
                                                IsNumeric(Me.Item("P02", lngCurRow).Value) Then        'Check leere Spielzeit, id vorhanden?
                Dim penalty As New e_grep.Gamereport.clsPenalty
                Dim val As String
                For lngColumn As Integer = 0 To Me.ColumnCount - 1
                    ' Empty cells are written back as "" in the grid itself, so calling this
                    ' method modifies the rows.
                    If Not Me.Item(lngColumn, lngCurRow).Value = Nothing Then
                        val = Me.Item(lngColumn, lngCurRow).Value.ToString
                    Else
                        Me.Item(lngColumn, lngCurRow).Value = ""
                        val = ""
                    End If

                    Select Case Me.Columns(lngColumn).Name
                        Case "P01"
                            penalty.gametime = Gamereport.GameTime.MMSSToSec(val, -1)
                        Case "P02"
                            If val.ToUpper = "TO" Then
                                ' "TO" in any letter case gives offender -2. Any other non-numeric
                                ' value gives -1.
                                penalty.offender = -2
                            Else
                                penalty.offender = If(IsNumeric(val), CInt(val), -1)
                            End If
                        Case "P03"
                            ' Minutes become seconds: "2" gives 120, and a non-numeric value gives
                            ' 0.
                            penalty.penaltyLengthSeconds = 60 * If(IsNumeric(val), CInt(val), 0)
                        Case "P04"
                            penalty.penaltyType = val
                        Case "P05"
                            penalty.starttime = Gamereport.GameTime.MMSSToSec(val, -1)
                        Case "P06"
                            penalty.endtime = Gamereport.GameTime.MMSSToSec(val, -1)

                            'Läuft bis Spielende?
                            '  Endzeit=-1, wenn bis Spielende
                            If penalty.endtime = -1 Then
                                ' This reads penaltyType, starttime and penaltyLengthSeconds, so
                                ' P03, P04 and P05 must come before P06 in column order. GA-MI,
                                ' GAMI and MATCH run to gametimeMax. Other types end at start plus
                                ' length, capped at gametimeMax: start 3500 plus 120 gives 3620,
                                ' capped to 3600.
                                If penalty.penaltyType.ToUpper = "GA-MI" Or penalty.penaltyType.ToUpper = "GAMI" Or penalty.penaltyType.ToUpper = "MATCH" Then
                                    penalty.endtime = gametimeMax
                                Else
                                    penalty.endtime = penalty.starttime + penalty.penaltyLengthSeconds
                                    If penalty.endtime > gametimeMax Then penalty.endtime = gametimeMax
                                End If
                            End If
                        Case "P07"
                            penalty.servedBy = If(IsNumeric(val), CInt(val), -1)
                        Case "P08"
                            ' Appends the P08 value to the P04 value, e.g. "A" and "B" give "A;B".
                            ' This relies on P04 coming earlier in column order.
                            penalty.penaltyType = String.Format("{0};{1}", penalty.penaltyType, val)
                    End Select
                Next

                Try
                    ' The timestamp is read from fixed column index 30. An empty or unparsable
                    ' value gives DateTime.MinValue.
                    Dim strText As String = If(Me.Item(30, lngCurRow).Value Is Nothing, "", Me.Item(30, lngCurRow).Value.ToString)
                    If Not strText = "" Then
                        penalty.timestamp = DateTime.Parse(strText)
                    Else
                        penalty.timestamp = DateTime.MinValue
                    End If
                Catch ex As Exception
                    penalty.timestamp = DateTime.MinValue
                End Try

                penalty.isHomeTeam = isHome

                list.Add(penalty)
            End If
        Next
        Return list
    End Function

    ''' <summary>
    ''' Returns one goal per row whose G03 is numeric. Rows without a numeric G03 are skipped
    ''' entirely.
    ''' </summary>
    Public Function GetGoals(isHome As Boolean) As List(Of e_grep.Gamereport.clsGoal)
        Dim list As New List(Of e_grep.Gamereport.clsGoal)

        For lngCurRow As Integer = 0 To Me.RowCount - 1
            ' Zuerst muss geschaut werden, ob ein potentiell gültiges Tor enthalten ist. Wenn kein Tor in der Zeile
            ' enthalten ist, braucht diese Zeile nicht weiter ausgewertet werden.
            ' Das Feld G03, welches Teamfarbe vom ScoredBy enthält muss geprüft werden. Diese Spalte allein reicht aus, 
            ' um zu bestimmen, ob ein TOR vorhanden ist (Tore aus der Aufstellung werden nicht beachtet).
            If IsNumeric(Me.Item("G03", lngCurRow).Value) Then
                Dim goal As New e_grep.Gamereport.clsGoal

                For lngColumn As Integer = 0 To Me.ColumnCount - 1 'Spalten COUNT SICH NICHT MIT ROWS DURCHGEHEN
                    ' As in GetPenalties, empty cells are replaced by "" in the grid before being
                    ' read.
                    If Me.Item(lngColumn, lngCurRow).Value = Nothing Then Me.Item(lngColumn, lngCurRow).Value = ""
                    Dim val As String = Me.Item(lngColumn, lngCurRow).Value.ToString
                    Select Case Columns(lngColumn).Name
                        Case "G01"
                            goal.goalnr = If(IsNumeric(val), CInt(val), 0)
                        Case "G02"
                            ' An unreadable goal time defaults to 0 here, while penalty times
                            ' default to -1.
                            goal.gametime = e_grep.Gamereport.GameTime.MMSSToSec(val, 0)
                        Case "G03"
                            goal.scoredBy = If(IsNumeric(val), CInt(val), -1)
                        Case "G04"
                            goal.assistBy = If(IsNumeric(val), CInt(val), -1)
                        Case "G05"
                            goal.assist2By = If(IsNumeric(val), CInt(val), -1)
                        Case "G06"
                            goal.gameStrength = If(IsNumeric(val), CInt(val), 0)
                        Case "G07" ' Typ: Empty Net, Penaltyshot, beide
                            ' "AG" sets both flags. Any value other than EN, PS or AG clears both.
                            Select Case val
                                Case "EN"
                                    goal.isEmptyNet = True
                                    goal.isPShot = False
                                Case "PS"
                                    goal.isEmptyNet = False
                                    goal.isPShot = True
                                Case "AG"
                                    goal.isEmptyNet = True 'Alle Grün: EN + PSG
                                    goal.isPShot = True
                                Case Else
                                    goal.isEmptyNet = False
                                    goal.isPShot = False
                            End Select
                        Case "G08"
                            goal.pp1 = If(IsNumeric(val), CInt(val), -1)
                        Case "G09"
                            goal.pp2 = If(IsNumeric(val), CInt(val), -1)
                        Case "G10"
                            goal.pp3 = If(IsNumeric(val), CInt(val), -1)
                        Case "G11"
                            goal.pp4 = If(IsNumeric(val), CInt(val), -1)
                        Case "G12"
                            goal.pp5 = If(IsNumeric(val), CInt(val), -1)
                        Case "G13"
                            goal.pp6 = If(IsNumeric(val), CInt(val), -1)
                        Case "G14"
                            goal.np1 = If(IsNumeric(val), CInt(val), -1)
                        Case "G15"
                            goal.np2 = If(IsNumeric(val), CInt(val), -1)
                        Case "G16"
                            goal.np3 = If(IsNumeric(val), CInt(val), -1)
                        Case "G17"
                            goal.np4 = If(IsNumeric(val), CInt(val), -1)
                        Case "G18"
                            goal.np5 = If(IsNumeric(val), CInt(val), -1)
                        Case "G19"
                            goal.np6 = If(IsNumeric(val), CInt(val), -1)
                        Case "G20"
                            goal.extra1 = If(IsNumeric(val), CInt(val), 0)
                        Case "G21"
                            goal.extra2 = If(IsNumeric(val), CInt(val), 0)
                    End Select
                Next

                Try
                    ' The goal timestamp comes from fixed column index 29, with the same MinValue
                    ' fallback as for penalties.
                    Dim strText As String = If(Me.Item(29, lngCurRow).Value Is Nothing, "", Me.Item(29, lngCurRow).Value.ToString)
                    If Not strText = "" Then
                        goal.timestamp = DateTime.Parse(strText)
                    Else
                        goal.timestamp = DateTime.MinValue
                    End If
                Catch ex As Exception
                    goal.timestamp = DateTime.MinValue
                End Try

                ' Every goal in the list is tagged with the caller's isHome, so one grid is read
                ' as a single team.
                goal.scoredByHomeTeam = isHome

                list.Add(goal)
            End If
        Next
        Return list
    End Function
End Class
