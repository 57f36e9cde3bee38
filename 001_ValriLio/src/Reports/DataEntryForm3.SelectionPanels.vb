' Runs a filtered goods report and manages the two pop-up selection grids that feed it. Each
' selection grid opens on focus or Space, can be narrowed by typing, and writes the pick back to a
' text box before re-enabling the option panel. RunReport turns the chosen options into filter
' text and runs a count query that sizes the progress bar. It then reads the matching rows through
' FillGoodsRows into Data1 and copies them into ResultsGrid with rounded totals. _isFilterApplied
' is shared by the focus handlers and the panel openers, so focus returning from a closed panel
' does not reopen it, and GoBack closes whichever panel is on top before closing the form.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports mySWTOOL.melraRel.Mydate1
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace Reports
Partial Public Class DataEntryForm3
    Inherits Form

    ''' <summary>
    ''' Works in two stages: the query stage builds SQL and part1 and collects rows into Data1, and
    ''' the display stage fills ResultsGrid. A failure in the first stage shows a message but still
    ''' closes the progress form and runs the display stage on whatever Data1 already holds.
    ''' </summary>
    Private Sub RunReport(sender As Object, e As EventArgs)
        Dim Data1 As New ArrayList
        Try
            Dim SQL As String = StringTable.LookupString17324()
            If EighthChoice.Checked = True Then
                ' Element 0 of HelpIDArr is skipped because the loop starts at 1, so a length of 1
                ' adds no clause. For example, a length of 3 appends two IDs: the first is joined
                ' with DefaultText and the second with the GetString1076 separator.
                If SearchHelp.HelpIDArr.Length > 1 Then
                    SQL += StringTable.StringEntry11102()
                    For i = 1 To SearchHelp.HelpIDArr.Length - 1
                        SQL += CObj(IIf(i = 1, StringTable.DefaultText(), StringTable.GetString1076())) & CObj(SearchHelp.HelpIDArr(i))
                    Next
                    SQL += StringTable.ListEndText()
                End If
            End If
            '==================================
            If FourthChoice.Checked And GetEntryTextBox.Text.Trim <> StringTable.DefaultText() Then
                ' _keyPressCount holds the GetGridColumnEight value of the row picked in the
                ' record grid, which HandleSearchKeyDown sets.
                SQL += StringTable.StringAt7205() & CStr(_keyPressCount)
            End If
            '==================================
            If SixthChoice.Checked And HelpBox.Text.Trim <> StringTable.DefaultText() Then
                ' Only the last element of HelpValues is used as the filter value.
                SQL += StringTable.LookupString17325() & HelpBox.HelpValues(HelpBox.HelpValues.Length - 1)
            End If
            '=====================================
            If Not StartDate.IsBlankDate(StringTable.DefaultText(), False) = True Then
                SQL += StringTable.LookupString17326() & StartDate.SetDateInSaveFormat() & StringTable.GetString1059()
            End If

            If Not EndDate.IsBlankDate(StringTable.DefaultText(), False) = True Then
                SQL += StringTable.LookupString17327() & EndDate.SetDateInSaveFormat() & StringTable.GetString1059()
            End If
            '=====================================
            Dim part1 As String = StringTable.GetString14417() & IIf(NinthChoice.Checked, BalanceTools.Choice81, BalanceTools.Choice80)
            If GetSecondRadioButton.Checked Then
                If GetHelpBox.HelpIDArr.Length > 1 Then
                    part1 += StringTable.LookupString17328()
                    For i = 1 To GetHelpBox.HelpIDArr.Length - 1
                        part1 += (IIf(i = 1, StringTable.DefaultText(), StringTable.GetString1076()) + GetHelpBox.HelpIDArr(i).ToString)
                    Next
                    part1 += StringTable.ListEndText()
                End If
            End If
            '==================================
            If SecondChoice.Checked Then
                ' counter is used only so that the first checked serial number gets no leading
                ' separator. If no row is checked, foo keeps its starting text and the check below
                ' adds no clause.
                Dim counter = 0
                Dim foo = StringTable.DefaultText()
                For i As Integer = 0 To GetDetailGrid.RowCount - 1
                    If CType(GetDetailGrid.Item(GetSelectionColumn.Name, i).Value, Boolean) Then
                        foo += (IIf(counter = 0, StringTable.DefaultText(), StringTable.GetString1076()) & GetDetailGrid.Item(GetGoodsSrNoColumn.Name, i).Value)
                        counter += 1
                    End If
                Next
                If foo.Trim <> StringTable.DefaultText() Then
                    part1 += StringTable.LookupString17329() & foo & StringTable.ListEndText()
                End If
            End If
            '=====================================
            App.Forms2.MainForm.ProgressForm.StepBar.Step = 1
            ' This query uses the same SQL filter as the reader query below. Its result, converted
            ' through Val and CInt, becomes the bar's Maximum, and StepForward advances the bar
            ' once for each row read.
            App.Forms2.MainForm.ProgressForm.StepBar.Maximum = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8634() & IIf(NinthChoice.Checked, StringTable.CachedText1269(), StringTable.CachedText1270()) & SQL, True)))
            App.Forms2.MainForm.ProgressForm.ShowStatus(StringTable.DefaultText())
            Dim Command As New OleDbCommand(StringTable.GetCachedString2947() & IIf(NinthChoice.Checked, StringTable.CachedText1269(), StringTable.CachedText1270()) & SQL & StringTable.QueryEndText(), DataHelpers.ConnectionHolder2.connectionString)
            ' The Finally block passes both the command and the reader to
            ' DataHelpers.ExecuteNonQuery, and it runs even if FillGoodsRows throws part way
            ' through.
            Dim Reader1 As OleDbDataReader = Command.ExecuteReader
            '====================
            Try
            While Reader1.Read
                ' The row's FieldNameText value is joined onto part1, so each call to
                ' FillGoodsRows gets the shared filters plus a per-row condition. Any results it
                ' finds are added to Data1.
                Call FillGoodsRows(Reader1, Data1, part1 & StringTable.JoinText() & Reader1(StringTable.FieldNameText()))
                App.Forms2.MainForm.ProgressForm.StepForward()
            End While
            '===============
            Finally
            DataHelpers.ExecuteNonQuery(Command, Reader1)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' This sits outside the first Try, so the progress form closes after both success and
        ' failure.
        App.Forms2.MainForm.ProgressForm.Close()
        Try
            Dim sumAt As Double = 0, sumAmnt As Double = 0, sumCre As Double = 0, sumAtAdmin As Double = 0, sumAmntAdmin As Double = 0, sumCreAdmin As Double = 0, sumKsr As Double = 0
            ResultsGrid.Rows.Clear()
            ' Each Data1 entry is read by index 0 to 11, and index 11 goes to NameColumn. The
            ' empty Catch swallows an error in any row, which can leave that row partly filled and
            ' partly added to the totals.
            For j1 As Integer = 0 To Data1.Count - 1
                Try
                    ResultsGrid.Rows.Add(1)
                    ResultsGrid.Item(GetTextColumnEight.Name, j1).Value = Data1.Item(j1)(0)
                    ResultsGrid.Item(NameColumn.Name, j1).Value = Data1.Item(j1)(11)
                    ResultsGrid.Item(CodeColumn.Name, j1).Value = Data1.Item(j1)(1)
                    ResultsGrid.Item(QuantityColumn.Name, j1).Value = Data1.Item(j1)(2)
                    ResultsGrid.Item(AmountColumn.Name, j1).Value = Data1.Item(j1)(3)
                    ResultsGrid.Item(GetTextColumnOne.Name, j1).Value = Data1.Item(j1)(4)
                    ResultsGrid.Item(GetTextColumnTwo.Name, j1).Value = Data1.Item(j1)(5)
                    ResultsGrid.Item(GetTextColumnThree.Name, j1).Value = Data1.Item(j1)(6)
                    ResultsGrid.Item(GetTextColumnFour.Name, j1).Value = Data1.Item(j1)(7)
                    ResultsGrid.Item(GetTextColumnFive.Name, j1).Value = Data1.Item(j1)(8)
                    ResultsGrid.Item(GetTextColumnSix.Name, j1).Value = Data1.Item(j1)(9)
                    ResultsGrid.Item(GetTextColumnSeven.Name, j1).Value = Data1.Item(j1)(10)

                    ' The totals read the values back from the grid cells and rely on late-bound
                    ' conversion to Double. Seven columns are totalled; QuantityColumn,
                    ' CodeColumn, NameColumn, GetTextColumnTwo and GetTextColumnEight are not.
                    sumAt += ResultsGrid.Item(AmountColumn.Name, j1).Value
                    sumAmnt += ResultsGrid.Item(GetTextColumnOne.Name, j1).Value
                    sumCre += ResultsGrid.Item(GetTextColumnFour.Name, j1).Value
                    sumAtAdmin += ResultsGrid.Item(GetTextColumnThree.Name, j1).Value
                    sumAmntAdmin += ResultsGrid.Item(GetTextColumnFive.Name, j1).Value
                    sumCreAdmin += ResultsGrid.Item(GetTextColumnSix.Name, j1).Value
                    sumKsr += ResultsGrid.Item(GetTextColumnSeven.Name, j1).Value
                Catch ex As Exception

                End Try
            Next
            ' Each total is rounded to two decimals, so 1234.5678 is shown as 1234.57.
            TwentySecondLabel.Text = Math.Round(sumAt, 2)
            FifteenthLabel.Text = Math.Round(sumAmnt, 2)
            FourteenthLabel.Text = Math.Round(sumCre, 2)
            ThirteenthLabel.Text = Math.Round(sumAtAdmin, 2)
            TwelfthLabel.Text = Math.Round(sumAmntAdmin, 2)
            EleventhLabel.Text = Math.Round(sumCreAdmin, 2)
            TenthLabel.Text = Math.Round(sumKsr, 2)
            ' Sorting happens after the totals are computed, so the sort does not affect them.
            ' Rows are filled by index j1, which lines up with Data1 only because the rows were
            ' cleared first.
            ResultsGrid.Sort(ResultsGrid.Columns(NameColumn.Name), ListSortDirection.Ascending)
            ' The option panel stays disabled while results are shown; GoBack enables it again.
            GetOptionPanel.Enabled = False
            GridPanel.Visible = True
            GridPanel.BringToFront()
            ResultsGrid.Focus()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Gives the shared viewer form this form as owner and ResultsGrid as its source before showing
    ''' it.
    ''' </summary>
    Private Sub OpenGridWindow(sender As Object, e As EventArgs)
        App.Forms2.MainForm.GridViewerForm.OwnerForm = Me
        App.Forms2.MainForm.GridViewerForm.SourceGrid = ResultsGrid
        App.Forms2.MainForm.GridViewerForm.Show()
    End Sub
    ''' <summary>
    ''' Checks the panels from the top-most selection panel down, so each press closes one layer.
    ''' ApplyCheckedSelection both records the checked rows and hides the detail panel. The form
    ''' closes only when no panel is visible.
    ''' </summary>
    Private Sub GoBack(sender As Object, e As EventArgs)
        If GetGridPanel.Visible Then
            HideSelectionPanel(sender, e)
        ElseIf GetSecondGridPanel.Visible Then
            ApplyCheckedSelection(sender, e)
        ElseIf GridPanel.Visible Then
            GetOptionPanel.Enabled = True
            GridPanel.Visible = False
            ConfirmButton.Focus()
        Else
            Close()
        End If
    End Sub
    Private Sub ShowSelectionPanel(sender As Object, e As EventArgs)
        ' A positive _keyPressCount means a record was picked earlier, so SelectMatchingRow
        ' receives the two column indexes and that value. Otherwise the first row is selected if
        ' the grid has any rows.
        If _keyPressCount > 0 Then
            DataHelpers.SelectMatchingRow(GetRecordsGrid, GetRecordsGrid.Columns(GetGridColumnOne.Name).Index, GetRecordsGrid.Columns(GetGridColumnEight.Name).Index, _keyPressCount)
        ElseIf GetRecordsGrid.RowCount > 0 Then
            GetRecordsGrid.Item(GetGridColumnOne.Name, 0).Selected = True
        End If
        GetGridPanel.Visible = True
        GetGridPanel.BringToFront()
        GetOptionPanel.Enabled = False
        GetRecordsGrid.Focus()
    End Sub
    Private Sub HandleSearchKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Return Then
                ' Return stores the picked row's GetGridColumnEight value for RunReport and shows
                ' its GetGridColumnOne value in the entry box. If CurrentRow is Nothing, the empty
                ' Catch makes the key do nothing.
                _keyPressCount = GetRecordsGrid.CurrentRow.Cells(GetGridColumnEight.Name).Value
                GetEntryTextBox.Text = GetRecordsGrid.CurrentRow.Cells(GetGridColumnOne.Name).Value
                HideSelectionPanel(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                HideSelectionPanel(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub HideSelectionPanel(sender As Object, e As EventArgs)
        GetGridPanel.Visible = False
        GetOptionPanel.Enabled = True
        ' Moving focus to the entry box raises OnSearchBoxGotFocus. Because _isFilterApplied was
        ' set when the panel opened, that handler clears the flag instead of opening the panel
        ' again.
        GetEntryTextBox.Focus()
    End Sub
    Private Sub OnSearchBoxGotFocus(sender As Object, e As EventArgs)
        GetActionButtonOne.Visible = True
        If GetEntryTextBox.Text.Trim = StringTable.DefaultText() Then
            Try
                ' This acts as a toggle: the first focus on an empty box opens the panel and sets
                ' the flag, and the next focus, when the panel hands focus back, clears it. While
                ' the box stays empty, the panel therefore opens on every other focus.
                If Not _isFilterApplied Then
                    _isFilterApplied = True
                    ShowSelectionPanel(sender, e)
                Else
                    _isFilterApplied = False
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub OnSelectionKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ' Setting the flag only when the box is empty matches the focus handler, which checks
            ' the flag only in that case.
            If GetEntryTextBox.Text.Trim = StringTable.DefaultText() Then _isFilterApplied = True
            ShowSelectionPanel(sender, e)
        End If
    End Sub
    Private Sub ReloadGridColumns(sender As Object, e As EventArgs)
        LoadGridColumns()
    End Sub
    Private Sub FilterRowsByText(sender As Object, e As EventArgs)
        If Not IsNothing(GetRecordsGrid.CurrentCell) Then
            If GetNotesTextBox.Text.Trim <> StringTable.DefaultText() Then
                Dim row1 = GetRecordsGrid.RowCount - 1
                For j1 As Integer = 0 To row1
                    Try
                        ' The match is a case-insensitive substring test on the column of the
                        ' current cell. A cell whose Value is Nothing throws on ToString, and the
                        ' empty Catch leaves that row's visibility unchanged.
                        GetRecordsGrid.Rows(j1).Visible = IIf(GetRecordsGrid.Rows(j1).Cells(GetRecordsGrid.CurrentCell.ColumnIndex).Value.ToString().ToUpper().IndexOf(GetNotesTextBox.Text.ToUpper()) > -1, True, False)
                    Catch ex As Exception
                    End Try
                Next
            Else
                ' An empty search text shows a message rather than clearing the filter;
                ' ShowAllRows is the way to make every row visible again.
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub
    Private Sub ShowAllRows(sender As Object, e As EventArgs)
        Dim row1 = GetRecordsGrid.RowCount - 1
        For j1 As Integer = 0 To row1
            Try
                GetRecordsGrid.Rows(j1).Visible = True
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub ShowColumnPanel(sender As Object, e As EventArgs)
        ' The flag is set before the panel opens, so when ApplyCheckedSelection later returns
        ' focus to GetGoodsNameTextBox, OnColumnBoxGotFocus clears the flag instead of reopening
        ' the panel.
        _isFilterApplied = True
        GetSecondGridPanel.Visible = True
        GetSecondGridPanel.BringToFront()
        GetOptionPanel.Enabled = False
        GetDetailGrid.Focus()
    End Sub
    Private Sub ApplyCheckedSelection(sender As Object, e As EventArgs)
        ' countHelp counts the checked rows, and Name1 ends up as the name in the last checked
        ' row. For example, three checked rows show LookupString17330 followed by 3, while one
        ' checked row shows its own name.
        Dim countHelp = 0
        Dim Name1 = StringTable.DefaultText()
        For j1 As Integer = 0 To GetDetailGrid.RowCount - 1
            If CType(GetDetailGrid.Item(GetSelectionColumn.Name, j1).Value, Boolean) Then
                Name1 = CType(GetDetailGrid.Item(GetDetailColumnOne.Name, j1).Value, String)
                countHelp += 1
            End If
        Next
        If countHelp > 1 Then
            GetGoodsNameTextBox.Text = StringTable.LookupString17330() & countHelp
        ElseIf countHelp = 1 Then
            GetGoodsNameTextBox.Text = Name1
        Else
            GetGoodsNameTextBox.Text = StringTable.DefaultText()
        End If
        GetSecondGridPanel.Visible = False
        GetOptionPanel.Enabled = True
        GetGoodsNameTextBox.Focus()
    End Sub
    Private Sub LoadGridColumns()
        Try
            ' When SelectedIndex is above 0, the combo text is inserted with single quotes
            ' doubled. An index of 0, or -1 when nothing is selected, uses LookupString17331
            ' instead.
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1973() & IIf(GetSelectionComboBox.SelectedIndex > 0, StringTable.LazyString1972() & GetSelectionComboBox.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.LookupString17331()) & StringTable.LazyString1934(), GetRecordsGrid)
            ' When the layout flag matches, each visible column is hidden unless a SecondaryRows
            ' entry with field 2 True names its DataPropertyName in upper case. Field 1 of that
            ' entry gives the column's display position, and columns that were already hidden stay
            ' hidden.
            If ImportModule.RecordValues(ImportModule.SecondaryLayoutIndex) = StringTable.GetString1018() Then
                For i = 0 To GetRecordsGrid.ColumnCount - 1
                    If GetRecordsGrid.Columns(i).Visible Then
                        GetRecordsGrid.Columns(i).Visible = False
                        For k = 0 To ImportModule.SecondaryRows.Count - 1
                            If ImportModule.SecondaryRows(k)(2) = True Then
                                If ImportModule.SecondaryRows(k)(0) = UCase(GetRecordsGrid.Columns(i).DataPropertyName) Then
                                    GetRecordsGrid.Columns(i).DisplayIndex = ImportModule.SecondaryRows(k)(1)
                                    GetRecordsGrid.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LoadDataGrid()
        Try
            If GetSecondRadioButton.Checked And GetHelpBox.Text.Trim <> StringTable.DefaultText() Then
                ' currentPeriod is inserted twice, and the grid is narrowed by the last HelpValues
                ' entry only when GetSecondRadioButton is checked and GetHelpBox has text.
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7166() & CStr(DataHelpers.currentPeriod) & StringTable.PeriodJoinText() & CStr(DataHelpers.currentPeriod) & StringTable.LookupString17332() & GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1) & StringTable.LazyString2124(), GetDetailGrid)
            Else
                DataHelpers.FillGrid(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7166() & CStr(DataHelpers.currentPeriod) & StringTable.PeriodJoinText() & CStr(DataHelpers.currentPeriod) & StringTable.StringAt7168(), GetDetailGrid)
            End If
            ' Uses the same column layout rule as LoadGridColumns, but driven by
            ' PrimaryLayoutIndex and PrimaryRows.
            If ImportModule.RecordValues(ImportModule.PrimaryLayoutIndex) = StringTable.GetString1018() Then
                For i = 0 To GetDetailGrid.ColumnCount - 1
                    If GetDetailGrid.Columns(i).Visible Then
                        GetDetailGrid.Columns(i).Visible = False
                        For l = 0 To ImportModule.PrimaryRows.Count - 1
                            If ImportModule.PrimaryRows(l)(2) = True Then
                                If ImportModule.PrimaryRows(l)(0) = UCase(GetDetailGrid.Columns(i).DataPropertyName) Then
                                    GetDetailGrid.Columns(i).DisplayIndex = ImportModule.PrimaryRows(l)(1)
                                    GetDetailGrid.Columns(i).Visible = True
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnColumnPanelKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ShowColumnPanel(sender, e)
        End If
    End Sub
    Private Sub OnColumnBoxGotFocus(sender As Object, e As EventArgs)
        Try
            If GetGoodsNameTextBox.Text.Trim = StringTable.DefaultText() Then
                ' Uses the same every-other-focus toggle as OnSearchBoxGotFocus; ShowColumnPanel
                ' also sets the flag itself.
                If Not _isFilterApplied Then
                    _isFilterApplied = True
                    ShowColumnPanel(sender, e)
                Else
                    _isFilterApplied = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OnColumnGridKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Return Then
                ' Marking the key as handled stops the grid's own Return handling from moving to
                ' the next row.
                e.Handled = True
                ' Stores the row's serial number in _closeAttempts and its name in the text box.
                ' ApplyCheckedSelection then rewrites the text box from the checked rows, so the
                ' name set here is replaced.
                _closeAttempts = GetDetailGrid.CurrentRow.Cells(GetGoodsSrNoColumn.Name).Value
                GetGoodsNameTextBox.Text = GetDetailGrid.CurrentRow.Cells(GetDetailColumnOne.Name).Value
                ApplyCheckedSelection(sender, e)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FilterColumnRows(sender As Object, e As EventArgs)
        If Not IsNothing(GetDetailGrid.CurrentCell) Then
            If SearchTextBox.Text.Trim <> StringTable.DefaultText() Then
                Dim row1 = GetDetailGrid.RowCount - 1
                For j1 As Integer = 0 To row1
                    Try
                        ' Uses the same case-insensitive substring filter as FilterRowsByText,
                        ' applied to the detail grid with SearchTextBox as the search text.
                        GetDetailGrid.Rows(j1).Visible = IIf(GetDetailGrid.Rows(j1).Cells(GetDetailGrid.CurrentCell.ColumnIndex).Value.ToString().ToUpper().IndexOf(SearchTextBox.Text.ToUpper()) > -1, True, False)
                    Catch ex As Exception
                    End Try
                Next
            Else
                MsgBox(StringTable.LazyString1993())
            End If
        End If
    End Sub
    Private Sub ShowAllColumnRows(sender As Object, e As EventArgs)
        Dim row1 = GetDetailGrid.RowCount - 1
        For j1 As Integer = 0 To row1
            Try
                GetDetailGrid.Rows(j1).Visible = True
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub CheckAllColumns(sender As Object, e As EventArgs)
        For i As Integer = 0 To GetDetailGrid.RowCount - 1
            ' Sets the check on every row, including rows hidden by a filter, to match the check
            ' box; RunReport and ApplyCheckedSelection then see them all as checked.
            GetDetailGrid.Item(GetSelectionColumn.Name, i).Value = GetOptionCheckBox.Checked
        Next
    End Sub
End Class
End Namespace
