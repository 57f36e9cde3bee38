' Runs a detail-entry screen that keeps a detail grid (GetDetailGrid) of item rows edited one at a
' time through a footer editor, fed from a checkbox picker grid (ItemsGrid) and a code lookup
' panel (FilterPanel holding RecordsGrid). A typical sequence is BeginAdd or a row selection, then
' SaveRecord, then ReturnToGrid. The flag _loaded is set only while SaveRecord runs so that grid
' cell events fired by its writes do not make LoadSelectedRow reload the editor. RowsWritten
' decides whether a save appends a row or overwrites the current one. _itemId, _targetId and
' _itemCode carry the chosen item from LoadSelectedRow into SaveRecord.
Imports mySWTOOL.melraRel
Imports myGTOOL.imaTools.modGenerate
Imports mySWTOOL.imcSetting
Imports Localization
Namespace App.Forms
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Written to PriceColumn and TotalColumn by SaveRecord and read back from them by
    ''' LoadSelectedRow.
    ''' </summary>
    Dim _itemId, _targetId As Integer
    Dim _itemCode As String
    ''' <summary>
    ''' Shared by ToggleSecondarySearch, ToggleCodeSearch and SearchByCode, so a flip in one changes
    ''' which call opens the lookup next in the others.
    ''' </summary>
    Dim _searchToggle As Boolean

    ''' <summary>
    ''' Puts the editor in append mode: with RowsWritten True, the next SaveRecord adds a new row
    ''' instead of overwriting the current one.
    ''' </summary>
    Private Sub BeginAdd(sender As Object, e As EventArgs)
        RowsWritten = True
        GetToolPanel.Enabled = False
        GetFooterPanel.Enabled = True
        GetTextbox1.Text = StringTable.CommonText()
        GetLimitBox.Text = 0

        GetRemarkTextBox.Text = StringTable.CommonText()
        TitleLabel.Text = 0

        ' With _loaded False, a later cell event on GetDetailGrid refills the editor from the
        ' current row.
        _loaded = False

        GetTextbox1.Focus()
    End Sub

    ''' <summary>
    ''' Same panel switch as BeginAdd, but RowsWritten False makes the next save overwrite the
    ''' current row, and the editor fields keep their values.
    ''' </summary>
    Private Sub CancelEdit(sender As Object, e As EventArgs)
        RowsWritten = False
        GetToolPanel.Enabled = False
        GetFooterPanel.Enabled = True
        _loaded = False
        GetTextbox1.Focus()
    End Sub

    Private Sub DeleteSelectedRow(sender As Object, e As EventArgs)
        _loaded = False
        If Not IsNothing(GetDetailGrid.CurrentRow) Then
            Try
                GetDetailGrid.Focus()
                ' vbDefaultButton2 makes No the default answer; any failure while removing the row
                ' is swallowed by the empty Catch.
                If MsgBox(StringTable.CachedString28036(), vbYesNo + vbCritical + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then GetDetailGrid.Rows.RemoveAt(GetDetailGrid.CurrentRow.Index)
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Validation runs in a fixed order: empty text, zero limit, then an item equal to PrimaryCode
    ''' or SecondaryCode; the first failure shows a message and stops the save without touching the
    ''' grid.
    ''' </summary>
    Private Sub SaveRecord(sender As Object, e As EventArgs)
        ' Held True while rows are added and cells written, so LoadSelectedRow ignores the cell
        ' events this causes; it is cleared again on every exit path.
        _loaded = True
        Dim rdi As Integer = 0
        Try
            If GetTextbox1.Text.Trim = StringTable.CommonText() Then
                MsgBox(StringTable.CachedString28037(), vbInformation, StringTable.GetString1067())
                GetTextbox1.Focus()
            ElseIf GetLimitBox.Value() = 0 Then
                MsgBox(StringTable.GetString1072(), vbInformation, StringTable.GetString1067())
                GetLimitBox.Focus()
            ElseIf PrimaryCode = _itemId Or SecondaryCode = _itemId Then
                MsgBox(StringTable.GetString1056(), vbInformation, StringTable.GetString1067())
                GetTextbox1.Focus()
            Else
                Try
                    Dim icount As Integer = 0

                    ' Asks for confirmation for each existing row whose PriceColumn holds the same
                    ' id; a No answer abandons the whole save, and errors while scanning are
                    ' ignored so the save goes on.
                    For icount = 0 To GetDetailGrid.RowCount - 1
                        If _itemId = GetDetailGrid.Item(PriceColumn.Index, icount).Value Or
                                _itemId = GetDetailGrid.Item(PriceColumn.Index, icount).Value Then
                            If MsgBox(StringTable.CachedString28038() & GetDetailGrid.Item(ValueColumn.Index, icount).Value & StringTable.CachedString28039() & GetDetailGrid.Item(QuantityColumn.Index, icount).Value & StringTable.GetString8860() & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.LocalizedText7672(), MsgBoxStyle.YesNo) = vbNo Then
                                GetTextbox1.Focus()
                                _loaded = False
                                Exit Sub
                            End If
                        End If
                    Next
                Catch ex As Exception

                End Try

                ' Overwrite mode needs a current row; with none, the exception lands in the outer
                ' Catch and nothing is written. In append mode, a grid of 3 rows grows to 4 and
                ' rdi becomes 3.
                If RowsWritten = False Then
                    rdi = GetDetailGrid.CurrentRow.Index
                Else
                    GetDetailGrid.Rows.Add(1)
                    rdi = GetDetailGrid.RowCount - 1
                End If
                GetDetailGrid.Rows(rdi).Cells(ValueColumn.Name).Value = GetTextbox1.Text
                GetDetailGrid.Rows(rdi).Cells(PriceColumn.Name).Value = _itemId
                GetDetailGrid.Rows(rdi).Cells(TotalColumn.Name).Value = _targetId
                GetDetailGrid.Rows(rdi).Cells(CodeColumn.Name).Value = _itemCode
                GetDetailGrid.Rows(rdi).Cells(QuantityColumn.Name).Value = GetLimitBox.Value()
                GetDetailGrid.Rows(rdi).Cells(GetRem1Column.Name).Value = GetRemarkTextBox.Text.Trim
                ' Re-enables navigation and apply buttons now that the grid has at least one row.
                UpdateButtonStates()
                ' Only the text and limit are cleared for the next entry; the remark and the
                ' stored ids keep their values.
                GetTextbox1.Text = StringTable.CommonText()
                GetLimitBox.Text = 0
                GetTextbox1.Focus()
            End If
        Catch

        End Try
        ' Also reached after a swallowed exception, so _loaded never stays True.
        _loaded = False
    End Sub

    ''' <summary>
    ''' Reverse of BeginAdd's panel switch: toolbar back on, footer editor off.
    ''' </summary>
    Private Sub ReturnToGrid(sender As Object, e As EventArgs)
        GetToolPanel.Enabled = True
        GetFooterPanel.Enabled = False
        GetDetailGrid.Focus()
    End Sub

    ''' <summary>
    ''' While the lookup panel is open, this defers to RestoreFocus; otherwise it swaps the header
    ''' panel for the entry panel and shows the sum of QuantityColumn, e.g. quantities 2, 3.5 and 1
    ''' give 6.5 in GetNoteBox.
    ''' </summary>
    Private Sub ShowTotal(sender As Object, e As EventArgs)
        If FilterPanel.Visible Then
            RestoreFocus(sender, e)
        Else
            GetHeaderPanel.Visible = False
            GetEntryPanel.Visible = True
            GetEntryPanel.Enabled = True
            GetEntryPanel.BringToFront()

            Dim i As Integer = 0
            Dim Tsum As Double = 0
            For i = 0 To GetDetailGrid.RowCount - 1
                Tsum += GetDetailGrid.Item(QuantityColumn.Name, i).Value
            Next
            GetNoteBox.Text = Tsum
            GetSaveButton.Focus()

        End If
    End Sub

    ''' <summary>
    ''' An empty grid disables Next and Apply; GetLastButton is only ever enabled here, never
    ''' disabled.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If GetDetailGrid.Rows.Count <= 0 Then
            GetNextButton.Enabled = False
            GetApplyButton.Enabled = False
        Else
            GetLastButton.Enabled = True
            GetNextButton.Enabled = True
            GetApplyButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Undoes ShowTotal's panel swap and refreshes button states for the current row count.
    ''' </summary>
    Private Sub ShowMainPanel(sender As Object, e As EventArgs)
        GetEntryPanel.Visible = False
        GetHeaderPanel.Visible = True
        GetHeaderPanel.BringToFront()
        UpdateButtonStates()
    End Sub

    Private Sub HandleKeyDown3(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyInput(sender, e.KeyCode)
    End Sub

    ''' <summary>
    ''' Three modes: OptionOne enables both range boxes and hides the sub-options; otherwise
    ''' OptionFour clears the primary range and leaves only FilterBox usable, and the remaining case
    ''' clears the secondary range and leaves only InputBox usable.
    ''' </summary>
    Private Sub ApplyFilterMode(sender As Object, e As EventArgs)
        If GetOptionOne.Checked Then
            InputBox.Enabled = True
            FilterBox.Enabled = True
            GetOptionFour.Visible = False
            GetOptionThree.Visible = False
            GetResetButton.Visible = False
            GetOkButton.Visible = False
            GetNoteBox.Enabled = True
        Else
            GetNoteBox.Enabled = False
            GetOptionFour.Visible = True
            GetOptionThree.Visible = True
            If GetOptionFour.Checked Then
                InputBox.Text = StringTable.CommonText()
                PrimaryCode = 0
                PrimaryRangeEnd = 0
                InputBox.Enabled = False
                GetOkButton.Visible = False
                GetResetButton.Visible = True
                FilterBox.Enabled = True
            Else
                GetResetButton.Visible = False
                FilterBox.Enabled = False
                FilterBox.Text = StringTable.CommonText()
                SecondaryCode = 0
                SecondaryRangeEnd = 0
                GetOkButton.Visible = True
                InputBox.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the current detail row into the editor unless SaveRecord is running (_loaded True).
    ''' </summary>
    Private Sub LoadSelectedRow(sender As Object, e As DataGridViewCellEventArgs)
        If Not IsNothing(GetDetailGrid.CurrentRow) Then
            If _loaded = False Then
                GetTextbox1.Text = GetDetailGrid.CurrentRow.Cells(ValueColumn.Name).Value
                _itemId = GetDetailGrid.CurrentRow.Cells(PriceColumn.Name).Value
                _targetId = GetDetailGrid.CurrentRow.Cells(TotalColumn.Name).Value
                _itemCode = GetDetailGrid.CurrentRow.Cells(CodeColumn.Name).Value
                GetLimitBox.Text = GetDetailGrid.CurrentRow.Cells(QuantityColumn.Name).Value

                GetRemarkTextBox.Text = GetDetailGrid.CurrentRow.Cells(GetRem1Column.Name).Value

                Try
                    ' The title lookup runs only for a positive id; a failed query is ignored and
                    ' TitleLabel keeps its previous text.
                    If _itemId > 0 Then
                        ' _itemId is an Integer, so only digits are appended to the query text.
                        TitleLabel.Text = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28040() & _itemId, True)
                    End If
                Catch
                End Try
            End If
        End If
    End Sub

    Private Sub RefreshRecords(sender As Object, e As EventArgs)
        LoadGridRows()
    End Sub

    ''' <summary>
    ''' Applies EnableCheck to every row's check cell, then uses the same rule as
    ''' NormalizeCurrentRow: a checked row with a zero or empty DateColumn gets the absolute
    ''' AmountColumn value (Amount -4 gives 4), and an unchecked row is reset to 0. Per-row errors
    ''' are skipped so the loop finishes.
    ''' </summary>
    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        For i As Integer = 0 To ItemsGrid.RowCount - 1 Step 1
            ItemsGrid(StringTable.GridFieldName(), i).Value = EnableCheck.Checked
            Try
                If Val(ItemsGrid(DateColumn.Name, i).Value) = 0 And ItemsGrid(StringTable.GridFieldName(), i).Value = True Then
                    ItemsGrid(DateColumn.Name, i).Value = Math.Abs(Val(ItemsGrid(AmountColumn.Name, i).Value))
                ElseIf ItemsGrid(StringTable.GridFieldName(), i).Value = False Then
                    ItemsGrid(DateColumn.Name, i).Value = 0
                End If
            Catch

            End Try
        Next i
    End Sub

    Private Sub CloseForm(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        LoadGridRows()
    End Sub

    Private Sub OnReloadClick(sender As Object, e As EventArgs)
        LoadGridRows()
    End Sub

    ''' <summary>
    ''' Sets the shared query string before SetQryFld4Grid configures ItemsGrid, then shows the
    ''' picker panel.
    ''' </summary>
    Private Sub OpenQueryDialog(sender As Object, e As EventArgs)
        ToolModule.queryStr = StringTable.CachedString28041()
        ToolModule.SetQryFld4Grid(ItemsGrid)
        ListPanel.Visible = True
        ListPanel.BringToFront()
        ItemsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Copies each row that is ticked and has a DateColumn value above zero into the detail grid:
    ''' Status to Price, Name to Value, Tax to Total and the absolute Date value to Quantity. Code
    ''' and remark cells are left empty. A ticked row with 0 is skipped.
    ''' </summary>
    Private Sub CopyCheckedRows(sender As Object, e As EventArgs)
        Dim i As Integer = 0
        Dim RowId As Integer = 0
        For i = 0 To ItemsGrid.RowCount - 1 Step 1
            If ItemsGrid(SelectColumn.Name, i).Value = True Then
                If Val(ItemsGrid(DateColumn.Name, i).Value) > 0 Then
                    GetDetailGrid.Rows.Add(1)
                    RowId = GetDetailGrid.Rows.Count - 1
                    GetDetailGrid(PriceColumn.Name, RowId).Value = ItemsGrid(StatusColumn.Name, i).Value
                    GetDetailGrid(ValueColumn.Name, RowId).Value = ItemsGrid(NameColumn.Name, i).Value
                    GetDetailGrid(TotalColumn.Name, RowId).Value = ItemsGrid(TaxColumn.Name, i).Value
                    GetDetailGrid(QuantityColumn.Name, RowId).Value = Math.Abs(Val(ItemsGrid(DateColumn.Name, i).Value))
                End If
            End If
        Next i
        HandleBackOrClose(sender, e)
    End Sub

    ''' <summary>
    ''' Colours ticked rows green; when ActiveCheck is on, unticked rows are hidden. The inner Catch
    ''' lets the loop continue past any row whose visibility cannot be changed.
    ''' </summary>
    Private Sub ColorRowsByCheck(sender As Object, e As EventArgs)
        Try
            For i As Integer = 0 To ItemsGrid.RowCount - 1 Step 1
                ItemsGrid.Rows(i).DefaultCellStyle.BackColor = IIf(ItemsGrid(SelectColumn.Name, i).Value, Color.LightGreen, Color.White)
                Try
                    ItemsGrid.Rows(i).Visible = Not ActiveCheck.Checked Or (ActiveCheck.Checked And ItemsGrid(SelectColumn.Name, i).Value)
                Catch
                End Try
            Next i
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' TypeCombo index 0 means no filter; any other choice adds a clause with the combo text, its
    ''' single quotes doubled so the text stays inside a SQL string literal.
    ''' </summary>
    Private Sub RunQuery(sender As Object, e As EventArgs)
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString28042() & IIf(TypeCombo.SelectedIndex > 0, StringTable.CachedString18265() & TypeCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.CommonText()) & StringTable.LazyString1934(), ItemsGrid)
    End Sub

    Private Sub ColorCurrentRow(sender As Object, e As DataGridViewCellEventArgs)
        Try
            ' Only edits to SelectColumn recolour the row.
            If e.ColumnIndex = SelectColumn.Index Then
                ItemsGrid.CurrentRow.DefaultCellStyle.BackColor = IIf(ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value, Color.LightGreen, Color.White)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ignores the event's row and column and always normalizes the current row; an unticked row
    ''' gets 0, and a ticked row with no value gets the absolute amount.
    ''' </summary>
    Private Sub NormalizeCurrentRow(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Val(ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value) = 0 And ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value = True Then
                ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value = Math.Abs(Val(ItemsGrid(AmountColumn.Name, ItemsGrid.CurrentRow.Index).Value))
            ElseIf ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value = False Then
                ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value = 0
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same rule as NormalizeCurrentRow, attached to a different grid event.
    ''' </summary>
    Private Sub NormalizeRowOnCellChange(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Val(ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value) = 0 And ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value = True Then
                ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value = Math.Abs(Val(ItemsGrid(AmountColumn.Name, ItemsGrid.CurrentRow.Index).Value))
            ElseIf ItemsGrid.CurrentRow.Cells(SelectColumn.Name).Value = False Then
                ItemsGrid(DateColumn.Name, ItemsGrid.CurrentRow.Index).Value = 0
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Preselects the RecordsGrid row that matches PrimaryCode, or the first row when no code is
    ''' set, then opens the lookup and disables the entry panel until it closes.
    ''' </summary>
    Private Sub SearchPrimaryRange(sender As Object, e As EventArgs)
        _currentMode = StringTable.LazyString2010()
        If PrimaryCode > 0 Then
            DataHelpers.SelectMatchingRow(RecordsGrid, RecordsGrid.Columns(GetTextColumn23.Name).Index, RecordsGrid.Columns(GetTextColumn30.Name).Index, PrimaryCode)
        ElseIf RecordsGrid.RowCount > 0 Then
            RecordsGrid(GetTextColumn23.Name, 0).Selected = True
        End If
        GetLabel2.Text = StringTable.CachedString28003()
        FilterPanel.Visible = True
        FilterPanel.BringToFront()
        GetEntryPanel.Enabled = False
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Only reacts when InputBox is empty. HasPendingChanges alternates, so the first such event
    ''' opens the lookup and the next one only resets the flag.
    ''' </summary>
    Private Sub TogglePrimarySearch(sender As Object, e As EventArgs)
        ConfirmButton.Visible = True
        If InputBox.Text.Trim = StringTable.CommonText() Then
            Try
                If Not HasPendingChanges Then
                    HasPendingChanges = True
                    SearchPrimaryRange(sender, e)
                Else
                    HasPendingChanges = False
                End If
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Space opens the lookup whatever the box contains and whatever the toggle state is.
    ''' </summary>
    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then SearchPrimaryRange(sender, e)
    End Sub

    ''' <summary>
    ''' Mirror of SearchPrimaryRange for SecondaryCode, with its own mode value and label.
    ''' </summary>
    Private Sub SearchSecondaryRange(sender As Object, e As EventArgs)
        _currentMode = StringTable.CachedString700()
        If SecondaryCode > 0 Then
            DataHelpers.SelectMatchingRow(RecordsGrid, RecordsGrid.Columns(GetTextColumn23.Name).Index, RecordsGrid.Columns(GetTextColumn30.Name).Index, SecondaryCode)
        ElseIf RecordsGrid.RowCount > 0 Then
            RecordsGrid(GetTextColumn23.Name, 0).Selected = True
        End If
        GetLabel2.Text = StringTable.CachedString28043()
        FilterPanel.Visible = True
        FilterPanel.BringToFront()
        GetEntryPanel.Enabled = False
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Same every-other-call pattern as TogglePrimarySearch, but it uses _searchToggle, which the
    ''' code search also flips.
    ''' </summary>
    Private Sub ToggleSecondarySearch(sender As Object, e As EventArgs)
        ResetButton.Visible = True
        If FilterBox.Text.Trim = StringTable.CommonText() Then
            Try
                If Not _searchToggle Then
                    _searchToggle = True
                    SearchSecondaryRange(sender, e)
                Else
                    _searchToggle = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnSecondarySearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then SearchSecondaryRange(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the shared MainForm read-only, passing the category only when one other than index 0
    ''' is chosen.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        App.Forms2.MainForm.Instance.AllowEdit = False
        App.Forms2.MainForm.Instance.OpenedFromList = True
        If CategoryCombo.SelectedIndex > 0 Then App.Forms2.MainForm.Instance.CategoryIndex = CategoryCombo.SelectedIndex
        App.Forms2.MainForm.Instance.Show()
    End Sub

    ''' <summary>
    ''' Unlike the range searches, this disables the header panel, and it sets _searchToggle so that
    ''' the next empty-box ToggleCodeSearch resets the flag instead of reopening the lookup.
    ''' </summary>
    Private Sub SearchByCode(sender As Object, e As EventArgs)
        _currentMode = StringTable.LazyString2147()
        If _itemId > 0 Then
            DataHelpers.SelectMatchingRow(RecordsGrid, RecordsGrid.Columns(GetTextColumn23.Name).Index, RecordsGrid.Columns(GetTextColumn30.Name).Index, _itemId)
        ElseIf RecordsGrid.RowCount > 0 Then
            RecordsGrid(GetTextColumn23.Name, 0).Selected = True
        End If
        _searchToggle = True
        ' The label prefix follows the option chosen in ApplyFilterMode.
        GetLabel2.Text = IIf(GetOptionFour.Checked, StringTable.TextEntry17521(), StringTable.TextEntry17522()) & StringTable.CachedString28044()
        FilterPanel.Visible = True
        FilterPanel.BringToFront()
        GetHeaderPanel.Enabled = False
        RecordsGrid.Focus()
    End Sub

    ''' <summary>
    ''' Only reacts when GetTextbox1 is empty, opening the code lookup on alternate calls.
    ''' </summary>
    Private Sub ToggleCodeSearch(sender As Object, e As EventArgs)
        GetStylishButton1.Visible = True
        If GetTextbox1.Text.Trim = StringTable.CommonText() Then
            Try
                If Not _searchToggle Then
                    _searchToggle = True
                    SearchByCode(sender, e)
                Else
                    _searchToggle = False
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub OnCodeSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then SearchByCode(sender, e)
    End Sub

    ''' <summary>
    ''' Passes the id from GetTextColumn30 of the current lookup row to the shared MainForm and
    ''' shows it read-only; nothing happens without a current row.
    ''' </summary>
    Private Sub OpenSelectedDetail(sender As Object, e As EventArgs)
        If Not IsNothing(RecordsGrid.CurrentRow) Then
            App.Forms2.MainForm.Instance.AllowEdit = False
            App.Forms2.MainForm.Instance.OpenedFromList = True
            App.Forms2.MainForm.Instance.RecordId = RecordsGrid.CurrentRow.Cells(GetTextColumn30.Name).Value
            App.Forms2.MainForm.Instance.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reloads RecordsGrid with a query filtered by the chosen category (index 0 means none),
    ''' quoting the text the same way as RunQuery, then focuses the grid.
    ''' </summary>
    Private Sub PrintReport(sender As Object, e As EventArgs)
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1973() & IIf(CategoryCombo.SelectedIndex > 0, StringTable.LazyString1972() & CategoryCombo.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.CommonText()) & StringTable.LazyString1934(), RecordsGrid)
        RecordsGrid.Focus()
    End Sub
End Class
End Namespace
