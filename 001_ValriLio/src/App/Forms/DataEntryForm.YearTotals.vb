' Accumulates yearly signed amounts from the database into a caller's totals array, and drives a
' day-by-day summary view whose date is stepped by two buttons and whose grids and total labels
' are refilled from a cached result. HandleDateStep moves the date and works out an opening
' balance, then RefreshSummary recalculates and fills both grids. The two cell handlers copy the
' clicked grid's row into shared labels and clear the other grid's selection. The class field
' monthDS is shared between refreshes.
Imports Localization
Imports mySWTOOL.melraRel
Imports App.Forms2

Namespace App.Forms
Partial Public Class DataEntryForm
    Inherits Form

    ''' <summary>
    ''' Untyped and late-bound; it keeps the result of BuildTable between refreshes, and
    ''' RefreshSummary reads it by index.
    ''' </summary>
    Dim monthDS

    Private selCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Passed to RecalculateCells on every refresh; inside AccumulateTotals, the parameter of the
    ''' same name hides it.
    ''' </summary>
    Public from_command As Integer

    ''' <summary>
    ''' Does nothing unless both arguments are positive, and returns True in every case. Index 1
    ''' collects magnitudes of positive amounts and index 2 magnitudes of negative ones; for example
    ''' a single-row value of -50 adds 50 to index 2 and -50 to index 3.
    ''' </summary>
    Public Function AccumulateTotals(financial_year As Integer, from_command As Integer, ByRef grand_totals As Object) As Object
        If financial_year > 0 And from_command > 0 Then
            selCommand = New OleDb.OleDbCommand(StringTable.LookupString28643() & financial_year, _connection)
            _reader = selCommand.ExecuteReader()
            ' Only the first row of this query is read; HasRows guards the item access when the
            ' query is empty.
            _reader.Read()
            If _reader.HasRows Then
                If _reader.Item(StringTable.ResourceString14267()) > 0 Then
                    grand_totals(1) += Math.Abs(_reader.Item(StringTable.ResourceString14267()))
                ElseIf _reader.Item(StringTable.ResourceString14267()) < 0 Then
                    grand_totals(2) += Math.Abs(_reader.Item(StringTable.ResourceString14267()))
                End If
                ' Index 3 accumulates the signed value, so it holds the running net across years.
                grand_totals(3) += _reader.Item(StringTable.ResourceString14267())
            End If
            ' The reader is closed before the next command runs on the same connection.
            DataHelpers.selDatareaderClose(selCommand, _reader, Nothing)

            selCommand = New OleDb.OleDbCommand(StringTable.GetCachedString26766() & financial_year, _connection)
            _reader = selCommand.ExecuteReader()

            While _reader.Read
                ' Unlike the first query, a zero amount here falls to the Else branch, which adds
                ' nothing because its magnitude is zero.
                If _reader.Item(StringTable.AmountFieldName()) > 0 Then
                    grand_totals(1) += Math.Abs(_reader.Item(StringTable.AmountFieldName()))
                Else
                    grand_totals(2) += Math.Abs(_reader.Item(StringTable.AmountFieldName()))
                End If
            End While
            DataHelpers.selDatareaderClose(selCommand, _reader, Nothing)

        End If
        Return True
    End Function


    Private Sub ReturnToMenu(sender As Object, e As EventArgs)
        ' When any of these six main views is visible the form closes; otherwise it leaves the
        ' details panel and hands input back to the toolbar and both grid lists.
        If MainForm.SummaryView.Visible Or MainForm.LedgerView.Visible Or MainForm.ClosingView.Visible Or MainForm.TransferView.Visible Or MainForm.MonthlyTaxView.Visible Or MainForm.AccountsView.Visible Then
            Me.Close()
        Else
            DetailsPanel.Visible = False
            CancelBtn.Visible = True
            ToolbarPanel.Enabled = True
            CType(CurrentGridList, Control).Enabled = True
            CurrentGridPanel.Enabled = True
            PreviousGridList.Enabled = True
            CType(PreviousGridPanel, Control).Enabled = True
            CType(CurrentGridList, Control).Focus()
        End If
    End Sub


    Private Sub HandleDateStep(sender As Object, e As EventArgs)
        ' ExportButton steps forward one day and PrintButton steps back one day, but neither moves
        ' past the period end or start.
        If (sender.Name = CType(ExportButton, Control).Name) And (CType(DatePicker, MaskedTextBox).Text <> DateHelper.FormatDate(DataHelpers.PeriodEnd, True)) Then
            DatePicker.AddDaysInDate(1, StringTable.DateFormatKey())
        ElseIf (sender.Name = CType(PrintButton, Control).Name) And (CType(DatePicker, MaskedTextBox).Text <> DateHelper.FormatDate(DataHelpers.PeriodStart, True)) Then
            DatePicker.AddDaysInDate(-1, StringTable.DateFormatKey())
        End If
        Dim adtPnlgCurrMthOpeningBal As Double = 0.0
        Dim adtPnlgPrevMthOpeningBal As Double = 0.0
        Dim adtPnlStartDate As String = DatePicker.SetDateInSaveFormat
        'If month_from_date is not default date then
        If sender.Name = CType(ExportButton, Control).Name Then
            If DatePicker.IsBlankDate(StringTable.DateFormatKey(), False) = False Then
                ' The opening balance is only looked up when stepping forward onto a non-blank
                ' date; the previous-month balance always stays 0 here.
                adtPnlgCurrMthOpeningBal = LookupValue(adtPnlStartDate, -1, False)
            End If
        End If

        RefreshSummary(adtPnlStartDate, adtPnlgCurrMthOpeningBal, adtPnlgPrevMthOpeningBal)
    End Sub

    Private Sub RefreshSummary(ByVal adtPnlStartDate As String, Optional ByRef adtPnlgCurrMthOpeningBal As Double = 0.0, Optional ByRef adtPnlgPrevMthOpeningBal As Double = 0.0)
        ' The date argument is replaced with the picker's date, so whatever the caller passed is
        ' not used.
        adtPnlStartDate = DatePicker.SetDateInSaveFormat

        StatusLabel.Text = StringTable.LookupString28644() & CType(DatePicker, MaskedTextBox).Text & StringTable.ToDateSeparator() & DatePicker.GetDayStr(StringTable.DateFormatKey()) & StringTable.AccountSuffix()
        RecalculateCells(adtPnlStartDate, from_command, adtPnlgCurrMthOpeningBal, adtPnlgPrevMthOpeningBal, True, False)
        ' The table is only rebuilt at load stage 2; at other stages the grids show the cached
        ' monthDS.
        If _loadStage = 2 Then monthDS = BuildTable(monthDS)
        FillGrid(ItemGrid, monthDS(BalanceTools.Choice13))

        FillGrid(SummaryGrid, monthDS(BalanceTools.BackupPrefix))

        ' Entries 3 and 4 of monthDS are totals, left-padded to 15 characters.
        TaxLabel.Text = StringTable.TotalPrefix() & ToolModule.Padleft(CStr(monthDS(3)), 15, " "c)
        NoteLabel.Text = StringTable.TotalPrefix() & ToolModule.Padleft(CStr(monthDS(4)), 15, " "c)
    End Sub

    Private Sub FillFieldsFromMainGrid(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(ItemGrid.CurrentRow) Then
                ' Both row handlers write to the same four labels, so they show the row last
                ' clicked in either grid.
                DataHelpers.ApplyCellToTextBox(e, FilterBox, Nothing)
                ReferenceLabel.Text = ItemGrid.CurrentRow.Cells(StatusColumn.Name).Value
                SupplierLabel.Text = ItemGrid.CurrentRow.Cells(AccountNameColumn.Name).Value
                DescriptionLabel.Text = ItemGrid.CurrentRow.Cells(EntryDateColumn.Name).Value
                AmountLabel.Text = ItemGrid.CurrentRow.Cells(CreditAmountColumn.Name).Value
                ' Clearing the other grid's selection leaves only one grid highlighted.
                SummaryGrid.ClearSelection()
            End If
        Catch
            ' Any error is reported in a critical message box instead of being passed on.
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub FillFieldsFromSecondGrid(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(SummaryGrid.CurrentRow) Then
                DataHelpers.ApplyCellToTextBox(e, SearchBox, Nothing)
                ReferenceLabel.Text = SummaryGrid.CurrentRow.Cells(CodeColumn.Name).Value
                SupplierLabel.Text = SummaryGrid.CurrentRow.Cells(RateColumn.Name).Value
                DescriptionLabel.Text = SummaryGrid.CurrentRow.Cells(TaxColumn.Name).Value
                AmountLabel.Text = SummaryGrid.CurrentRow.Cells(AmountColumn.Name).Value
                ItemGrid.ClearSelection()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub SortByDateColumn(sender As Object, e As DataGridViewCellMouseEventArgs)
        ' Sorting is handed to the list window's grid with the original sender and event
        ' arguments.
        MainForm.ListWindow.GridList.SortGridDateColumn(sender, e)
    End Sub


End Class
End Namespace
