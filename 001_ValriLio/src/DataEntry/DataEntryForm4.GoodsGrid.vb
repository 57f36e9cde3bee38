' Loads item records from an OLE DB database into ItemsGrid, keeps that grid and the form's
' buttons and totals in step, and switches between the grid and an entry panel for adding, editing
' or deleting records. LoadGrid reads all rows and passes each open reader to FillGridRow.
' FillGridRow also runs its own query for a single row after an add or edit. The form fields
' _selectedRowIndex, _rowCount, _entryMode and _isAdding carry state from the panel handlers to
' the grid refresh. _isAdding False makes FillGridRow append a new row, and True makes it refresh
' the current row. Every refresh ends in UpdateButtonStates, which in turn recomputes the totals.
Imports System.Data.OleDb
Imports mySWTOOL
Imports App.Forms
Imports Localization
Imports App


Namespace DataEntry
Partial Class DataEntryForm4
    Inherits Form

    ''' <summary>
    ''' Copies one database row into grid row Row. If a reader is passed in, it must already be
    ''' positioned on that row, and the caller keeps ownership of it.
    ''' </summary>
    Private Sub FillGridRow(Optional Row As Integer = 0,
Optional tblDataRead As OleDbDataReader = Nothing)
        Dim Comm As OleDbCommand = Nothing
        ' _entryMode holds the record ID set by the entry panel, so an appended row can be queried
        ' by that ID.
        Dim ID As Integer = _entryMode

        Try
            ' No reader given means this is a single-row refresh after saving from the entry
            ' panel.
            If IsNothing(tblDataRead) Then
                If _isAdding = False Then
                    ItemsGrid.Rows.Add(1)
                    Row = ItemsGrid.RowCount - 1
                    ItemsGrid(StringTable.CachedText6110(), Row).Value = ID
                Else
                    Row = ItemsGrid.CurrentCell.RowIndex
                End If
                ' The ID is bound as an OLE DB positional parameter, so its value is not inserted
                ' into the SQL text.
                Comm = New OleDbCommand(_baseQuery & StringTable.GetString1046() & "?", ConnectionHolder2.connectionString)
                Comm.Parameters.AddWithValue("?", ItemsGrid(StringTable.CachedText6110(), Row).Value)
                tblDataRead = Comm.ExecuteReader()
                ' Any failure is reported by the Catch below, though an appended row can be left
                ' holding only its ID.
                tblDataRead.Read()
            End If

            ' If the ID matches nothing, the row keeps whatever it already showed, and an appended
            ' row holds only its ID.
            If tblDataRead.HasRows Then
                ' This overwrites the ID cell written above with the value the query returns.
                ItemsGrid.Rows(Row).Cells(StringTable.CachedText6110()).Value = tblDataRead(StringTable.AccName())
                ItemsGrid.Rows(Row).Cells(StringTable.LazyString21588()).Value = tblDataRead(StringTable.GetString8590())
                ItemsGrid.Rows(Row).Cells(StringTable.LazyString2068()).Value = tblDataRead(StringTable.CachedString723())
                ' The same date field is stored raw in the previous cell and formatted for display
                ' in this one.
                ItemsGrid.Rows(Row).Cells(StringTable.CachedString722()).Value = StartDate.SetDateInShowFormat(tblDataRead(StringTable.CachedString723()), True)
                ItemsGrid.Rows(Row).Cells(StringTable.StringAt6493()).Value = tblDataRead(StringTable.CachedString784())
                ItemsGrid.Rows(Row).Cells(StringTable.LazyString21589()).Value = tblDataRead(StringTable.Unit())
                ItemsGrid.Rows(Row).Cells(StringTable.CachedText6107()).Value = tblDataRead(StringTable.GetStringSlot2440())
                ItemsGrid.Rows(Row).Cells(StringTable.CachedText6066()).Value = tblDataRead(StringTable.CachedText6064())
                ItemsGrid.Rows(Row).Cells(StringTable.CachedText6068()).Value = tblDataRead(StringTable.GetString3955())
                ItemsGrid.Rows(Row).Cells(StringTable.CachedText6098()).Value = tblDataRead(StringTable.GetStringSlot2462())
                ItemsGrid.Rows(Row).Cells(StringTable.StringAt20197()).Value = tblDataRead(StringTable.GetStringSlot2463())
                ItemsGrid.Rows(Row).Cells(StringTable.BalancePrice()).Value = tblDataRead(StringTable.CachedString767())
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687())
        End Try

        ' Comm is set only when this method opened its own reader, so a reader passed in by
        ' LoadGrid is left open for its loop. UpdateButtonStates is likewise skipped per row and
        ' run once by LoadGrid at the end.
        If Not IsNothing(Comm) Then
            CloseRecordset(Comm, tblDataRead, Nothing)
            UpdateButtonStates()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from one query. RowNo tracks the row just added, because FillGridRow
    ''' writes by index and does not append in this case.
    ''' </summary>
    Public Sub LoadGrid()
        Try
            Dim Comm As OleDbCommand = Nothing
            Dim BindSource As New BindingSource
            Dim RowNo As Integer = 0
            Dim tblDataRead As OleDbDataReader

            Comm = New OleDbCommand(_baseQuery & StringTable.LazyString21592() & BalanceTools.Choice84 & StringTable.ResourceString14352() & BalanceTools.Choice85 & StringTable.LazyString21593(), ConnectionHolder2.connectionString)
            tblDataRead = Comm.ExecuteReader()
            ' The reader is opened before the grid is cleared, so a failing query shows the error
            ' and leaves the old rows in place.
            ItemsGrid.Rows.Clear()

            Do While tblDataRead.Read()
                ItemsGrid.Rows.Add(1)
                FillGridRow(RowNo, tblDataRead)
                RowNo += 1
            Loop

            tblDataRead.Close()
            Comm.Dispose()
            UpdateButtonStates()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687())
        End Try
    End Sub
    ''' <summary>
    ''' An empty grid disables three buttons but leaves SearchButton as it was. A non-empty grid
    ''' enables all four and reselects the cell that was active before editing.
    ''' </summary>
    Private Sub UpdateButtonStates()
        If ItemsGrid.Rows.Count <= 0 Then
            ClearButton.Enabled = False
            PrintButton.Enabled = False
            SecondSearchButton.Enabled = False
        Else
            SecondSearchButton.Enabled = True
            SearchButton.Enabled = True
            ClearButton.Enabled = True
            PrintButton.Enabled = True
            ' After an add, _selectedRowIndex equals RowCount from before the add, which points at
            ' the appended row, so that row is selected. For example, with 5 rows the index is 5
            ' and the new row is index 5.
            If _selectedRowIndex < ItemsGrid.RowCount And ItemsGrid.Columns(_rowCount).Visible Then
                ItemsGrid.Item(_rowCount, _selectedRowIndex).Selected = True
            End If
        End If
        UpdateTotals()
    End Sub
    ''' <summary>
    ''' Runs ImportModule adjustments for each detail row of the record DetailID. It uses the shared
    ''' ConnectionHolder2 command and reader, which the Finally always closes.
    ''' </summary>
    Private Sub LoadRecordDetails(DetailID As Integer)
        Try
            ConnectionHolder2.Command = New OleDbCommand(StringTable.StringAt20333() & CStr(DetailID),
                                         ConnectionHolder2.connectionString)
            ConnectionHolder2.Reader = ConnectionHolder2.Command.ExecuteReader()

            Do While ConnectionHolder2.Reader.Read()
                ' The last argument is 13 when the row's field equals BalanceTools.Choice85 and 12
                ' otherwise.
                ImportModule.ApplyAdjustment(ConnectionHolder2.Reader(StringTable.GetStringSlot2440()), ConnectionHolder2.Reader(StringTable.GetStringSlot2452()), BalanceTools.Choice12, ConnectionHolder2.Reader(StringTable.Sales()),
                                                            IIf(ConnectionHolder2.Reader(StringTable.GetString4947()) = BalanceTools.Choice85, 13, 12))
                ' The inner Catch swallows failures from SaveAdjustedValues, so one bad detail row
                ' does not stop the loop or show a message.
                Try
                    If HasDetailEntries Then
                        ' The ten price columns are read in a fixed order into the array that
                        ' SaveAdjustedValues receives.
                        Dim prices() As Double = {ConnectionHolder2.Reader(StringTable.StringAt7291()), ConnectionHolder2.Reader(StringTable.StringAt7292()), ConnectionHolder2.Reader(StringTable.StringAt7293()), ConnectionHolder2.Reader(StringTable.StringAt7294()), ConnectionHolder2.Reader(StringTable.StringAt7295()), ConnectionHolder2.Reader(StringTable.StringAt7296()), ConnectionHolder2.Reader(StringTable.StringAt7297()), ConnectionHolder2.Reader(StringTable.StringAt7298()), ConnectionHolder2.Reader(StringTable.StringAt7299()), ConnectionHolder2.Reader(StringTable.StringAt7300())}
                        ImportModule.SaveAdjustedValues(ConnectionHolder2.Reader(StringTable.GetStringSlot2440()), prices, BalanceTools.Choice12,
                                                                    IIf(ConnectionHolder2.Reader(StringTable.GetString4947()) = BalanceTools.Choice85, StringTable.ResourceString14385(), StringTable.ResourceString14386()))
                    End If
                Catch
                End Try
            Loop
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7305())
        Finally
            CloseRecordset(ConnectionHolder2.Command, ConnectionHolder2.Reader, Nothing)
        End Try
    End Sub

    Private Sub UpdateHintLabel(sender As Object, e As EventArgs)
        ' HelpBox.HelpValues(2) is shown only when the box's trimmed text differs from
        ' StringTable.NoValue().
        If Not HelpBox.Text.Trim = StringTable.NoValue() Then
            DateLabel.Text = HelpBox.HelpValues(2)
        Else
            DateLabel.Text = StringTable.NoValue()
        End If
    End Sub

    ''' <summary>
    ''' Uses the last HelpValues entry as a key to load decimal places and a label for the quantity
    ''' and code boxes. It then recalculates the price or code, and calls LoadDetailValues whether
    ''' or not a row was found.
    ''' </summary>
    Private Sub LoadDecimalSettings(sender As Object, e As EventArgs)
        If Not ExampleHelpBox.Text.Trim = StringTable.NoValue() Then
            Dim Comm As OleDbCommand
            Comm = New OleDbCommand(StringTable.GetString8842() & "?", ConnectionHolder.connectionString)
            Comm.Parameters.AddWithValue("?", ExampleHelpBox.HelpValues(ExampleHelpBox.HelpValues.Length - 1))
            Dim tblDataRead As OleDbDataReader = Comm.ExecuteReader()
            Try
            tblDataRead.Read()

            If tblDataRead.HasRows Then

                QuantityTextBox.DecimalsPlaces = tblDataRead(StringTable.GetString8843())
                CodeTextBox.DecimalsPlaces = tblDataRead(StringTable.GetString8848())
                TimeLabel.Text = tblDataRead(StringTable.StringAt7211()).ToString
                ToggleCalculationMode()
            End If
            Finally
                CloseRecordset(Comm, tblDataRead, Nothing)
            End Try
        End If
        LoadDetailValues()
    End Sub


    ''' <summary>
    ''' Resets the entry panel for a new record. _isAdding False and _entryMode 0 make the next
    ''' FillGridRow append a row.
    ''' </summary>
    Private Sub ShowNewEntryPanel(sender As Object, e As EventArgs)
        ItemsPanel.Visible = False
        MainPanel.Visible = True
        MainPanel.BringToFront()

        CategoryComboBox.SelectedIndex = 0
        StartDate.SetDateInShowFormat(ShowDateStart, False)
        HelpBox.Text = StringTable.NoValue()
        ExampleHelpBox.Text = StringTable.NoValue()
        TimeLabel.Text = StringTable.NoValue()
        QuantityTextBox.Text = StringTable.NoValue()
        CodeTextBox.Text = StringTable.NoValue()
        PriceTextBox.Text = StringTable.NoValue()
        NoteTextBox.Text = StringTable.NoValue()
        LocationTextbox.Text = StringTable.NoValue()
        SupplierTextbox.Text = StringTable.NoValue()
        CategoryTextbox.Text = StringTable.NoValue()
        TotalTextbox.Text = StringTable.NoValue()
        StatusTextbox.Text = StringTable.NoValue()
        SecondNoteTextbox.Text = StringTable.NoValue()
        SecondCodeTextbox.Text = StringTable.NoValue()
        AmountTextbox.Text = StringTable.NoValue()
        DescriptionTextbox.Text = StringTable.NoValue()
        SecondReferenceTextbox.Text = StringTable.NoValue()
        _currentPageIndex = 0
        SecondHelpBox.Text = StringTable.NoValue()
        MaleRadio.Checked = True
        ' Setting the index to RowCount lets UpdateButtonStates select the row that saving will
        ' append.
        _selectedRowIndex = ItemsGrid.RowCount
        _rowCount = 0
        _entryMode = 0
        _isAdding = False

        CategoryComboBox.Focus()
    End Sub
    Private Sub BeginEdit(sender As Object, e As EventArgs)
        If Not IsNothing(ItemsGrid.CurrentCell) Then
            ' The cell position is captured before LoadRecord so UpdateButtonStates can reselect
            ' it after the edit.
            _selectedRowIndex = ItemsGrid.CurrentCell.RowIndex
            _rowCount = ItemsGrid.CurrentCell.ColumnIndex
        End If
        LoadRecord()
        ItemsPanel.Visible = False
        MainPanel.Visible = True
        MainPanel.BringToFront()
        ' With no current cell, the row count is used so no row is reselected after saving.
        If IsNothing(ItemsGrid.CurrentCell) Then
            _selectedRowIndex = ItemsGrid.RowCount
        End If
        ' True makes FillGridRow refresh ItemsGrid.CurrentCell's row instead of appending one.
        _isAdding = True
        CategoryComboBox.Focus()
    End Sub
    ''' <summary>
    ''' Two confirmations are required, and both default to No. Any failure is swallowed without a
    ''' message.
    ''' </summary>
    Private Sub DeleteSelected(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical +
                     MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical +
                    MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    _selectedRowIndex = ItemsGrid.CurrentRow.Index
                    _entryMode = ItemsGrid.CurrentRow.Cells(BatchColumn.Name).Value
                    ' LoadRecordDetails runs with the same ID before the delete statement
                    ' executes, and the grid row is removed only after both succeed.
                    LoadRecordDetails(_entryMode)
                    ExecuteNonQuery(ConnectionHolder2.connectionString, StringTable.GetCachedString7818() & CStr(_entryMode), True, True, StringTable.NoValue())
                    ItemsGrid.Rows.RemoveAt(_selectedRowIndex)

                    UpdateButtonStates()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' FemaleRadio makes the price editable and derives the code as price divided by quantity. For
    ''' example, 10 and 3 give 3.33. Otherwise the code is editable and the price becomes code times
    ''' quantity, so 2.5 and 4 give 10.
    ''' </summary>
    Public Sub ToggleCalculationMode()
        If FemaleRadio.Checked Then
            PriceTextBox.Enabled = True
            PriceTextBox.BackColor = Color.White
            CodeTextBox.Enabled = False
            CodeTextBox.BackColor = Color.Gainsboro
            ' A zero quantity yields a code of 0 instead of dividing by zero.
            If QuantityTextBox.Value = 0 Then
                CodeTextBox.Text = 0
            Else
                CodeTextBox.Text = Math.Round(PriceTextBox.Value / QuantityTextBox.Value, 2)
            End If
        Else
            CodeTextBox.Enabled = True
            CodeTextBox.BackColor = Color.White
            PriceTextBox.Enabled = False
            PriceTextBox.BackColor = Color.Gainsboro
            PriceTextBox.Text = Math.Round(CodeTextBox.Value * QuantityTextBox.Value, 2)
        End If
    End Sub

    Private Sub HandleFieldChanged(sender As Object, e As EventArgs)
        ToggleCalculationMode()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        HandleKeyNavigation(sender, e.KeyCode)
    End Sub
    ''' <summary>
    ''' Enter (key code 13) opens the selected row for editing. ClearButton is enabled only while
    ''' the grid has rows, as UpdateButtonStates sets it.
    ''' </summary>
    Private Sub HandleEnterKey(sender As Object, e As KeyEventArgs)
        If ItemsGrid.Rows.Count > 0 Then
            If e.KeyCode = 13 Then
                If ClearButton.Enabled Then
                    e.Handled = True
                    BeginEdit(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub HandleRateChanged(sender As Object, e As EventArgs)
        ToggleCalculationMode()
    End Sub
    ''' <summary>
    ''' From the entry panel this returns to the grid; from the grid it closes the form.
    ''' </summary>
    Private Sub HandleBackClick(sender As Object, e As EventArgs)
        If MainPanel.Visible Then
            ResetDisplayState()
        Else
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Rows whose ItemCodeColumn equals StringTable.GetText15786() are summed separately from all
    ''' other rows. For example, a matching row with Discount 5 and Remark 7 and another row with
    ''' Discount 3 and Remark 4 give SearchTextBox 5, PrimaryTextbox 7, DiscountTextBox 3 and
    ''' ReferenceTextBox 4.
    ''' </summary>
    Private Sub UpdateTotals()
        Try
            Dim ToatlSell As Double = 0
            Dim ToatlBuy As Double = 0
            Dim TotalSails As Double = 0
            Dim TotalSailOnly As Double = 0
            ' An empty grid leaves every total at 0. A conversion error leaves all four textboxes
            ' unchanged.
            For i As Integer = 0 To ItemsGrid.RowCount - 1
                If ItemsGrid(ItemCodeColumn.Name, i).Value = StringTable.GetText15786() Then
                    TotalSailOnly += ItemsGrid(DiscountColumn.Name, i).Value
                    TotalSails += ItemsGrid(RemarkColumn.Name, i).Value
                Else
                    ToatlBuy += ItemsGrid(DiscountColumn.Name, i).Value
                    ToatlSell += ItemsGrid(RemarkColumn.Name, i).Value
                End If
            Next i
            DiscountTextBox.Text = ToatlBuy
            ReferenceTextBox.Text = ToatlSell
            SearchTextBox.Text = TotalSailOnly
            PrimaryTextbox.Text = TotalSails
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The report viewer on MainForm receives this form as owner and ItemsGrid as its data source
    ''' before it is shown.
    ''' </summary>
    Private Sub OpenReportViewer(sender As Object, e As EventArgs)
        Forms2.MainForm.ReportViewer.OwnerForm = Me
        Forms2.MainForm.ReportViewer.SourceGrid = ItemsGrid
        Forms2.MainForm.ReportViewer.Show()
    End Sub
End Class

End Namespace
