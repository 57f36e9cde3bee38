' Builds and edits the detail rows of a data-entry record held in two grids on the form. It writes
' those rows to the database and removes them again. SaveRecord copies the input fields into a row
' of the main grid, either a new row or the current one depending on _isEditing2. SaveGridRows
' later writes every grid row with a positive id as database statements and applies an adjustment
' for it. Help reads stored entries and walks nested entries recursively, applying adjustments and
' follow-up statements; OnDeleteRow relies on it before removing a history row. The other handlers
' toggle panels and buttons and recompute the footer totals from grid cells.
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' With the default parentId of -1 the query selects by entry kind and _classId; otherwise it
    ''' selects the children of parentId. For each row it applies an adjustment and, when the
    ''' matching settings are switched on, saves the ten adjusted columns. It then recurses into
    ''' nested entries and runs a linked-account statement. The recursive call omits deleteChildren,
    ''' so only the outermost call can run the per-row delete statement.
    ''' </summary>
    Private Sub Help(Optional parentId As Integer = -1, Optional entryKind As Integer = 10, Optional deleteChildren As Boolean = False)
        Try
            ' IIf evaluates both branches, so both query fragments and both choice values are
            ' built every time; only the chosen one reaches the command.
            DataHelpers.Db.Command = New OleDb.OleDbCommand(StringTable.StringAt7278() & IIf(parentId = -1, StringTable.StringAt7279() & IIf(entryKind = 10, BalanceTools.Choice82, BalanceTools.Choice83) & StringTable.StringAt7263() & _classId, StringTable.StringAt7280() & parentId), DataHelpers.Db.connectionString)
            DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
            Do While DataHelpers.Db.Reader.Read
                ImportModule.ApplyAdjustment(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440()), DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2452()), BalanceTools.Choice12, DataHelpers.Db.Reader.Item(StringTable.RowTypeField()), entryKind)
                ' A failure while saving adjusted values is swallowed, so one bad row does not
                ' stop the remaining rows from being processed.
                Try
                    If ImportModule.RecordValues(ImportModule.AdjustmentSetting) = StringTable.GetString1018() Then ImportModule.SaveAdjustedValues(DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2440()), {DataHelpers.Db.Reader.Item(StringTable.StringAt7291()), DataHelpers.Db.Reader.Item(StringTable.StringAt7292()), DataHelpers.Db.Reader.Item(StringTable.StringAt7293()), DataHelpers.Db.Reader.Item(StringTable.StringAt7294()), DataHelpers.Db.Reader.Item(StringTable.StringAt7295()), DataHelpers.Db.Reader.Item(StringTable.StringAt7296()), DataHelpers.Db.Reader.Item(StringTable.StringAt7297()), DataHelpers.Db.Reader.Item(StringTable.StringAt7298()), DataHelpers.Db.Reader.Item(StringTable.StringAt7299()), DataHelpers.Db.Reader.Item(StringTable.StringAt7300())}, BalanceTools.Choice12, IIf(entryKind = 11, StringTable.ResourceString14384(), StringTable.ResourceString14383()))
                Catch
                End Try
                If ImportModule.RecordValues(ImportModule.NestedEntriesSetting) = StringTable.GetString1018() Then
                    ' Any entry kind other than 11 is passed down as 10. The recursion assigns the
                    ' same shared Db.Command and Db.Reader fields that this loop is reading from.
                    Help(DataHelpers.Db.Reader.Item(StringTable.IdFieldName()), IIf(entryKind = 11, 11, 10))
                    If entryKind = 10 And deleteChildren Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7303() & DataHelpers.Db.Reader.Item(StringTable.IdFieldName()), False, True, StringTable.EmptyText())
                End If
                Try
                    ' VB And evaluates both sides, so this row column is read even when the
                    ' setting is off; the surrounding Try absorbs any error from that read.
                    If ImportModule.RecordValues(ImportModule.LinkedAccountSetting) = StringTable.GetString1018() And DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2479()) > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt7304() & DataHelpers.Db.Reader.Item(StringTable.GetString3955()) & StringTable.GetString1121() & DataHelpers.Db.Reader.Item(StringTable.GetStringSlot2479()), False, True, StringTable.EmptyText())
                Catch
                End Try
            Loop
            ' The reader is closed here only after the loop completes normally.
            DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305())
        End Try
    End Sub

    ''' <summary>
    ''' Rows whose id cell gives Val of 0 or less are skipped; an empty or Nothing cell yields 0.
    ''' For each remaining row, a fresh RecordId comes from a scalar query, and -1 is the fallback.
    ''' Two statements are then executed for the row and a quantity adjustment of kind 11 is
    ''' applied. An exception ends the loop at that row, and the rows already written stay written.
    ''' </summary>
    Private Sub SaveGridRows()
        Try
            RefreshData(False)
            Dim rowId As Integer = 0
            For i As Integer = 0 To GetMainGrid2().RowCount - 1
                rowId = Val(GetMainGrid2()(GetTaxColumn().Name, i).Value)
                If rowId > 0 Then
                    ' The balance is looked up for the row id as of the entry date, in save
                    ' format, and is embedded in the second statement.
                    Dim balance As Double = DataHelpers.LookupValue(rowId, GetEntryDate().SetDateInSaveFormat())
                    RecordId = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.NextIdQuery(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20336() & RecordId & StringTable.GetString1076() & BalanceTools.Choice83 & StringTable.GetString1076() & BalanceTools.Choice10 & StringTable.GetString1076() & _classId & StringTable.StringEntry10977(), True, True, StringTable.EmptyText())
                    ' The statement mixes grid cell values with three scalar lookups against
                    ' DataConnection, all keyed by the same row id. Both statements use the
                    ' RecordId obtained just above.
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlFragment1() & GetEntryDate().SetDateInSaveFormat() & StringTable.SqlFragment2() & GetSearchTextBox().Text.Trim & StringTable.StringAt20337() & rowId & StringTable.SqlFragment3() & GetMainGrid2()(GetCodeColumn2().Name, i).Value & StringTable.GetString1094() & StringTable.GetString8582() & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.SqlFragment4() & rowId, True) & StringTable.GetString1094() & StringTable.LocalizedText7717() & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718() & rowId, True) & StringTable.LocalizedText7719() & balance & StringTable.GetString1076() & StringTable.StringAt20338() & GetMainGrid2()(GetQuantityColumn2().Name, i).Value & StringTable.SqlFragment5() & GetMainGrid2()(GetPriceColumn2().Name, i).Value & StringTable.SqlFragment6() & GetMainGrid2()(GetTotalColumn2().Name, i).Value & StringTable.GetString1076() & StringTable.GetString8817() & GetMainGrid2()(GetTotalColumn2().Name, i).Value & StringTable.GetString8818() & StringTable.StringAt20340() & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringAt20341() & rowId, True) & StringTable.StringAt20347() & GetMainGrid2()(GetPriceColumn2().Name, i).Value & StringTable.GetString1076() & StringTable.StringAt20348() & GetMainGrid2()(GetTotalColumn2().Name, i).Value & StringTable.SqlFragment7() & GetMainGrid2()(GetTotalColumn2().Name, i).Value & StringTable.GetString1100() & RecordId, True, True, StringTable.EmptyText())
                    ImportModule.ApplyAdjustment(rowId, GetMainGrid2()(GetQuantityColumn2().Name, i).Value, BalanceTools.Choice11, BalanceTools.Choice83, 11)
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens unless ValidateAndSave succeeds. The item id is the last element of the help
    ''' box's HelpValues; an empty array throws, and the catch reports the error.
    ''' </summary>
    Private Sub SaveRecord(sender As Object, e As EventArgs)
        Try
            If ValidateAndSave() Then
                RowSequence = GetSearchHelpBox().HelpValues(GetSearchHelpBox().HelpValues.Length - 1)
                If GetSearchHelpBox().Text.Trim = StringTable.EmptyText() Then
                    MsgBox(StringTable.RequiredFieldMessage(), MsgBoxStyle.Information)
                    GetSearchHelpBox().Focus()
                    Exit Sub
                End If
                ' A zero in the value later stored as quantity is rejected before any grid change.
                If GetCodeInput().Value() = 0 Then
                    MsgBox(StringTable.LocalizedText7691(), MsgBoxStyle.Information, StringTable.GetString1067())
                    GetCodeInput().Focus()
                    Exit Sub
                End If
                ' An item equal to the form's current _itemId is refused.
                If RowSequence = _itemId Then
                    MsgBox(StringTable.StringAt20349(), MsgBoxStyle.Information, StringTable.GetString1067())
                    GetSearchHelpBox().Focus()
                    Exit Sub
                End If

                Dim rowIndex As Integer = 0
                Dim itemId As Integer
                Dim itemName, description As String
                Dim quantity, price, total As Double

                itemId = RowSequence
                itemName = GetSearchHelpBox().Text
                description = GetDescriptionLabel().Text
                quantity = GetCodeInput().Value()
                price = GetNameInput().Value()
                total = GetSearchInput().Value()

                ' _isEditing2 is set by OnAddNew (False) and OnEditRow (True). It decides whether
                ' a row is appended or the current row is overwritten in place.
                If Not _isEditing2 Then
                    GetMainGrid2().Rows.Add(1)
                    rowIndex = GetMainGrid2().Rows.Count - 1
                Else
                    rowIndex = GetMainGrid2().CurrentRow.Index
                End If

                GetMainGrid2()(GetTaxColumn().Name, rowIndex).Value = itemId
                GetMainGrid2()(GetCodeColumn2().Name, rowIndex).Value = itemName
                GetMainGrid2()(GetNameColumn2().Name, rowIndex).Value = description
                GetMainGrid2()(GetQuantityColumn2().Name, rowIndex).Value = quantity
                GetMainGrid2()(GetPriceColumn2().Name, rowIndex).Value = price
                GetMainGrid2()(GetTotalColumn2().Name, rowIndex).Value = total

                UpdateControlState()

                ' After an edit, input is locked and focus returns to the grid. After an add,
                ' OnAddClicked starts the next entry straight away.
                If _isEditing2 Then
                    GetMainPanel().Enabled = False
                    GetResultsPanel().Enabled = True
                    GetFooterPanel().Enabled = True
                    GetMainGrid2().Focus()
                Else
                    OnAddClicked(sender, e)
                End If
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
        End Try
    End Sub

    ''' <summary>
    ''' Sums the quantity and total columns through late-bound addition. An empty grid writes 0 to
    ''' both boxes. A cell that cannot be added throws, and the boxes then keep their previous text.
    ''' Example: quantities 2 and 3 with totals 10 and 15 show 5 and 25.
    ''' </summary>
    Private Sub RecalculateTotals2()
        Try
            Dim totalSum As Double = 0
            Dim quantitySum As Double = 0

            For i As Integer = 0 To GetMainGrid2().RowCount - 1
                quantitySum += GetMainGrid2()(GetQuantityColumn2().Name, i).Value
                totalSum += GetMainGrid2()(GetTotalColumn2().Name, i).Value
            Next

            GetFilterInput().Text = quantitySum
            GetQueryTextbox().Text = totalSum
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' An empty grid disables Delete and Refresh but leaves Save as it was. Because And does not
    ''' short-circuit, _savedColumnIndex must be a valid column index even when the row test fails.
    ''' Totals are recalculated in both branches.
    ''' </summary>
    Private Sub UpdateControlState()
        If GetMainGrid2().Rows.Count <= 0 Then
            GetDeleteButton().Enabled = False
            GetRefreshButton2().Enabled = False
        Else
            GetSaveButton2().Enabled = True
            GetDeleteButton().Enabled = True
            GetRefreshButton2().Enabled = True
            ' Reselects the remembered cell only when its row still exists and its column is
            ' visible, for example after an edit that kept the row count.
            If _savedRowIndex < GetMainGrid2().RowCount And GetMainGrid2().Columns(_savedColumnIndex).Visible Then
                GetMainGrid2()(_savedColumnIndex, _savedRowIndex).Selected = True
            End If
        End If
        RecalculateTotals2()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        ' Key handling is delegated entirely to DataHelpers.ProcessKey with the key code.
        DataHelpers.ProcessKey(sender, e.KeyCode)
    End Sub

    Private Sub OnCloseDetail(sender As Object, e As EventArgs)
        GetFooterPanel2().Enabled = False
        GetSummaryPanel().Enabled = True
    End Sub

    Private Sub OnCancelEdit(sender As Object, e As EventArgs)
        GetMainPanel().Enabled = False
        GetFooterPanel().Enabled = True
    End Sub

    Private Sub OpenHelpPageOne(sender As Object, e As EventArgs)
        ' The properties are set before Show, and the option is checked only after the shared help
        ' form is shown. The two help handlers differ only in which option they check.
        App.Forms2.MainForm.GetHelpForm().IsEmbedded = False
        App.Forms2.MainForm.GetHelpForm().IsLookup = True
        App.Forms2.MainForm.GetHelpForm().CallerMode = 2
        App.Forms2.MainForm.GetHelpForm().Show()
        App.Forms2.MainForm.GetHelpForm().GetOptionA().Checked = True
    End Sub

    Private Sub OpenHelpPageTwo(sender As Object, e As EventArgs)
        App.Forms2.MainForm.GetHelpForm().IsEmbedded = False
        App.Forms2.MainForm.GetHelpForm().IsLookup = True
        App.Forms2.MainForm.GetHelpForm().CallerMode = 2
        App.Forms2.MainForm.GetHelpForm().Show()
        App.Forms2.MainForm.GetHelpForm().GetOptionB().Checked = True
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. _savedRowIndex becomes the history grid's row count, which
    ''' is the index a newly added row will get. It must stay below RowCount before
    ''' RefreshGridTotals reselects it.
    ''' </summary>
    Private Sub OnAddNew(sender As Object, e As EventArgs)
        _isEditing2 = False
        _savedRowIndex = GetHistoryGrid().RowCount
        _savedColumnIndex = 0
        _categoryId = 0
        GetHelpBox2().Text = StringTable.EmptyText()
        GetHelpBox1().Text = StringTable.EmptyText()
        GetNotesTextBox().Text = StringTable.EmptyText()
        get_NQtyProdTextBox().Text = StringTable.EmptyText()
        _primaryRate = 0
        Ratio = 0
        GetTextBox1().Text = StringTable.EmptyText()
        GetFilterTextBox().Text = StringTable.EmptyText()
        NoteHelpBox.Text = StringTable.EmptyText()
        GetActiveCheckBox().Checked = False
        GetRadioButton3().Checked = True
        GetDetailsPanel().Enabled = False
        GetSearchPanel().Visible = True
        GetSearchPanel().BringToFront()
        GetPanel1().Enabled = True
        GetActiveCheckBox().Checked = False
        GetActiveCheckBox().Enabled = True
        EnableCheckBox.Checked = False
        SecondTextBox.Text = StringTable.EmptyText()
        ThirdTextBox.Text = StringTable.EmptyText()
        GetTextBox12().Text = StringTable.EmptyText()
        GetTextBox11().Text = StringTable.EmptyText()
        GetTextBox10().Text = StringTable.EmptyText()
        GetTextBox9().Text = StringTable.EmptyText()
        GetTextBox8().Text = StringTable.EmptyText()
        GetTextBox7().Text = StringTable.EmptyText()
        GetTextBox6().Text = StringTable.EmptyText()
        GetTextBox5().Text = StringTable.EmptyText()
        GetTextBox4().Text = StringTable.EmptyText()
        GetTextBox3().Text = StringTable.EmptyText()
        RemarkTextBox.Text = StringTable.EmptyText()
        EndTextBox.Text = StringTable.EmptyText()
        StartDatePicker.Text = StringTable.EmptyText()
        HelpBox.Text = StringTable.EmptyText()

        ' The main grid is cleared only when nested entries are enabled; a failure reading that
        ' setting is ignored.
        Try
            If ImportModule.RecordValues(ImportModule.NestedEntriesSetting) = StringTable.GetString1018() Then
                GetMainGrid().Rows.Clear()
                RefreshButtonStates()
            End If
        Catch
        End Try
        GetRadioButton1().Focus()
    End Sub

    ''' <summary>
    ''' The cell position is remembered only when a current cell exists; otherwise the previous
    ''' indices are kept. Panel1 and the active check box are disabled so they cannot change while a
    ''' row is being edited.
    ''' </summary>
    Private Sub OnEditRow(sender As Object, e As EventArgs)
        _isEditing2 = True
        If Not IsNothing(GetHistoryGrid().CurrentCell) Then
            _savedRowIndex = GetHistoryGrid().CurrentCell.RowIndex
            _savedColumnIndex = GetHistoryGrid().CurrentCell.ColumnIndex
        End If
        GetDetailsPanel().Enabled = False
        GetSearchPanel().Visible = True
        GetSearchPanel().BringToFront()
        GetPanel1().Enabled = False
        GetActiveCheckBox().Enabled = False
        GetHelpBox2().Focus()
    End Sub

    ''' <summary>
    ''' The first Try syncs the navigation buttons and reselects the saved cell; an empty grid
    ''' disables Last and Search but not First. The second Try splits units and discount into two
    ''' pairs of sums according to the row-type cell. For example, a matching row (units 2, discount
    ''' 1) and another row (units 3, discount 0.5) give 2, 1, 3 and 0.5.
    ''' </summary>
    Private Sub RefreshGridTotals()
        Try
            If GetHistoryGrid().Rows.Count <= 0 Then
                GetLastButton().Enabled = False
                GetSearchButton().Enabled = False
            Else
                GetFirstButton().Enabled = True
                GetLastButton().Enabled = True
                GetSearchButton().Enabled = True
                If _savedRowIndex < GetHistoryGrid().RowCount And GetHistoryGrid().Columns(_savedColumnIndex).Visible Then
                    GetHistoryGrid()(_savedColumnIndex, _savedRowIndex).Selected = True
                End If
            End If
        Catch
        End Try

        Try
            Dim otherDiscount, matchDiscount, otherUnits, matchUnits As Double

            otherDiscount = 0 : matchDiscount = 0 : otherUnits = 0 : matchUnits = 0

            For i As Integer = 0 To GetHistoryGrid().RowCount - 1
                If GetHistoryGrid()(RowColumn.Name, i).Value = StringTable.CachedText1210() Then
                    matchUnits += GetHistoryGrid()(UnitColumn.Name, i).Value
                    matchDiscount += GetHistoryGrid()(DiscountColumn.Name, i).Value
                Else
                    otherUnits += GetHistoryGrid()(UnitColumn.Name, i).Value
                    otherDiscount += GetHistoryGrid()(DiscountColumn.Name, i).Value
                End If
            Next

            GetCodeTextBox().Text = matchUnits
            GetExtraTextBox().Text = matchDiscount
            GetNameTextBox().Text = otherUnits
            GetQuantityTextBox().Text = otherDiscount
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Two Yes/No prompts must both be accepted, and each defaults to No. Help runs with
    ''' deleteChildren False and a kind of 11 or 10 taken from the row-type cell. The row's own
    ''' delete statement runs next, then the grid row is removed and the totals are refreshed. Any
    ''' exception, including a missing current row, is silently ignored.
    ''' </summary>
    Private Sub OnDeleteRow(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    ' The index is captured before the database calls so the same row is removed
                    ' from the grid afterwards.
                    _savedRowIndex = GetHistoryGrid().CurrentRow.Index
                    Help(GetHistoryGrid().CurrentRow.Cells(CategoryColumn.Name).Value, IIf(GetHistoryGrid().CurrentRow.Cells(RowColumn.Name).Value = StringTable.CachedString700(), 11, 10), False)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetCachedString7818() & GetHistoryGrid().CurrentRow.Cells(CategoryColumn.Name).Value, False, True, StringTable.EmptyText())
                    GetHistoryGrid().Rows.RemoveAt(_savedRowIndex)
                    RefreshGridTotals()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With unsaved changes, Yes saves first and a failed save cancels leaving; No discards the
    ''' changes and continues. The grid is reloaded and the record ids are zeroed, so the next
    ''' record starts clean. _hasUnsavedChanges itself is not reset here.
    ''' </summary>
    Private Sub OnReturnToList(sender As Object, e As EventArgs)
        If _hasUnsavedChanges Then
            Dim confirmed As Boolean = IIf(MsgBox(StringTable.LocalizedText7672(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If confirmed Then
                If Not ValidateAndSave() Then Exit Sub
            End If
        End If
        LoadGrid()
        GetButtonsPanel().Visible = False
        GetItemsGridPanel().Visible = True
        _categoryId = 0
        _itemId = 0
        RowSequence = 0
        _clickCount = 0
        RecordId = 0
        GetItemsGrid().Focus()
    End Sub
End Class
End Namespace
