' Drives a record list form: it builds the master grid DGVTBM once, colors one status cell per
' row, applies three combo-box filters, sorts display columns by companion columns, and opens,
' edits and deletes records over OleDb. Each filter handler stores a clause fragment in a form
' field (_firstFilterValue, _searchKey, _filterKey) and then calls LoadData to rebuild the grid
' from them. Editing runs BeginEdit, which stores the record id, and then LoadRecordDetails, which
' fills the input panel and the detail grid DGVTBD. Deletes remove a record's line rows in the
' _archiveFolder table before the record itself in the _dataFolder table.
Imports mySWTOOL.melraRel
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class EWayBillForm
    Inherits System.Windows.Forms.Form
    '#################################################################################################################################################'
    '#################################################################################################################################################'
    '#################################################################################################################################################'
    '# SUB PROCED
    Public Sub ColorRows()
        ' The outer Try swallows any error, so coloring never interrupts the sort or load that
        ' called it.
        Try
            Dim defaultColor = DGVTBM.DefaultCellStyle.BackColor
            Dim i As Integer = 0
            ' Each row's GetText15691 value is trimmed and compared with the default text. On a
            ' match the GetStringSlot2534 cell turns light gray; otherwise it turns light green.
            For i = 0 To DGVTBM.RowCount - 1
                ' If a row's cell Value is Nothing, ToString throws and that row alone is skipped
                ' with its color unchanged, while the loop goes on to the next row.
                Try
                    If DGVTBM.Rows(i).Cells(StringTable.GetText15691()).Value.ToString.Trim = StringTable.GetDefaultText() Then
                        DGVTBM.Rows(i).Cells(StringTable.GetStringSlot2534()).Style.BackColor = Color.LightGray
                    ElseIf DGVTBM.Rows(i).Cells(StringTable.GetText15691()).Value.ToString.Trim <> StringTable.GetDefaultText() Then
                        DGVTBM.Rows(i).Cells(StringTable.GetStringSlot2534()).Style.BackColor = Color.LightGreen
                    Else
                        DGVTBM.Rows(i).Cells(StringTable.GetStringSlot2534()).Style.BackColor = defaultColor
                    End If
                Catch : End Try
            Next
        Catch : End Try
    End Sub
    ' #(OK)# LOAD INIT HEADER
    Private Sub InitializeColumns()
        ' The guard makes column setup run once per form; _columnsInitialized is set only after
        ' the check column has been added.
        If Not _columnsInitialized Then
            Dim _Row As Integer = 0
            Dim Col As DataGridViewCheckBoxColumn
            ' _Row starts at 0 and rises by one after each call, so columns take positions in call
            ' order. This first column, width 30, only holds position 0 until it is replaced
            ' below.
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText3662(), StringTable.GetString3865(), 30, True, False, False, False, False, True, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetColumnText(), StringTable.GetText15692(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15667(), StringTable.LookupString15299(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetStringSlot2538(), StringTable.GetText15693(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetStringSlot2532(), StringTable.StringAt6427(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetStringSlot2534(), StringTable.GetText15694(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            ' This column and the next share a header text, as do the GetText15698/GetText15700
            ' pair. OnColumnHeaderClick sorts the second column of each pair by the first.
            DataHelpers.AddColumn(DGVTBM, StringTable.GetStringSlot2536(), StringTable.GetText15695(), 100, True, False, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15696(), StringTable.GetText15695(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15691(), StringTable.GetText15697(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15698(), StringTable.GetText15699(), 100, True, False, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15700(), StringTable.GetText15699(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText15701(), StringTable.GetText15702(), 100, True, True, False, True, True, False, _Row, False)
            _Row += 1
            DataHelpers.AddColumn(DGVTBM, StringTable.GetStringSlot2312(), StringTable.CachedString5451(), 30, True, True, False, True, True, False, _Row, False)
            _Row += 1
            ' The GetText3667 column carries the numeric record id that BeginEdit and both delete
            ' methods read.
            DataHelpers.AddColumn(DGVTBM, StringTable.GetText3667(), StringTable.GetText3667(), 50, True, False, False, True, True, False, _Row, False)
            '......... COL CHECK
            Col = New DataGridViewCheckBoxColumn
            ' The placeholder column is removed and replaced with a real
            ' DataGridViewCheckBoxColumn. Setting DisplayIndex 0 shows it first even though it is
            ' added last.
            DGVTBM.Columns.Remove(StringTable.GetText3662())
            Col.Name = StringTable.StringEntry10894()
            Col.HeaderText = StringTable.GetString3865()
            Col.DisplayIndex = 0
            Col.Width = 30
            Col.ReadOnly = False
            DGVTBM.Columns.Add(Col)
            '......... END COL CHK
            _columnsInitialized = True
            ' Tooltips are applied only after every column, including the check column, exists,
            ' because each call names its column. The boolean differs per column.
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetColumnText(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText15667(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetStringSlot2538(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetStringSlot2532(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetStringSlot2534(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetStringSlot2536(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText15696(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText15691(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText15698(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText15700(), True, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetStringSlot2312(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.GetText3667(), False, StringTable.GetDefaultText())
            ReportExporter.SetColumnTooltip(DGVTBM, StringTable.StringEntry10894(), False, StringTable.GetDefaultText())
            ' Scaling runs last so that it covers all columns, the replacement check column
            ' included.
            ScreenScaler.ScaleGridColumns(DGVTBM, -1)
        End If
    End Sub
    ' #(OK)# CANCEL ALL
    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        ' _isSaved is False here and True in BeginEdit, which tells the panel's entry state apart
        ' from its edit state.
        _isSaved = False
        DataHelpers.ControlClosed(Me, PanelInput)
        SetButtonsEnabled(True)
        BTN_SAVE.Visible = True
        CMD_CLOSE.Visible = True
        ' CBX_ROW is hidden both here and in BeginEdit, and in both cases focus ends on CBX_TOK.
        CBX_ROW.Visible = False
        PanelInput.Visible = True
        PanelInput.Enabled = True
        PanelInput.BringToFront()
        CBX_TOK.Focus()
    End Sub
    ' #(OK)# ENABLE CONTROLS
    Public Sub SetButtonsEnabled(ByVal bEnable As Boolean)
        ' One helper call shows or hides the add, edit, save and close buttons and the filter
        ' label and box together. The trailing Nothing arguments fill the helper's remaining
        ' parameter slots.
        DataHelpers.SetControlsVisible(bEnable, BTN_ADD_NEW, BTN_ADD_NEW, BTN_EDIT, BTN_SAVE, BTN_SAVE, CMD_CLOSE, LBL_FILTER, TBX_FILTER, Nothing, Nothing, Nothing)
    End Sub
    ' #(OK)# EDIT DATA
    Private Sub BeginEdit(sender As Object, e As EventArgs)
        ' With no rows or no current row, the method returns before any field changes.
        If DGVTBM.RowCount <= 0 Then Exit Sub
        If IsNothing(DGVTBM.CurrentRow) = True Then Exit Sub
        ' The current cell's row and column indexes are stored in form fields before the panel
        ' opens.
        Me._pageIndex = DGVTBM.CurrentCell.RowIndex
        Me._recordCount = DGVTBM.CurrentCell.ColumnIndex
        ' The id is converted before the Try, so a non-numeric value raises here rather than in
        ' this method's message box.
        _currentRecordId = CInt(DGVTBM.CurrentRow.Cells(StringTable.GetText3667()).Value)
        Try
            ' Marks the panel as editing an existing record, the opposite of OnCancelClick.
            _isSaved = True
            CBX_ROW.Visible = False
            PanelInput.Enabled = True
            PanelInput.Visible = True
            PanelInput.BringToFront()
            ' LoadRecordDetails reads _currentRecordId, so it must run after the id is assigned
            ' above.
            LoadRecordDetails()
            CBX_TOK.Focus()
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : End Try
    End Sub
    ' #(OK)# DELETE DATA
    Private Sub ApplyToCheckedRows(sender As Object, e As EventArgs)
        ' tempT counts records whose final delete statement completed, and it decides whether the
        ' grid is reloaded.
        Dim i As Integer = 0
        Dim tempT As Integer = 0
        Dim tempK As Integer = 0
        Dim tempC As Integer = 0
        ' Two separate Yes answers are required; any No leaves tempT at 0, so nothing reloads.
        If MsgBox(StringTable.GetString4027(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If MsgBox(StringTable.GetString4028(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The loop walks every grid row; no check-box cell is read, so each row's record
                ' is processed.
                For i = 0 To DGVTBM.RowCount - 1
                    Try
                        ' A non-numeric id throws into the outer Catch, which skips that row
                        ' without counting it.
                        tempK = CInt(DGVTBM(StringTable.GetText3667(), i).Value)
                        Try
                            ' The record's line rows are read and deleted before the record
                            ' itself. If this read fails, the error is shown and the loop stops.
                            ' Remaining rows are skipped, and records already deleted are
                            ' reloaded and counted.
                            Dim cmd As New OleDbCommand(StringTable.CachedString5420() & _archiveFolder & StringTable.GetText15703() & CStr(tempK), DataHelpers.ConnectionHolder2.connectionString)
                            Dim cmdead As OleDbDataReader = cmd.ExecuteReader()
                            While cmdead.Read
                                Try
                                    ' Each line row's GetString3946 value is appended to the
                                    ' delete statement. A failing line delete is ignored and the
                                    ' next line row is tried.
                                    DataHelpers.IsSave_SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _archiveFolder & StringTable.GetText15704() & cmdead(StringTable.GetString3946()), True, True, StringTable.GetDefaultText())
                                Catch : End Try
                            End While
                            ' The command and reader are closed before the record's own delete is
                            ' issued.
                            DataHelpers.IsClosedData(cmd, cmdead, Nothing)
                        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : Exit For : End Try
                        ' tempT rises only if this call returns without throwing, so a failed
                        ' record delete is not counted.
                        DataHelpers.IsSave_SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() & _dataFolder & StringTable.GetText3677() & CStr(tempK), True, True, StringTable.GetDefaultText())
                        tempT = tempT + 1
                    Catch : End Try
                Next
            End If
        End If
        ' The reload and message happen only when something was deleted. For example, after three
        ' successful deletes the message reports 3.
        If tempT > 0 Then
            LoadData()
            MsgBox(StringTable.LazyString2211() & tempT & StringTable.GetString4029(), MsgBoxStyle.Information)
        End If
    End Sub
    ' #(OK)# DELETE CURRENT
    Private Sub DeleteCurrentRecord(sender As Object, e As EventArgs)
        Try
            ' Empty grids and grids without a current row return silently.
            If DGVTBM.RowCount < 1 Then Exit Sub
            If IsNothing(DGVTBM.CurrentRow) = True Then Exit Sub
            ' The first prompt shows the row's GetStringSlot2534 and GetText15691 values.
            ' DefaultButton2 makes No the default answer.
            If MsgBox(StringTable.GetText15705() & DGVTBM.CurrentRow.Cells(StringTable.GetStringSlot2534()).Value.ToString & StringTable.GetText15706() & DGVTBM.CurrentRow.Cells(StringTable.GetText15691()).Value.ToString, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.GetText3675(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical, StringTable.GetText3671()) = MsgBoxResult.Yes Then
                    ' The id is read only after both confirmations succeed.
                    _currentRecordId = CInt(DGVTBM.CurrentRow.Cells(StringTable.GetText3667()).Value)
                    Try
                        Try
                            Dim cmd As New OleDbCommand(StringTable.CachedString5420() & _archiveFolder & StringTable.GetText15703() & CStr(_currentRecordId), DataHelpers.ConnectionHolder2.connectionString)
                            Dim cmdead As OleDbDataReader = cmd.ExecuteReader()
                            While cmdead.Read
                                Try
                                    ' This uses the same line-row pass as the batch delete, but
                                    ' builds the statement with GetText15707 instead of
                                    ' GetText15704.
                                    DataHelpers.IsSave_SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _archiveFolder & StringTable.GetText15707() & cmdead(StringTable.GetString3946()), True, True, StringTable.GetDefaultText())
                                Catch : End Try
                            End While
                            DataHelpers.IsClosedData(cmd, cmdead, Nothing)
                        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : Return : End Try
                        DataHelpers.IsSave_SQL(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() & _dataFolder & StringTable.GetText3677() & CStr(_currentRecordId), True, True, StringTable.GetDefaultText())
                        ' Only the current grid row is removed; the grid is not reloaded through
                        ' LoadData.
                        DGVTBM.Rows.Remove(DGVTBM.CurrentRow)
                    Catch : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : End Try
                End If
            End If
        Catch ex As Exception : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : End Try
    End Sub
    ' #(OK)# LOAD DATA INS
    Private Sub LoadRecordDetails()
        Try
            ' The record is selected from the _dataFolder table by the _currentRecordId that
            ' BeginEdit set.
            Dim Cmd As New OleDbCommand(StringTable.CachedString5420() & _dataFolder & StringTable.GetString3948() & CStr(_currentRecordId), DataHelpers.ConnectionHolder2.connectionString)
            Dim _Reader As OleDbDataReader = Cmd.ExecuteReader()
            Try
            ' Only the first row is read. If the query returns no rows, HasRows is False and every
            ' panel field keeps its previous value.
            _Reader.Read()
            If _Reader.HasRows Then
                TBX_NPQ.Text = _Reader(StringTable.GetText15691()).ToString
                ' The stored date text is passed through DateHelper.YyyyMmDdToDisplay before it is
                ' shown; MKS_TLP gets the same treatment.
                TBX_PBV.Text = DateHelper.YyyyMmDdToDisplay(_Reader(StringTable.GetText15698()).ToString)
                CBX_BYR.Text = _Reader(StringTable.GetColumnText()).ToString.Trim
                TBX_ALM.Text = _Reader(StringTable.GetText15667()).ToString.Trim
                ' Val turns the stored text into a number before CInt, so a value like "2" selects
                ' index 2 and non-numeric text gives index 0.
                CBX_TOK.SelectedIndex = CInt(Val(_Reader(StringTable.GetStringSlot2532()).ToString))
                TBX_CODE_TOK.Text = _Reader(StringTable.GetStringSlot2534()).ToString
                MKS_TLP.Text = DateHelper.YyyyMmDdToDisplay(_Reader(StringTable.GetStringSlot2536()).ToString)
                TBX_FAX.Text = _Reader(StringTable.GetStringSlot2538()).ToString
                ' The detail grid DGVTBD is filled from _baseTable with the same record id, then
                ' InitializeGrid prepares it.
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseTable & StringTable.GetText15703() & CStr(_currentRecordId), DGVTBD)
                InitializeGrid()
            End If
            Finally
            ' The Finally block closes the command and reader even if a field assignment above
            ' throws.
            DataHelpers.IsClosedData(Cmd, _Reader, Nothing)
            End Try
        Catch : MsgBox(Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Err.Source) : End Try
    End Sub
    ' #(OK)# EH BOX FILTER
    Private Sub OnFirstFilterChanged(sender As Object, e As EventArgs)
        Try
            ' Index 0 clears the filter. Any higher index appends the index number to the
            ' GetText15708 fragment; index 3, for example, yields the fragment followed by "3".
            If CBX_NPM.SelectedIndex > 0 Then
                _firstFilterValue = StringTable.GetText15708() & CStr(CBX_NPM.SelectedIndex)
            Else
                _firstFilterValue = StringTable.GetDefaultText()
            End If
            ' LoadData rebuilds the grid using all three stored filter fragments together.
            LoadData()
        Catch : End Try
    End Sub
    ' #(OK)# EH BOX FILTER 2
    Private Sub OnSecondFilterChanged(sender As Object, e As EventArgs)
        Try
            If CBX_AAR.SelectedIndex > 0 Then
                ' The selected item's trimmed display text is wrapped between the two fragments
                ' GetString10262 and GetString1059.
                _searchKey = StringTable.GetString10262() & CBX_AAR.GetItemText(CBX_AAR.Items(CBX_AAR.SelectedIndex)).Trim & StringTable.GetString1059()
            Else
                _searchKey = StringTable.GetDefaultText()
            End If
            LoadData()
        Catch : End Try
    End Sub
    ' #(OK)# EH BOX FILTER 3
    Private Sub OnThirdFilterChanged(sender As Object, e As EventArgs)
        Try
            If CBX_YKOLOM.SelectedIndex > 0 Then
                ' Only indexes 1 and 2 assign a fragment. A higher index leaves _filterKey as it
                ' was before the call.
                Select Case CBX_YKOLOM.SelectedIndex
                    Case 1
                        _filterKey = StringTable.GetText15709()
                    Case 2
                        _filterKey = StringTable.GetText15710()
                End Select
            Else
                _filterKey = StringTable.GetDefaultText()
            End If
            LoadData()
        Catch : End Try
    End Sub
    ' #(OK)# EH COLUMN HEADER CLICK
    Private Sub OnColumnHeaderClick(sender As Object, e As EventArgs)
        ' Clicking the GetText15711 header sorts by the GetSortColumnText column and shows the
        ' arrow on the clicked header. One _isFilterActive flag sets the direction for all three
        ' columns: when False the sort is ascending and the flag flips to True, so the next click
        ' on any of them sorts descending.
        If DGVTBM.SortedColumn.Name = StringTable.GetText15711() Then
            Dim currentOrder = DGVTBM.SortOrder
            If _isFilterActive = True Then
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetSortColumnText()), System.ComponentModel.ListSortDirection.Descending)
                DGVTBM.Columns(StringTable.GetText15711()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isFilterActive = False
            Else
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetSortColumnText()), System.ComponentModel.ListSortDirection.Ascending)
                DGVTBM.Columns(StringTable.GetText15711()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isFilterActive = True
            End If
        End If
        ' The GetText15700 header sorts by its GetText15698 companion column, using the same
        ' shared direction flag.
        If DGVTBM.SortedColumn.Name = StringTable.GetText15700() Then
            Dim currentOrder = DGVTBM.SortOrder
            If _isFilterActive = True Then
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetText15698()), System.ComponentModel.ListSortDirection.Descending)
                DGVTBM.Columns(StringTable.GetText15700()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isFilterActive = False
            Else
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetText15698()), System.ComponentModel.ListSortDirection.Ascending)
                DGVTBM.Columns(StringTable.GetText15700()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isFilterActive = True
            End If
        End If
        ' The GetText15696 header sorts by its GetStringSlot2536 companion column, again using the
        ' shared flag.
        If DGVTBM.SortedColumn.Name = StringTable.GetText15696() Then
            Dim currentOrder = DGVTBM.SortOrder
            If _isFilterActive = True Then
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetStringSlot2536()), System.ComponentModel.ListSortDirection.Descending)
                DGVTBM.Columns(StringTable.GetText15696()).HeaderCell.SortGlyphDirection = SortOrder.Descending
                _isFilterActive = False
            Else
                DGVTBM.Sort(DGVTBM.Columns(StringTable.GetStringSlot2536()), System.ComponentModel.ListSortDirection.Ascending)
                DGVTBM.Columns(StringTable.GetText15696()).HeaderCell.SortGlyphDirection = SortOrder.Ascending
                _isFilterActive = True
            End If
        End If
        ' Status colors are reapplied after every header click, whichever column was clicked.
        ColorRows()
    End Sub
    ' #(OK)# EH CELL FOCUSED
    Private Sub OnCellClick(sender As Object, e As DataGridViewCellEventArgs)
        ' DataHelpers.MapFocus receives the click arguments together with TBX_FILTER.
        DataHelpers.MapFocus(e, Me.TBX_FILTER, Nothing)
    End Sub
    ' #(OK)# EH CELL DOUBLE CLICK
    Private Sub OnCellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs)
        Try
            ' A double-click on the header row has RowIndex -1, so it does not open the editor.
            If e.RowIndex >= 0 Then BeginEdit(sender, e)
        Catch : End Try
    End Sub
    ' #(OK)# EH KEY FROM DGV
    Private Sub OnGridKeyDown2(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Setting Handled stops the grid's default Enter behavior of moving to the next row,
            ' so the edit opens on the row the user was on.
            e.Handled = True
            BeginEdit(sender, e)
        End If
    End Sub
    ' #(OK)# EH KEY FROM TBX
    Private Sub OnFilterKeyPress(sender As Object, e As KeyPressEventArgs)
        ' Each key typed in TBX_FILTER is passed to DataHelpers.TextFieldKey.
        DataHelpers.TextFieldKey(e.KeyChar, TBX_FILTER)
    End Sub
    ' #(OK)# EH KEY FROM TBX TO DGV
    Private Sub OnNavigationKeyDown(sender As Object, e As KeyEventArgs)
        ' Arrow and page keys typed in the filter box move focus to the grid, so the user can type
        ' a filter and then move through rows straight away.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then DGVTBM.Focus()
    End Sub
    ' #(OK)# EH FOCUS ROW
    Private Sub OnSearchClick(sender As Object, e As EventArgs)
        If DGVTBM.Rows.Count < 1 Then Exit Sub
        ' Nothing happens on an empty grid; otherwise DataHelpers.MapFocusLoad gets the grid,
        ' DataHelpers.CurrentRowIndex and TBX_FILTER.
        DataHelpers.MapFocusLoad(DGVTBM, DataHelpers.CurrentRowIndex, TBX_FILTER)
    End Sub
    '#################################################################################################################################################'
    '#################################################################################################################################################'
    '#################################################################################################################################################'
End Class
End Namespace
