' Drives a data-entry form over an OleDb database: keyboard shortcuts, one-time setup when the
' form loads, and filling the main record grid. The load handler sets captions and columns
' according to CurrentMode, builds _baseQuery and the database paths, and only then calls
' LoadRecords. LoadRecords runs the query, filters rows by month and selected id, and hands each
' open reader row to AddRecordRow. AddRecordRow can also fetch a single record by its key itself,
' to add or refresh one grid row. UpdateButtonStates2 runs after grid changes so the toolbar
' buttons and the row count label match the grid's contents.
Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm3
    Inherits Form

#Region "Tool Handle"

    ''' <summary>
    ''' Routes function keys to the form's actions according to which panel is showing. Within each
    ''' key the ElseIf chain sets priority: NewRecordPanel is checked before DetailPanelGrid, then
    ''' MainPanelGrid, then PanelOne, so only the first matching panel's action runs. Most actions
    ''' also require their button to be enabled, and row actions also require a non-empty grid.
    ''' </summary>
    Private Sub HandleFunctionKeys(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If NewRecordPanel.Visible Then
                Call OpenNewRecordWindow(sender, e)
            ElseIf DetailPanelGrid.Visible Then
                Call OpenSettingsWindow(sender, e)
            ElseIf MainPanelGrid.Enabled Then
                If NewButton.Enabled Then
                    Call PrepareNewRecord(sender, e)
                End If
            ElseIf PanelOne.Visible Then
                If ContentPanel3.Visible Then
                    If SecondaryButton.Enabled Then
                        BeginEditRow(sender, e)
                    End If
                Else
                    If ClearButton.Enabled Then
                        ClearSearchFields(sender, e)
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If NewRecordPanel.Visible Then
                Call OpenDetailWindow(sender, e)
            ElseIf DetailPanelGrid.Visible Then
                Call OpenSecondaryDetailWindow(sender, e)
            ElseIf MainPanelGrid.Enabled Then
                If RecordGrid.Rows.Count > 0 And EditButton.Enabled Then
                    BeginEdit2(sender, e)
                End If
            ElseIf PanelOne.Visible Then
                If ContentPanel3.Visible Then
                    If EntryGrid.Rows.Count > 0 And ApplyButton.Enabled Then
                        CancelRowEdit(sender, e)
                    End If
                Else
                    If ItemGrid.Rows.Count > 0 And EditItemButton.Enabled Then
                        BeginEdit(sender, e)
                    End If
                End If
            End If

        ElseIf e.KeyCode = Keys.F4 And Not e.Alt Then
            If MainPanelGrid.Enabled Then
                If RecordGrid.Rows.Count > 0 And DeleteButton.Enabled Then
                    DeleteRecord(sender, e)
                End If
            ElseIf PanelOne.Visible Then
                If ContentPanel3.Visible Then
                    If EntryGrid.Rows.Count > 0 And TertiaryButton.Enabled Then
                        DeleteCurrentRow(sender, e)
                    End If
                Else
                    If ItemGrid.Rows.Count > 0 And DeleteItemButton.Enabled Then
                        DeleteRecord2(sender, e)
                    End If
                End If
            End If

        ElseIf e.KeyCode = Keys.F5 Then
            If PanelOne.Visible And SaveButton.Enabled Then
                OnSaveClicked(sender, e)
            End If

        ElseIf e.KeyCode = Keys.F8 Then
            If MainPanelGrid.Enabled Then
                If RecordGrid.Rows.Count > 0 And ListButton.Enabled Then
                    ListButton.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            If MainPanelGrid.Enabled Then
                If MainPanelGrid.Enabled Then
                    RemoveButton.PerformClick()
                End If
            End If
        ElseIf e.KeyCode = Keys.F10 Then
            ' ContentPanel4 takes precedence. Otherwise, within PanelOne, F10 dismisses the first
            ' open sub-panel in the order PanelFour, PanelThree, PanelTwo, MaxAmountPanel, and
            ' saves the record only when none of them is visible.
            If ContentPanel4.Visible And ContentPanel4.Enabled Then
                SaveEntry(sender, e)
            ElseIf PanelOne.Visible Then
                If PanelFour.Visible Then
                    HideSubPanel(sender, e)
                ElseIf PanelThree.Visible Then
                    ShowEditPanel(sender, e)
                ElseIf PanelTwo.Visible Then
                    HideFilterPanel(sender, e)
                ElseIf MaxAmountPanel.Visible Then
                    CloseMaxAmountPanel(sender, e)
                Else
                    SaveRecord(sender, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Escape Or (e.Alt And e.KeyCode = Keys.F4) Then
            e.Handled = True
            HandleButtonClick(sender, e)
        ElseIf e.Control And e.KeyCode = Keys.R And PanelOne.Visible And ReadButton.Enabled Then
            ReadButton.Focus()
        End If
    End Sub

#End Region

#Region "Initialization"

    ''' <summary>
    ''' Load handler with three independent Try blocks. The first two swallow errors, so a failure
    ''' in the optional column format or in reloading the side grids does not stop the main setup.
    ''' The third reports its error in a message box.
    ''' </summary>
    Private Sub OpenRecordView(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The stored format setting is compared to a fixed string, and only on a match does
            ' the column get a different display format. Any failure here, such as an index out of
            ' range, is ignored.
            If ImportModule.RecordValues(CInt(ImportModule.FormatSettingIndex)) = StringTable.GetString1018() Then
                RecordGrid.Columns(StringTable.CachedString733()).DefaultCellStyle.Format = StringTable.GetString1019()
            End If
        Catch ex As Exception
        End Try
        Try
            ScreenScaler.ScaleGridColumns(SummaryGrid, -1)
            ScreenScaler.ScaleGridColumns(KeyboardGrid, -1)
            ReloadGridData()
            ReloadSecondaryGrid()
        Catch ex As Exception
        End Try

        Try
            ' The form is hidden while captions, columns and data are set up, and shown again by
            ' MyBase.Show further down, after LoadRecords has filled the grid.
            Hide()
            DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)

            MainPanelGrid.DbTableName = StringTable.CachedText6155()
            ButtonOne.Visible = False
            LabelOne.Visible = True
            DateField.Visible = True
            ' Captions for the date and amount fields come from ImportModule.RecordValues. Two
            ' different fixed suffixes are appended to tell the two amount captions and columns
            ' apart.
            DateCaptionLabel.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.DateLabelIndex)))
            FirstValueCaption.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.AmountLabelIndex)) & StringTable.GetString4672())
            FirstDateCaption.Text = CStr(ImportModule.RecordValues(CInt(ImportModule.AmountLabelIndex)) & StringTable.GetString4674())
            RecordDateColumn.HeaderText = CStr(ImportModule.RecordValues(CInt(ImportModule.DateLabelIndex)))
            TotalColumn.HeaderText = CStr(ImportModule.RecordValues(CInt(ImportModule.DateLabelIndex)))
            FirstValueColumn.HeaderText = CStr(ImportModule.RecordValues(CInt(ImportModule.AmountLabelIndex)) & StringTable.GetString4672())
            FirstDateColumn.HeaderText = CStr(ImportModule.RecordValues(CInt(ImportModule.AmountLabelIndex)) & StringTable.GetString4674())
            OptionCheck2.Visible = False
            ' Add mode hides the limit and extra inputs and the issue and expiry columns. It
            ' replaces the first date and value captions set just above with fixed texts, and
            ' gives ComboOne a single item.
            If CurrentMode = AddModeValue Then
                OptionCheck2.Visible = True
                LimitCaption.Visible = False
                LimitInput.Visible = False
                ExtraCaption.Visible = False
                ExtraInput.Visible = False
                IssueDateColumn.Visible = False
                ExpireDateColumn.Visible = False
                ButtonOne.Visible = True
                LabelOne.Visible = False
                DateField.Visible = False
                ButtonFive.Visible = False
                OptionCheck1.Visible = False
                TitleLabel.Text = StringTable.LazyString21453()
                FirstDateCaption.Text = StringTable.LazyString21454()
                FirstValueCaption.Text = StringTable.LazyString21455()
                FirstDateColumn.HeaderText = StringTable.LazyString21454()
                FirstValueColumn.HeaderText = StringTable.LazyString21455()
                ActionButton.Text = StringTable.LazyString21412()
                ' Swaps the column order: the first date and value columns take the display
                ' positions the second pair held, and the second pair moves to positions 1 and 2.
                ' DataGridView renumbers the other columns on each assignment, so the order of
                ' these four lines matters.
                FirstDateColumn.DisplayIndex = SecondDateColumn.DisplayIndex
                FirstValueColumn.DisplayIndex = SecondValueColumn.DisplayIndex
                SecondDateColumn.DisplayIndex = 1
                SecondValueColumn.DisplayIndex = 2
                CancelButton.Visible = False
                ComboOne.Items.Add(StringTable.LazyString21456())
            Else
                CancelButton.Visible = True
                ScreenScaler.ScaleGridColumns(EntryGrid, -1)
                ' The middle part of the title depends on whether CurrentMode is AdjustmentMode.
                TitleLabel.Text = CStr(StringTable.CachedString18222() & IIf(CurrentMode = AdjustmentMode, StringTable.GetString14551(), StringTable.CachedString18223()) & StringTable.LazyString21457())
                ComboOne.Items.Add(StringTable.LazyString21456())
                ComboOne.Items.Add(StringTable.LazyString21458())
                SecondDateCaption.Text = StringTable.LazyString21459()
                SecondValueCaption.Text = StringTable.LazyString21460()
                SecondDateColumn.HeaderText = StringTable.LazyString21459()
                SecondValueColumn.HeaderText = StringTable.LazyString21460()
                ActionButton.Text = StringTable.LazyString21461()
                DataHelpers.LoadComboItems(ComboTwo)
            End If
            CommandButton.Visible = CBool(IIf(CurrentMode = AddModeValue, True, False))
            LoadLabelValues()
            ' Both branches add at least one item to ComboOne, so index 0 is valid here.
            ComboOne.SelectedIndex = 0
            App.Forms2.MainForm.Instance.TitleLabel.Text = TitleLabel.Text
            ' _baseQuery depends on CurrentMode and must be set before LoadRecords below, which
            ' runs it unless DataHelpers.baseCommandText is non-empty. AddRecordRow also extends
            ' it to fetch single records.
            _baseQuery = StringTable.LazyString21462() & CurrentMode
            BaseQuery = StringTable.LazyString21463()
            ToolModule.queryStr = StringTable.StringAt7322() & CurrentMode
            ' Both grid components read the same database file under DataHelpers.CurrentPath.
            MainPanelGrid.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            SubPanelGrid.DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            MainPanelGrid.DBPasswd = StatusFiles.TitleText
            ScreenScaler.ScaleGridColumns(RecordGrid, -1)
            ScreenScaler.ScaleGridColumns(ItemGrid, -1)
            ' Runs with MonthCombo, FilterCheck and FilterBox as they currently stand; MonthCombo
            ' is reset to 0 only after this call.
            LoadRecords()
            Dim gridQuery As String = ToolModule.SetQryFld4Grid(RecordGrid)
            MonthCombo.SelectedIndex = 0
            ' In add mode ComboOne holds a single item, so only a stored index of 0 is in range.
            ' An index outside the list keeps the selection made above.
            Dim defaultIndex As Integer = CInt(ImportModule.RecordValues(CInt(ImportModule.DefaultSelectionIndex)))
            ' -1 is accepted too and clears the selection. With the two items of edit mode, a
            ' stored 1 selects the second item and a stored 2 is ignored.
            If defaultIndex >= -1 And defaultIndex < ComboOne.Items.Count Then
                ComboOne.SelectedIndex = defaultIndex
            End If
            ' Shows the form again once the grid is loaded and the selection is set.
            MyBase.Show()

            ' The five lookup boxes share one configuration: six database fields with matching
            ' headers. The last two fields get a width of 1, so they are carried along but barely
            ' visible.
            HelpBox05.DbSourcePath = DataHelpers.BasePath
            HelpBox05.DbFieldNames = New String() {StringTable.Text6754(), StringTable.Text6756(), StringTable.ItemNameField(), StringTable.Text6755(), StringTable.CachedString784(), StringTable.KeyField()}
            ' Widths scale with DataHelpers.ScaleFactor, and CInt rounds halves to even. At 1.25
            ' the widths become 312, 38, 150 and 62.
            HelpBox05.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(30 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox05.DbGridHeadText = New String() {StringTable.Text6752(), StringTable.StringAt7218(), StringTable.Text6757(), StringTable.KeyHeader(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox04.DbSourcePath = DataHelpers.BasePath
            HelpBox04.DbFieldNames = New String() {StringTable.Text6754(), StringTable.Text6756(), StringTable.ItemNameField(), StringTable.Text6755(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox04.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(30 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox04.DbGridHeadText = New String() {StringTable.Text6752(), StringTable.StringAt7218(), StringTable.Text6757(), StringTable.KeyHeader(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox03.DbSourcePath = DataHelpers.BasePath
            HelpBox03.DbFieldNames = New String() {StringTable.Text6754(), StringTable.Text6756(), StringTable.ItemNameField(), StringTable.Text6755(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox03.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(30 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox03.DbGridHeadText = New String() {StringTable.Text6752(), StringTable.StringAt7218(), StringTable.Text6757(), StringTable.KeyHeader(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox02.DbSourcePath = DataHelpers.BasePath
            HelpBox02.DbFieldNames = New String() {StringTable.Text6754(), StringTable.Text6756(), StringTable.ItemNameField(), StringTable.Text6755(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox02.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(30 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox02.DbGridHeadText = New String() {StringTable.Text6752(), StringTable.StringAt7218(), StringTable.Text6757(), StringTable.KeyHeader(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox01.DbSourcePath = DataHelpers.BasePath
            HelpBox01.DbFieldNames = New String() {StringTable.Text6754(), StringTable.Text6756(), StringTable.ItemNameField(), StringTable.Text6755(), StringTable.CachedString784(), StringTable.KeyField()}
            HelpBox01.DbFieldWidth = New Integer() {CInt(250 * DataHelpers.ScaleFactor), CInt(30 * DataHelpers.ScaleFactor), CInt(120 * DataHelpers.ScaleFactor), CInt(50 * DataHelpers.ScaleFactor), 1, 1}
            HelpBox01.DbGridHeadText = New String() {StringTable.Text6752(), StringTable.StringAt7218(), StringTable.Text6757(), StringTable.KeyHeader(), StringTable.CachedString784(), StringTable.KeyField()}

            RecordGrid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its browsing state. It clears the current record, pending key and
    ''' selected id, and re-enables the main grid and PanelOne but hides PanelOne. It also clears
    ''' HasParent, so AddRecordRow appends rather than refreshes, and focuses RecordGrid.
    ''' </summary>
    Private Sub ResetState()
        RecordId = 0
        PendingKey = 0
        _selectedId = 0
        _isEnabled = True
        PanelOne.Enabled = True
        MainPanelGrid.Enabled = True
        PanelOne.Visible = False
        HasParent = False
        RecordGrid.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' Fills one RecordGrid row from a record. With a reader from LoadRecords, it copies the
    ''' reader's current row into rowIndex and leaves the reader open. Without one, it queries the
    ''' record itself: it appends a new row keyed by RecordId when HasParent is False, or refreshes
    ''' the current row when it is True, using that row's key in the query.
    ''' </summary>
    Private Sub AddRecordRow(Optional rowIndex As Integer = 0, Optional reader As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim recordKey As Integer = RecordId
        Try
            If IsNothing(reader) Then
                If Not HasParent Then
                    RecordGrid.Rows.Add(1)
                    rowIndex = RecordGrid.RowCount - 1
                    RecordGrid(GridColumnTen.Name, rowIndex).Value = recordKey
                Else
                    rowIndex = RecordGrid.CurrentCell.RowIndex
                End If
                ' The key filter is joined to _baseQuery with one of two strings, chosen by
                ' whether the query already contains the where token.
                If _baseQuery.ToUpper().IndexOf(StringTable.WhereToken()) > 0 Then
                    cmd = New OleDbCommand(CStr(_baseQuery & StringTable.GetString1079() & RecordGrid(GridColumnTen.Name, rowIndex).Value), DataHelpers.ConnectionHolder2.connectionString)
                Else
                    cmd = New OleDbCommand(CStr(_baseQuery & StringTable.LazyString2126() & RecordGrid(GridColumnTen.Name, rowIndex).Value), DataHelpers.ConnectionHolder2.connectionString)
                End If
                reader = cmd.ExecuteReader()
                ' Only the first matching row is read. When the key matches nothing, HasRows below
                ' leaves the grid row untouched, so a newly appended row then holds only its key.
                reader.Read()
            End If
            If reader.HasRows Then
                RecordGrid.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.LazyString2231())
                RecordGrid.Rows(rowIndex).Cells(GridColumnTen.Name).Value = reader(StringTable.KeyField())
                RecordGrid.Rows(rowIndex).Cells(GridColumnNine.Name).Value = reader(StringTable.CachedString784())
                RecordGrid.Rows(rowIndex).Cells(FirstDateRawColumn.Name).Value = reader(StringTable.Text6784())
                ' Each date is stored twice: the raw value, which LoadRecords sorts on, and a copy
                ' converted for display by the date picker.
                RecordGrid.Rows(rowIndex).Cells(FirstDateColumn.Name).Value = FirstDatePicker.SetDateInShowFormat(CStr(reader(StringTable.Text6784())), True)
                RecordGrid.Rows(rowIndex).Cells(FirstValueColumn.Name).Value = reader(StringTable.StringAt6474())
                RecordGrid.Rows(rowIndex).Cells(SecondDateRawColumn.Name).Value = reader(StringTable.StringAt7220())
                RecordGrid.Rows(rowIndex).Cells(SecondDateColumn.Name).Value = SecondDatePicker.SetDateInShowFormat(CStr(reader(StringTable.StringAt7220())), True)
                RecordGrid.Rows(rowIndex).Cells(SecondValueColumn.Name).Value = reader(StringTable.StringAt7221())
                RecordGrid.Rows(rowIndex).Cells(IssueDateColumn.Name).Value = SecondDatePicker.SetDateInShowFormat(CStr(reader(StringTable.StringAt6539())), True)
                RecordGrid.Rows(rowIndex).Cells(ExpireDateColumn.Name).Value = SecondDatePicker.SetDateInShowFormat(CStr(reader(StringTable.LazyString21464())), True)
                RecordGrid.Rows(rowIndex).Cells(ItemNameColumn.Name).Value = reader(StringTable.ItemNameField())
                RecordGrid.Rows(rowIndex).Cells(SpecColumn.Name).Value = reader(StringTable.GetStringSlot2642())
                RecordGrid.Rows(rowIndex).Cells(GridColumnEight.Name).Value = reader(StringTable.StringAt6454())
                RecordGrid.Rows(rowIndex).Cells(GridColumnSeven.Name).Value = reader(StringTable.CachedText6028())
                RecordGrid.Rows(rowIndex).Cells(RecordDateColumn.Name).Value = reader(StringTable.Text6791())
                RecordGrid.Rows(rowIndex).Cells(GridColumnOne.Name).Value = reader(StringTable.CachedString732())
                RecordGrid.Rows(rowIndex).Cells(GridColumnTwo.Name).Value = reader(StringTable.ColumnField1())
                RecordGrid.Rows(rowIndex).Cells(GridColumnFour.Name).Value = reader(StringTable.ColumnField2())
                RecordGrid.Rows(rowIndex).Cells(GridColumnThree.Name).Value = reader(StringTable.ColumnField3())
                RecordGrid.Rows(rowIndex).Cells(GridColumnFive.Name).Value = reader(StringTable.GetStringSlot2476())
                RecordGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(StringTable.GetString8640())
                RecordGrid.Rows(rowIndex).Cells(GridColumnSix.Name).Value = reader(StringTable.CachedString767())
            End If
        Catch ex As Exception
        End Try
        ' cmd is only set when this method ran its own query, so only then are the command and
        ' reader closed and the buttons refreshed. A reader passed in by LoadRecords stays open
        ' for its loop, which updates the buttons itself.
        If Not IsNothing(cmd) Then
            DataHelpers.CloseDbObjects(cmd, reader, Nothing)
            UpdateButtonStates2()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds RecordGrid from the database, sorts it by the raw first date, and stores the row
    ''' count in RowLimit. RowLimit is set even when loading fails.
    ''' </summary>
    Public Sub LoadRecords()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim bindingSrc As New BindingSource()
            Dim reader As OleDbDataReader
            Dim rowIndex As Integer = 0
            Dim include As Boolean = False
            Dim month As Integer = 0
            ' DataHelpers.baseCommandText, when not empty, overrides _baseQuery.
            If DataHelpers.baseCommandText = StringTable.EmptyString() Then
                cmd = New OleDbCommand(_baseQuery, DataHelpers.ConnectionHolder2.connectionString)
            Else
                cmd = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If
            reader = cmd.ExecuteReader()
            Try
            ' Rows are cleared only after the query succeeds, so a failing ExecuteReader leaves
            ' the previous rows in place.
            RecordGrid.Rows.Clear()
            While reader.Read()
                include = True
                ' Index 0 of MonthCombo means no month filter.
                If MonthCombo.SelectedIndex > 0 Then
                    month = ToolModule.GetMon(CStr(reader(StringTable.StringAt7220())), True)
                    ' Maps the combo index to a month number, read from the second date field:
                    ' index 1 gives month 4, index 9 gives 12, index 10 gives 1 and index 12 gives
                    ' 3. The list therefore runs from the fourth month round to the third.
                    include = CBool(IIf(month = MonthCombo.SelectedIndex + IIf(MonthCombo.SelectedIndex > 9, -9, 3), True, False))
                End If
                ' The id filter applies only when FilterCheck is ticked and FilterBox is not
                ' blank; rows must then match _selectedId.
                If include And FilterCheck.Checked And FilterBox.Text.Trim() <> StringTable.EmptyString() Then
                    include = CBool(IIf(reader(StringTable.LazyString2009()) = _selectedId, True, False))
                End If
                If include Then
                    ' rowIndex counts only the rows kept, and the grid was cleared, so it always
                    ' points at the row just added.
                    RecordGrid.Rows.Add(1)
                    AddRecordRow(rowIndex, reader)
                    rowIndex = rowIndex + 1
                End If
            End While
            Finally
                ' The Finally closes the reader and disposes the command even when filling a row
                ' throws.
                reader.Close()
                cmd.Dispose()
            End Try
            UpdateButtonStates2()
            RecordGrid.Sort(FirstDateRawColumn, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        RowLimit = RecordGrid.RowCount
    End Sub

    ''' <summary>
    ''' Matches the buttons to RecordGrid. With no rows, the edit, delete, list and action buttons
    ''' are disabled and NewButton is left as it is. With rows, all five are enabled, and the
    ''' remembered cell at GridColumnIndex, GridRowIndex is reselected when that row exists and its
    ''' column is visible. CountLabel shows the row count in both cases.
    ''' </summary>
    Private Sub UpdateButtonStates2()
        If Not (RecordGrid.Rows.Count > 0) Then
            EditButton.Enabled = False
            DeleteButton.Enabled = False
            ListButton.Enabled = False
            ActionButton.Enabled = False
        Else
            NewButton.Enabled = True
            EditButton.Enabled = True
            DeleteButton.Enabled = True
            ActionButton.Enabled = True
            ListButton.Enabled = True
            If GridRowIndex < RecordGrid.RowCount And RecordGrid.Columns(GridColumnIndex).Visible Then
                RecordGrid(GridColumnIndex, GridRowIndex).Selected = True
            End If
        End If
        CountLabel.Text = CStr(RecordGrid.RowCount)
    End Sub

    ''' <summary>
    ''' Prepares the item panel for a new entry. The item list is locked, the edit fields are
    ''' blanked, the save button is captioned for adding, and the pending rows and EntryGrid are
    ''' cleared.
    ''' </summary>
    Private Sub ClearSearchFields(sender As Object, e As EventArgs)
        SubPanelGrid.Enabled = False
        EditPanel.Enabled = True
        CodeBox.Text = StringTable.EmptyString()
        NameBox.Text = StringTable.EmptyString()
        SpecBox.Text = StringTable.EmptyString()
        UnitBox.Text = StringTable.EmptyString()
        QtyBox.Text = StringTable.EmptyString()
        MemoBox.Text = StringTable.EmptyString()
        TextboxFour.Text = StringTable.EmptyString()
        ActiveCheck.Checked = True
        SaveButton.Text = StringTable.AddCaption()
        _pendingRows = New ArrayList()
        EntryGrid.Rows.Clear()
        ' A SelectedRow equal to ItemGrid.RowCount points one past the last row: with 3 items it
        ' becomes 3, the index a new row would get.
        SelectedRow = ItemGrid.RowCount
        SelectedColumn = 0
        PendingKey = 0
        ' HasChanges is False on this path and True after BeginEdit, which prepares the same panel
        ' for an existing row.
        HasChanges = False
        CodeBox.Focus()
    End Sub

    ''' <summary>
    ''' Opens the item panel for editing and records the row and column of the current ItemGrid
    ''' cell. When ItemGrid has no current cell, the previous SelectedRow and SelectedColumn are
    ''' kept. Unlike ClearSearchFields, it does not blank the fields.
    ''' </summary>
    Private Sub BeginEdit(sender As Object, e As EventArgs)
        If Not IsNothing(ItemGrid.CurrentCell) Then
            SelectedRow = ItemGrid.CurrentCell.RowIndex
            SelectedColumn = ItemGrid.CurrentCell.ColumnIndex
        End If
        SaveButton.Text = StringTable.StringAt20450()
        SubPanelGrid.Enabled = False
        EditPanel.Enabled = True
        HasChanges = True
        CodeBox.Focus()
    End Sub

    ''' <summary>
    ''' Removes the current ItemGrid row after two Yes/No prompts, each defaulting to No, then
    ''' refreshes the buttons and totals. Only the grid row is removed here. Any error, such as
    ''' having no current row, is swallowed.
    ''' </summary>
    Private Sub DeleteRecord2(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    SelectedRow = ItemGrid.CurrentRow.Index
                    ItemGrid.Rows.RemoveAt(SelectedRow)
                    UpdateButtonStates()
                    RecalculateTotals()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
