' Runs the lookup panel, the assignment dialog and the preview and document exports for the
' records grid of this report form. SwitchMode stores the mode in ViewMode and keeps the lookup
' query in _pendingBillNo and _pendingTransDoc. RebuildGridColumns, OnRefreshTick and ApplyFilters
' reuse those fields, and ApplyFilters adds the clauses held in _categoryFilter and _pendingType.
' OnCommitEdit uses the chosen lookup rows, reloads DetailGrid and then calls HideEditPanel to
' restore the main panels. The preview and open-document handlers first write a per-row mark for
' the checked records. They then have ReportExporter build a file and open a viewer form on it.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL
Imports mySWTOOL.melraRel
Namespace Reports
Partial Public Class EWayBillForm
    Inherits Form

    ''' <summary>
    ''' Does nothing unless the records grid has rows and a current row. The record id is read from
    ''' that row's id column. After the dialog closes, the code reads result(0) and result(1)
    ''' whenever Results holds any item.
    ''' </summary>
    Private Sub OnAssignClick(sender As Object, e As EventArgs)
        Dim recordId As Integer = 0
        Dim sql As String = StringTable.EmptyText()
        If RecordsGrid.RowCount > 0 Then
            If Not IsNothing(RecordsGrid.CurrentRow) Then
                recordId = CInt(RecordsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value)
                Dim rows As ArrayList
                rows = ReportExporter.LoadRows(recordId, False, 0)
                ' The clear is wrapped in an empty Try. If clearing parameters from an earlier use
                ' fails, the dialog still opens.
                Try
                    My.Forms.SelectionDialog.Parameters.Clear()
                Catch
                End Try
                My.Forms.SelectionDialog.IsMultiSelect = False
                My.Forms.SelectionDialog.DialogMode = 13
                ' Parameters is a list, so these four Add calls fix its order: two header values,
                ' the setting stored under SettingsKey, then the rows loaded above.
                My.Forms.SelectionDialog.Parameters.Add(DataHelpers.HeaderInfo1)
                My.Forms.SelectionDialog.Parameters.Add(DataHelpers.HeaderInfo2)
                My.Forms.SelectionDialog.Parameters.Add(DataHelpers.SettingsStore(DataHelpers.SettingsKey))
                My.Forms.SelectionDialog.Parameters.Add(rows)
                Dim result As ArrayList
                result = My.Forms.SelectionDialog.Results
                My.Forms.SelectionDialog.ShowDialog()
                My.Forms.SelectionDialog.Close()
                If result.Count > 0 Then
                    ' The prompt places result(0) and result(1) between localized texts. Only a
                    ' Yes answer saves anything or changes the grid.
                    If MsgBox(StringTable.GetText15750() & result(0) & StringTable.CachedText1528() & StringTable.GetText15751() & result(1) & StringTable.CachedText1528() & StringTable.GetText15752(), MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' The assignment is saved under _currentRecordId. The SQL below instead
                        ' ends with recordId, which is taken from the current grid row.
                        My.Forms.AssignmentForm.SaveAssignment(DataHelpers.ConnectionHolder2.connectionString, _currentRecordId, CStr(result(0)), CStr(result(1)), _dataFolder, True)
                        sql = StringTable.GetText15753()
                        ' Val returns 0 for text with no leading number, for example "" or "abc".
                        ' In that case the literal 0 goes into the statement instead of the
                        ' ToCompactDate conversion of result(1).
                        sql += StringTable.GetText15740() & IIf(Val(result(1)) = 0, 0, DateHelper.ToCompactDate(result(1))) & StringTable.GetString1076()
                        ' Single quotes are doubled so the value fits inside an SQL string
                        ' literal. For example, a'b becomes a''b.
                        sql += StringTable.GetText15741() & CStr(result(1)).Replace("'", "''") & StringTable.GetString1094()
                        sql += StringTable.GetText15742() & CStr(result(0)).Replace("'", "''") & StringTable.GetString1059()
                        ' The record id is appended last as a bare number, with no quoting.
                        sql = sql & StringTable.GetText3753() & recordId
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText())
                        ' The grid cells are set in place from the dialog results instead of
                        ' reloading the grid. ColorRows then runs again so the row colours match
                        ' the new values.
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15691()).Value = result(0)
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15698()).Value = DateHelper.ToCompactDate(result(1))
                        RecordsGrid.CurrentRow.Cells(StringTable.GetText15700()).Value = result(1)
                        ColorRows()
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' First runs a fixed statement for _dataFolder, then writes flag 1 for every checked row with
    ''' a positive id. If no row was checked, the current row is marked instead. Marking errors are
    ''' swallowed, so the file is still built. FilterEnabled and the selected argument to LoadRows
    ''' both depend on whether any row was marked.
    ''' </summary>
    Private Sub OnPreviewClick(sender As Object, e As EventArgs)
        Dim selected As Boolean = False
        Dim flag As Integer = 0
        Dim id As Integer = 0
        Try
            If RecordsGrid.RowCount > 0 Then
                Try
                    Try
                        ' This statement runs once, before any per-row write. The per-row
                        ' statements below start with the same CachedText1268 fragment and the
                        ' same folder.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() + _dataFolder + StringTable.GetText15754(), True, True, StringTable.EmptyText())
                        For rowIndex As Integer = 0 To RecordsGrid.RowCount - 1
                            id = CInt(RecordsGrid.Item(StringTable.GetText3667(), rowIndex).Value)
                            If Not IsNothing(RecordsGrid.Item(StringTable.StringEntry10894(), rowIndex).Value) Then
                                ' A check cell holding Nothing is skipped by the test above.
                                ' Otherwise flag is 1 only when the cell equals True.
                                flag = IIf(RecordsGrid.Item(StringTable.StringEntry10894(), rowIndex).Value = True, 1, 0)
                                ' A row is written only if it has both a positive id and a tick.
                                ' For example, a ticked row with id 0 is ignored.
                                If id > 0 And flag = 1 Then
                                    selected = True
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _dataFolder & StringTable.GetText15755() & flag & StringTable.GetText3782() & id, True, True, StringTable.EmptyText())
                                End If
                            End If
                        Next
                    Catch
                    End Try
                    ' Fallback when nothing is ticked. If CurrentRow is Nothing here, the
                    ' exception skips the FilterEnabled line and lands in the empty Catch below,
                    ' and export continues.
                    If Not selected Then
                        id = CInt(RecordsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value)
                        ' flag is forced to 1, so only the id test decides. A current row with id
                        ' 0 leaves selected False.
                        flag = 1
                        If id > 0 And flag = 1 Then
                            selected = True
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _dataFolder & StringTable.GetText15755() & flag & StringTable.GetText3782() & id, True, True, StringTable.EmptyText())
                        End If
                    End If
                    ' Set before LoadRows so ReportExporter knows whether any row was marked.
                    ReportExporter.FilterEnabled = selected
                Catch
                End Try
                Dim filePath As String = StringTable.EmptyText()
                ' LoadRows gets -1 as the record id and the selected flag here, unlike the
                ' single-record call in OnAssignClick.
                Dim rows As ArrayList = ReportExporter.LoadRows(-1, selected, 0)
                filePath = ReportExporter.WriteTree(rows)
                ' The preview opens only if WriteTree left an existing file. Otherwise an
                ' information message is shown.
                If My.Computer.FileSystem.FileExists(filePath) Then
                    ' This form is disabled, and PreviewForm is opened non-modally with fixed
                    ' caller and report codes.
                    Me.Enabled = False
                    DataHelpers.ActiveFormCode = 1000
                    My.Forms.PreviewForm.CallerCode = 1003
                    My.Forms.PreviewForm.FilePath = filePath
                    My.Forms.PreviewForm.AutoLoad = True
                    My.Forms.PreviewForm.ReportKind = 52
                    My.Forms.PreviewForm.Show()
                    My.Forms.PreviewForm.BringToFront()
                Else
                    MsgBox(StringTable.GetCachedString2823(), MsgBoxStyle.Information)
                End If
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Index 0, and any index above 4, leaves the label text as it was. Indices 1 to 4 each choose
    ''' one fixed description.
    ''' </summary>
    Private Sub OnStatusIndexChanged(sender As Object, e As EventArgs)
        If TypeCombo.SelectedIndex > 0 Then
            Select Case TypeCombo.SelectedIndex
                Case 1
                    TypeDescriptionLabel.Text = StringTable.GetText15756()
                Case 2
                    TypeDescriptionLabel.Text = StringTable.GetText15757()
                Case 3
                    TypeDescriptionLabel.Text = StringTable.GetText15758()
                Case 4
                    TypeDescriptionLabel.Text = StringTable.GetText15759()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The list button opens the lookup in mode 1.
    ''' </summary>
    Private Sub OnListClick(sender As Object, e As EventArgs)
        SwitchMode(1)
    End Sub
    ''' <summary>
    ''' Does nothing while MainPanel is hidden. Resetting _columnsBuilt forces RebuildGridColumns to
    ''' build columns for the new mode. A mode other than 1 or 2 fills no data and builds no
    ''' columns. It still leaves _pendingBillNo as it was and still shows the lookup panel.
    ''' </summary>
    Public Sub SwitchMode(mode As Integer)

        If MainPanel.Visible Then
            _columnsBuilt = False
            LookupGrid.Columns.Clear()
            ViewMode = mode
            MultiSelectButton.Visible = False
            ' Cleared first so that a mode outside 1 and 2 does not keep the previous fragment.
            _pendingTransDoc = StringTable.EmptyText()
            Select Case mode
                Case 1, 2
                    LookupTitleLabel.Text = StringTable.GetText15760()
                    If mode = 2 Then
                        ' Kept in a field because OnRefreshTick and ApplyFilters rebuild the same
                        ' query from _pendingBillNo. Modes 1 and 2 differ only in this leading
                        ' fragment.
                        _pendingBillNo = StringTable.GetText15761()
                        _pendingBillNo += StringTable.GetText15762()
                    Else
                        _pendingBillNo = StringTable.GetText15763()
                        _pendingBillNo += StringTable.GetText15762()
                    End If
                    _pendingTransDoc = StringTable.GetText15764()
                    MultiSelectButton.Visible = True
                    ' The query is _pendingBillNo + _pendingTransDoc + the order clause.
                    ' ApplyFilters places its filter clauses before the order clause.
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _pendingBillNo + _pendingTransDoc + StringTable.OrderByClause(), LookupGrid)
            End Select

            ' Runs after FillGrid. Its row clear is inside an empty Catch, so a failed clear does
            ' not stop the column build.
            RebuildGridColumns()
            RowCountLabel.Text = LookupGrid.RowCount
            Select Case mode
                Case 1, 2
                    SearchTextBox.Text = StringTable.EmptyText()
                    ' When there are rows, the first row's code cell is selected and the search
                    ' box copies CodeTextBox. With no rows the search box stays empty.
                    If LookupGrid.RowCount > 0 Then
                        LookupGrid.Rows(0).Cells(StringTable.GetText15691()).Selected = True
                        SearchTextBox.Text = CodeTextBox.Text
                    End If
                    FilterLabel.Text = StringTable.GetText15765()
                    ' These items sit at fixed positions 0 to 4. OnCategoryFilterChanged turns
                    ' SelectedIndex into the filter value, so reordering them changes the filter.
                    ' Index 0 means no filter.
                    CategoryFilterCombo.Items.Clear()
                    CategoryFilterCombo.Items.Insert(0, StringTable.AllItemsText())
                    CategoryFilterCombo.Items.Insert(1, StringTable.CachedString665())
                    CategoryFilterCombo.Items.Insert(2, StringTable.CachedString5300())
                    CategoryFilterCombo.Items.Insert(3, StringTable.CachedString5301())
                    CategoryFilterCombo.Items.Insert(4, StringTable.CachedString5302())
                    CategoryLabel.Text = StringTable.CachedString652()
                    DataHelpers.LoadComboItems(SubcategoryFilterCombo)
                    ' The "all" entry is inserted after loading so it sits at index 0.
                    ' OnSubcategoryFilterChanged treats index 0 as no filter.
                    SubcategoryFilterCombo.Items.Insert(0, StringTable.AllItemsText())
            End Select
            ' MainPanel stays disabled while the lookup is shown. HideEditPanel enables it again.
            MainPanel.Enabled = False
            LookupPanel.Visible = True
            LookupPanel.BringToFront()
            LookupGrid.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Builds columns only while _columnsBuilt is False, so later calls in the same mode only clear
    ''' rows. Mode 1 adds ten columns at indices 0 to 9. Mode 2 adds a leading column first, so
    ''' there are eleven, at 0 to 10.
    ''' </summary>
    Private Sub RebuildGridColumns()
        Dim columnIndex As Integer = 0
        Try
            LookupGrid.Rows.Clear()
        Catch
        End Try
        If Not _columnsBuilt Then
            Select Case ViewMode
                Case 1, 2
                    If ViewMode = 2 Then
                        ' Only mode 2 adds this column. Every later column's index is therefore
                        ' one higher than in mode 1.
                        DataHelpers.AddColumn(LookupGrid, StringTable.GetText3662(), StringTable.GetString3865(), 30, True, True, False, False, False, True, columnIndex, False)
                        columnIndex += 1
                    End If

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetText15691(), StringTable.GetText15712(), 100, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetText15698(), StringTable.GetText15713(), 100, True, False, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetText15700(), StringTable.GetText15713(), 100, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetStringSlot2417(), StringTable.GetText15692(), 100, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.ColumnKeyText1(), StringTable.GetText15719(), 100, True, False, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetText15711(), StringTable.GetText15719(), 100, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.ColumnKeyText2(), StringTable.GetText15720(), 70, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetString3828(), StringTable.GetText3527(), 100, False, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetStringSlot2312(), StringTable.CachedString5451(), 30, True, True, False, True, True, False, columnIndex, False)
                    columnIndex += 1

                    DataHelpers.AddColumn(LookupGrid, StringTable.GetText3667(), StringTable.GetString3946(), 50, True, False, False, True, True, False, columnIndex, False)
                    ' The leading column is removed by name and replaced by an editable checkbox
                    ' column. That column is appended at the end of the collection but shown first
                    ' through DisplayIndex 0. OnCommitEdit reads the ticks by this column's name.
                    If ViewMode = 2 Then
                        Dim checkColumn As New DataGridViewCheckBoxColumn
                        LookupGrid.Columns.Remove(StringTable.GetText3662())
                        checkColumn.Name = StringTable.StringEntry10894()
                        checkColumn.HeaderText = StringTable.GetString3865()
                        checkColumn.DisplayIndex = 0
                        checkColumn.Width = 30
                        checkColumn.ReadOnly = False
                        LookupGrid.Columns.Add(checkColumn)
                        ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText3662(), False, StringTable.EmptyText())
                    End If
                    ' Set only inside the mode 1/2 branch. For any other mode the flag stays
                    ' False, but the scaling below still runs.
                    _columnsBuilt = True

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText15691(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText15698(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText15700(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetStringSlot2417(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.ColumnKeyText1(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText15711(), True, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.ColumnKeyText2(), True, StringTable.EmptyText())

                    ' This is the only column given a non-empty fourth tooltip argument.
                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetString3828(), False, StringTable.GetString1019())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetStringSlot2312(), False, StringTable.EmptyText())

                    ReportExporter.SetColumnTooltip(LookupGrid, StringTable.GetText3667(), False, StringTable.EmptyText())
            End Select
            ' Scaling runs once per column build, not on every row refresh.
            ScreenScaler.ScaleGridColumns(LookupGrid, -1)
        End If
    End Sub
    ''' <summary>
    ''' In modes 1 and 2, disables this form and opens RecordEditForm with RecordId 0. Other modes
    ''' do nothing.
    ''' </summary>
    Private Sub OnEditClick(sender As Object, e As EventArgs)
        Select Case ViewMode
            Case 1, 2
                Me.Enabled = False
                DataHelpers.ActiveFormCode = 1000
                My.Forms.RecordEditForm.CallerCode = 1003
                My.Forms.RecordEditForm.RecordId = 0
                My.Forms.RecordEditForm.IsEditMode = True
                My.Forms.RecordEditForm.Show()
                My.Forms.RecordEditForm.BringToFront()
        End Select
    End Sub
    ''' <summary>
    ''' Same as OnEditClick, except RecordId is taken from the current lookup row. Nothing happens
    ''' if there is no current row.
    ''' </summary>
    Private Sub OnEditCurrentRow(sender As Object, e As EventArgs)
        If Not IsNothing(LookupGrid.CurrentRow) Then
            Select Case ViewMode
                Case 1, 2
                    Me.Enabled = False
                    DataHelpers.ActiveFormCode = 1000
                    My.Forms.RecordEditForm.CallerCode = 1003
                    ' CInt throws on an empty or non-numeric id cell, and this handler has no
                    ' Catch.
                    My.Forms.RecordEditForm.RecordId = CInt(LookupGrid.CurrentRow.Cells(StringTable.GetText3667()).Value)
                    My.Forms.RecordEditForm.IsEditMode = True
                    My.Forms.RecordEditForm.Show()
                    My.Forms.RecordEditForm.BringToFront()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' In mode 1, copies the current row's code into CodeTextBox. In mode 2, looks up an id in
    ''' _archiveFolder for each ticked row's code; when that id is positive, it runs a statement
    ''' with _currentRecordId and the found id. Then DetailGrid is reloaded and the panel is hidden.
    ''' All errors are swallowed.
    ''' </summary>
    Private Sub OnCommitEdit(sender As Object, e As EventArgs)
        Try
            If LookupGrid.RowCount > 0 Then
                If Not IsNothing(LookupGrid.CurrentRow) Then
                    Select Case ViewMode
                        Case 1
                            CodeTextBox.Text = LookupGrid.CurrentRow.Cells(StringTable.GetText15691()).Value
                        Case 2
                            Try
                                Dim newId As Integer = 0
                                Dim code As String = StringTable.EmptyText()
                                For rowIndex As Integer = 0 To LookupGrid.RowCount - 1
                                    If Not IsNothing(LookupGrid.Rows(rowIndex).Cells(StringTable.StringEntry10894()).Value) Then
                                        If LookupGrid.Rows(rowIndex).Cells(StringTable.StringEntry10894()).Value = True Then
                                            code = LookupGrid.Rows(rowIndex).Cells(StringTable.GetText15691()).Value
                                            newId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765() + _archiveFolder + StringTable.GetText15748() + code.Replace("'", "''") + StringTable.GetString1059(), True)
                                            ' DetailGrid is refilled only after the loop, so each
                                            ' assignment stores the same row count from before the
                                            ' reload. Mode 1 never updates this value.
                                            _previousRowCount = DetailGrid.RowCount
                                            Try
                                                If newId > 0 Then
                                                    ' Each ticked row is written separately. One failure
                                                    ' skips only that row.
                                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _archiveFolder & StringTable.GetText15749() & _currentRecordId & StringTable.GetText3710() & newId, True, True, StringTable.EmptyText())
                                                End If
                                            Catch
                                            End Try
                                        End If
                                    End If
                                Next
                            Catch
                            End Try
                    End Select
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseTable & StringTable.GetText15703() & _currentRecordId, DetailGrid)

                    InitializeGrid()
                    ' Selects the first row added by the reload. For example, 3 rows before and 5
                    ' after selects row 3 in column _helpPageIndex. With no new rows nothing is
                    ' selected.
                    If DetailGrid.RowCount > 0 And DetailGrid.RowCount > _previousRowCount Then
                        DetailGrid.Item(_helpPageIndex, _previousRowCount).Selected = True
                    End If
                End If
                ' Runs whenever the lookup has rows, even with no current row. With zero rows the
                ' lookup panel stays open.
                HideEditPanel(sender, e)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Releasing the mouse on a lookup cell commits the same way as Enter.
    ''' </summary>
    Private Sub OnGridCellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs)
        OnCommitEdit(sender, e)
    End Sub
    ''' <summary>
    ''' Only acts while the lookup is visible. In modes 1 and 2 it enables the main and edit panels
    ''' again and returns focus to CodeTextBox.
    ''' </summary>
    Private Sub HideEditPanel(sender As Object, e As EventArgs)
        If LookupPanel.Visible Then
            LookupPanel.Visible = False
            Select Case ViewMode
                Case 1, 2
                    MainPanel.Enabled = True
                    EditPanel.Enabled = True
                    EditPanel.BringToFront()
                    CodeTextBox.Focus()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Skipped while this form is disabled, for example while a child form opened above is showing.
    ''' The refill uses the base query without the clauses ApplyFilters adds.
    ''' </summary>
    Private Sub OnRefreshTick(sender As Object, e As EventArgs)
        If Me.Enabled Then
            If MainPanel.Visible And LookupPanel.Visible Then
                Select Case ViewMode
                    Case 1, 2
                        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _pendingBillNo + _pendingTransDoc + StringTable.OrderByClause(), LookupGrid)
                End Select
            End If
            RowCountLabel.Text = LookupGrid.RowCount
            If LookupGrid.RowCount > 0 Then
                ' With _isPendingSave set, the stored cell (_lastColumnIndex, _lastMode) is
                ' selected again; _lastMode is used as the row index. Otherwise the last row is
                ' selected: with 12 rows, _lastMode becomes 11.
                If _isPendingSave Then
                    LookupGrid.Item(_lastColumnIndex, _lastMode).Selected = True
                Else
                    _lastMode = LookupGrid.RowCount - 1
                    _lastColumnIndex = 0
                    LookupGrid.Item(_lastColumnIndex, _lastMode).Selected = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A filter clause gets the GetString1053 prefix if it is the first condition, and
    ''' GetString1052 otherwise. hasCondition starts True whenever _pendingBillNo is set, so both
    ''' filters then take GetString1052. The grid is refilled only when _pendingBillNo is non-empty.
    ''' </summary>
    Public Sub ApplyFilters()
        Try
            Dim hasCondition As Boolean = False
            Dim categoryClause As String = StringTable.EmptyText(), typeClause As String = StringTable.EmptyText()
            If _pendingBillNo <> StringTable.EmptyText() Then hasCondition = True
            If _categoryFilter <> StringTable.EmptyText() Then
                If hasCondition Then
                    categoryClause = StringTable.GetString1052() + _categoryFilter
                Else
                    categoryClause = StringTable.GetString1053() + _categoryFilter
                    hasCondition = True
                End If
            End If
            If _pendingType <> StringTable.EmptyText() Then
                If hasCondition Then
                    typeClause = StringTable.GetString1052() + _pendingType
                Else
                    typeClause = StringTable.GetString1053() + _pendingType
                    hasCondition = True
                End If
            End If
            If _pendingBillNo <> StringTable.EmptyText() Then
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _pendingBillNo + _pendingTransDoc + categoryClause + typeClause + StringTable.OrderByClause(), LookupGrid)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The filter appends the combo index as a number. For example, index 3 gives the GetText15708
    ''' fragment followed by 3. Outside modes 1 and 2 the old filter is kept, but ApplyFilters still
    ''' runs.
    ''' </summary>
    Private Sub OnCategoryFilterChanged(sender As Object, e As EventArgs)
        Select Case ViewMode
            Case 1, 2
                If CategoryFilterCombo.SelectedIndex > 0 Then
                    _categoryFilter = StringTable.GetText15708() & CategoryFilterCombo.SelectedIndex
                Else
                    _categoryFilter = StringTable.EmptyText()
                End If
        End Select
        ApplyFilters()
    End Sub
    Private Sub OnSubcategoryFilterChanged(sender As Object, e As EventArgs)
        Select Case ViewMode
            Case 1, 2
                If SubcategoryFilterCombo.SelectedIndex > 0 Then
                    ' Uses the displayed subcategory text, with quotes doubled, between fixed SQL
                    ' fragments.
                    _pendingType = StringTable.GetString10262() + SubcategoryFilterCombo.Text.Replace("'", "''") + StringTable.GetString1059()
                Else
                    _pendingType = StringTable.EmptyText()
                End If
        End Select
        ApplyFilters()
    End Sub
    ''' <summary>
    ''' Up, Down, Page Down (Keys.Next) and Page Up (Keys.Prior) move focus to LookupGrid so these
    ''' keys scroll the grid.
    ''' </summary>
    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
            LookupGrid.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies the cell in column DataHelpers.SelectedColumnIndex into the search box. This needs at
    ''' least one row and a current cell.
    ''' </summary>
    Private Sub OnEditCellClick(sender As Object, e As EventArgs)
        If Not LookupGrid.Rows.Count < 1 Then
            If Not IsNothing(LookupGrid.CurrentCell) Then
                DataHelpers.CopyCellToTextBox(LookupGrid, DataHelpers.SelectedColumnIndex, SearchTextBox)
            End If
        End If
    End Sub
    Private Sub OnEditKeyPress(sender As Object, e As KeyPressEventArgs)
        DataHelpers.HandleSearchKey(e.KeyChar, SearchTextBox)
    End Sub
    Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
        DataHelpers.CopyCellToTextBoxes(e, SearchTextBox, Nothing)
    End Sub
    ''' <summary>
    ''' Enter commits only while the lookup is visible, but every Enter is marked handled.
    ''' </summary>
    Private Sub OnEditKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If LookupPanel.Visible Then OnCommitEdit(sender, e)
            e.Handled = True
        End If
    End Sub
    Private Sub OnSubModeClick(sender As Object, e As EventArgs)
        ' SaveRecord runs only when ValidateInputs returns False. The lookup then opens in mode 2
        ' either way.
        If Not ValidateInputs() Then SaveRecord()
        SwitchMode(2)
    End Sub
    ''' <summary>
    ''' Marks rows exactly as OnPreviewClick does, then asks ExportWorkbook for a file. Unlike the
    ''' preview, this form stays enabled and no message is shown when no file exists.
    ''' </summary>
    Private Sub OnOpenDocumentClick(sender As Object, e As EventArgs)
        Dim selected As Boolean = False
        Dim flag As Integer = 0
        Dim id As Integer = 0
        Try
            If RecordsGrid.RowCount > 0 Then
                Try
                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() + _dataFolder + StringTable.GetText15754(), True, True, StringTable.EmptyText())
                        For rowIndex As Integer = 0 To RecordsGrid.RowCount - 1
                            id = CInt(RecordsGrid.Item(StringTable.GetText3667(), rowIndex).Value)
                            If Not IsNothing(RecordsGrid.Item(StringTable.StringEntry10894(), rowIndex).Value) Then
                                flag = IIf(RecordsGrid.Item(StringTable.StringEntry10894(), rowIndex).Value = True, 1, 0)
                                If id > 0 And flag = 1 Then
                                    selected = True
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _dataFolder & StringTable.GetText15755() & flag & StringTable.GetText3782() & id, True, True, StringTable.EmptyText())
                                End If
                            End If
                        Next
                    Catch
                    End Try
                    If Not selected Then
                        id = CInt(RecordsGrid.CurrentRow.Cells(StringTable.GetText3667()).Value)
                        flag = 1
                        If id > 0 And flag = 1 Then
                            selected = True
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _dataFolder & StringTable.GetText15755() & flag & StringTable.GetText3782() & id, True, True, StringTable.EmptyText())
                        End If
                    End If
                    ReportExporter.FilterEnabled = selected
                Catch
                End Try
                Dim filePath As String = StringTable.EmptyText()
                filePath = ReportExporter.ExportWorkbook(selected, 0)
                ' A blank path skips the existence check and opens no viewer.
                If filePath.Trim <> StringTable.EmptyText() Then
                    If My.Computer.FileSystem.FileExists(filePath) Then
                        DataHelpers.ActiveFormCode = 1000
                        My.Forms.DocumentViewerForm.CallerCode = 1003
                        My.Forms.DocumentViewerForm.FilePath = filePath
                        My.Forms.DocumentViewerForm.Title = StringTable.GetText15766()
                        My.Forms.DocumentViewerForm.StartIndex = 0
                        My.Forms.DocumentViewerForm.Show()
                        My.Forms.DocumentViewerForm.BringToFront()
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

End Class
End Namespace
