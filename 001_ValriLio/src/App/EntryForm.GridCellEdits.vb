' Event handlers for an entry form that validate and normalise cells typed into the GetGrid13
' entry grid, keep a running total of its GetColumn39 amounts, reload the GetGrid15 list with or
' without a category filter, and open or fill other forms (AccountForm, LedgerForm). Grid edits
' pass through ValidateDateCell, which rewrites or clears the cell and then drives the cursor with
' simulated keystrokes. OnGridKeyDown routes keys to row selection, row deletion and a multi-line
' editor. ShowCellEditor and CommitCellEdit work as a pair around GetTextBox1. The _filterPrefix
' field is written by FilterByCategory and read by RefreshRecords, so a refresh keeps the last
' chosen category.
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form


    Private Sub MoveToNextRowOnCell(sender As Object, e As DataGridViewCellEventArgs)
        With Me
            ' Only a blank GetColumn38 cell on a row other than the grid's final row hands off to
            ' HandleCellSelect; any other cell or row does nothing here.
            If e.ColumnIndex = .GetColumn38.Index Then
                If .GetGrid13.CurrentCell.Value = StringTable.BlankText() And e.RowIndex < .GetGrid13.RowCount - 1 Then
                    Call .HandleCellSelect(sender, e)
                End If
            End If
        End With
    End Sub

    Private Sub ValidateDateCell(sender As Object, e As DataGridViewCellEventArgs)
        With Me
            ' RowIndex is -1 for the header row, which is skipped.
            If e.RowIndex > -1 Then
                Try
                    Dim message As String = StringTable.BlankText()
                    Select Case e.ColumnIndex
                        Case .GetColumn36.Index
                            ' An empty date cell gets no check and no message, so blank dates are
                            ' allowed through.
                            If Len(.GetGrid13.CurrentCell.Value) > 0 Then
                                ' A partial entry of 5 to 9 characters keeps its first five
                                ' characters and has the separator and a year appended. Because +
                                ' binds tighter than &, the year is RunCounter plus 1 when
                                ' characters 4–5 read as 3 or less. For example, a five-character
                                ' entry whose characters 4–5 are "02" gets RunCounter + 1, and one
                                ' with "07" gets RunCounter.
                                If Len(.GetGrid13.CurrentCell.Value) >= 5 And Len(.GetGrid13.CurrentCell.Value) < 10 Then
                                    .GetGrid13.CurrentCell.Value = Mid(.GetGrid13.CurrentCell.Value, 1, 5) & StringTable.GetString1125() & DataHelpers.RunCounter + IIf(Val(Mid(.GetGrid13.CurrentCell.Value, 4, 2)) <= 3, 1, 0)
                                End If
                                ' And binds tighter than Or here, so the entry fails if either
                                ' position 3 or position 6 is neither of the two accepted
                                ' separator strings.
                                If Mid(.GetGrid13.CurrentCell.Value, 3, 1) <> StringTable.GetString1125() And Mid(.GetGrid13.CurrentCell.Value, 3, 1) <> StringTable.CachedText1480() Or Mid(.GetGrid13.CurrentCell.Value, 6, 1) <> StringTable.GetString1125() And Mid(.GetGrid13.CurrentCell.Value, 6, 1) <> StringTable.CachedText1480() Then
                                    message = StringTable.GetString1059() & .GetGrid13.CurrentCell.Value & StringTable.InvalidDateText()
                                Else
                                    ' These comparisons convert the substrings to numbers under
                                    ' late binding. A non-numeric day or month throws, and the
                                    ' outer Catch shows the error instead of this message.
                                    If Mid(.GetGrid13.CurrentCell.Value, 1, 2) < 1 Or Mid(.GetGrid13.CurrentCell.Value, 1, 2) > 31 Or Mid(.GetGrid13.CurrentCell.Value, 4, 2) < 1 Or Mid(.GetGrid13.CurrentCell.Value, 4, 2) > 12 Then
                                        message = StringTable.GetString1059() & .GetGrid13.CurrentCell.Value & StringTable.InvalidDateText()
                                    ElseIf Len(.GetGrid13.CurrentCell.Value) <> 10 Then
                                        message = StringTable.GetString1059() & .GetGrid13.CurrentCell.Value & StringTable.InvalidDateText()
                                    ElseIf Mid(.GetGrid13.CurrentCell.Value, 7, 4) < DataHelpers.RunCounter Then
                                        message = StringTable.GetString1059() & .GetGrid13.CurrentCell.Value & StringTable.YearBeforeText() & DataHelpers.RunCounter & StringTable.YearClosingText()
                                    ElseIf Mid(.GetGrid13.CurrentCell.Value, 7, 4) = DataHelpers.RunCounter + 1 And Mid(.GetGrid13.CurrentCell.Value, 4, 2) >= 4 Or Mid(.GetGrid13.CurrentCell.Value, 7, 4) > DataHelpers.RunCounter + 1 Then
                                        message = StringTable.GetString1059() & .GetGrid13.CurrentCell.Value & StringTable.YearAfterText() & DataHelpers.RunCounter + 1 & StringTable.YearClosingText()
                                    Else
                                        ' At this point the length has already been checked to be
                                        ' 10, so this rewrite keeps the whole value.
                                        .GetGrid13.CurrentCell.Value = Mid(.GetGrid13.CurrentCell.Value, 1, 10)
                                    End If
                                End If
                            End If
                        Case .GetColumn37.Index, .GetColumn42.Index
                            ' Every occurrence of the GetString1059 string is stripped from these
                            ' two columns.
                            If Len(.GetGrid13.CurrentCell.Value) > 0 Then .GetGrid13.CurrentCell.Value = Replace(.GetGrid13.CurrentCell.Value, StringTable.GetString1059(), StringTable.BlankText())
                        Case .GetColumn39.Index
                            ' Val reads the leading number, or 0 for empty or non-numeric text,
                            ' and the sign is dropped. The total is recomputed right away so the
                            ' label follows each amount edit.
                            .GetGrid13.CurrentCell.Value = Math.Abs(Val(.GetGrid13.CurrentCell.Value))
                            Call .UpdateTotal()
                    End Select

                    ' On a failed date check the cell is cleared, and the error keystrokes are
                    ' sent, followed by AfterEditKeys below.
                    If message.Trim <> StringTable.BlankText() Then
                        MsgBox(message, vbOKOnly + vbCritical)
                        .GetGrid13.CurrentCell.Value = StringTable.BlankText()
                        My.Computer.Keyboard.SendKeys(StringTable.ErrorKeys())
                    ElseIf e.ColumnIndex = .GetColumn42.Index Then
                        ' Only when GetColumn42 is finished on the second-to-last row, and that
                        ' row holds a full 10-character date, is a new row appended and the date
                        ' copied into it.
                        If e.RowIndex = .GetGrid13.RowCount - 2 Then
                            If Len(.GetGrid13.Item(.GetColumn36.Name, e.RowIndex).Value) = 10 Then
                                .GetGrid13.Rows.Add(1)
                                .GetGrid13.Item(.GetColumn36.Name, e.RowIndex + 1).Value = .GetGrid13.Item(.GetColumn36.Name, e.RowIndex).Value

                                If .Mode = BalanceTools.Choice02 Then
                                    Try
                                        ' In Choice02 mode the GetColumn37 value is carried
                                        ' forward as previous + 1, padded with '0' to the previous
                                        ' value's length. For example, "0041" becomes 42, padded
                                        ' to four characters. A non-numeric value throws, and the
                                        ' Catch leaves the new cell empty.
                                        .GetGrid13.Item(.GetColumn37.Name, e.RowIndex + 1).Value = DataHelpers.PadNumber(.GetGrid13.Item(.GetColumn37.Name, e.RowIndex).Value + 1, Len(.GetGrid13.Item(.GetColumn37.Name, e.RowIndex).Value), "0"c)
                                    Catch
                                    End Try
                                End If
                            End If
                        End If

                        My.Computer.Keyboard.SendKeys(StringTable.NewRowKeys())
                    Else
                        My.Computer.Keyboard.SendKeys(StringTable.NextCellKeys())
                    End If
                    ' Sent on every path through the Try, after the branch-specific keystrokes.
                    My.Computer.Keyboard.SendKeys(StringTable.AfterEditKeys())
                Catch ex As Exception
                    MsgBox(Err.Description)
                End Try
            End If
        End With
    End Sub


    ''' <summary>
    ''' Sums GetColumn39 over rows 0 to RowCount - 2, leaving out the grid's final row, and writes
    ''' the sum to GetLabel11. With no rows the loop does not run and the label shows 0. Any error
    ''' leaves the label unchanged.
    ''' </summary>
    Private Sub UpdateTotal()
        With Me
            Try
                Dim total As Double = 0
                For i As Integer = 0 To .GetGrid13.RowCount - 2
                    total += Val(.GetGrid13.Item(.GetColumn39.Name, i).Value)
                Next
                .GetLabel11.Text = total
            Catch
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Reloads GetGrid15 using the same four-way query choice as FilterByCategory, so the two must
    ''' be changed together. Flags are tried in order: UseYearFilter, UseSharedYearFilter,
    ''' UseSharedTable, then the default. The year-filtered variants splice Choice29 and Choice38
    ''' into the query.
    ''' </summary>
    Private Sub RefreshRecords(sender As Object, e As EventArgs)
        With Me
            ' A non-blank _filterPrefix selects the filtered query text, with the prefix inserted
            ' between the fixed parts.
            If ._filterPrefix <> StringTable.BlankText() Then
                If DataHelpers.UseYearFilter Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1930() & ._filterPrefix & StringTable.LazyString1931() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.LazyString1932(), .GetGrid15)
                ElseIf DataHelpers.UseSharedYearFilter Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1933() & ._filterPrefix & StringTable.LazyString1931() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.LazyString1932(), .GetGrid15)
                ElseIf DataHelpers.UseSharedTable Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1933() & ._filterPrefix & StringTable.LazyString1934(), .GetGrid15)
                Else
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1935() & ._filterPrefix & StringTable.LazyString1934(), .GetGrid15)
                End If
            Else
                If DataHelpers.UseYearFilter Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), .GetGrid15)
                ElseIf DataHelpers.UseSharedYearFilter Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1024() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), .GetGrid15)
                ElseIf DataHelpers.UseSharedTable Then
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1025(), .GetGrid15)
                Else
                    DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), .GetGrid15)
                End If
            End If
        End With
    End Sub

    Private Sub FilterByCategory(sender As Object, e As EventArgs)
        With Me
            Try
                ' Index 0 means no category, which clears the filter. Otherwise every
                ' GetString1059 in the combo text is doubled before the text is wrapped into the
                ' prefix, and the prefix ends with that string.
                If .GetComboBox22.SelectedIndex > 0 Then
                    ._filterPrefix = StringTable.FilterPrefixText() & .GetComboBox22.Text.Replace(StringTable.GetString1059(), StringTable.GetString1059() & StringTable.GetString1059()) & StringTable.GetString1059()
                Else
                    ._filterPrefix = StringTable.BlankText()
                End If
                ' Same query selection as RefreshRecords, run at once so the list reflects the new
                ' choice. Any failure is swallowed and leaves the grid as it was.
                If ._filterPrefix <> StringTable.BlankText() Then
                    If DataHelpers.UseYearFilter Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1930() & ._filterPrefix & StringTable.LazyString1931() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.LazyString1932(), .GetGrid15)
                    ElseIf DataHelpers.UseSharedYearFilter Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1933() & ._filterPrefix & StringTable.LazyString1931() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.LazyString1932(), .GetGrid15)
                    ElseIf DataHelpers.UseSharedTable Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1933() & ._filterPrefix & StringTable.LazyString1934(), .GetGrid15)
                    Else
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.LazyString1935() & ._filterPrefix & StringTable.LazyString1934(), .GetGrid15)
                    End If
                Else
                    If DataHelpers.UseYearFilter Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1021() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), .GetGrid15)
                    ElseIf DataHelpers.UseSharedYearFilter Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1024() & BalanceTools.Choice29 & StringTable.GetString1022() & BalanceTools.Choice38 & StringTable.GetString1023(), .GetGrid15)
                    ElseIf DataHelpers.UseSharedTable Then
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1025(), .GetGrid15)
                    Else
                        DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.GetString1026(), .GetGrid15)
                    End If
                End If
            Catch
            End Try
        End With
    End Sub

    Private Sub OnGridKeyDown(sender As Object, e As KeyEventArgs)
        With Me
            Try
                ' Handled stops the grid's own Return processing, so only HandleCellSelect reacts.
                ' F4 deletes the row and F8 opens the text editor panel. Errors from any of them
                ' are shown in a message box.
                If e.KeyCode = Keys.Return Or e.KeyCode = Keys.F3 Then
                    e.Handled = True
                    Call .HandleCellSelect(sender, e)
                ElseIf e.KeyCode = Keys.F4 Then
                    Call .DeleteCurrentRow(sender, e)
                ElseIf e.KeyCode = Keys.F8 Then
                    Call .ShowCellEditor(sender, e)
                End If
            Catch
                MsgBox(Err.Description)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Hides GetPanel5, re-enables ContentPanel, shows GetButton5 again and returns focus to
    ''' PartyGrid.
    ''' </summary>
    Private Sub CancelEdit2(sender As Object, e As EventArgs)
        With Me
            .GetPanel5.Visible = False
            .ContentPanel.Enabled = True
            .GetButton5.Visible = True
            .PartyGrid.Focus()
        End With
    End Sub


    Private Sub OpenNewRecord(sender As Object, e As EventArgs)
        With Me
            ' When no category is chosen, GroupId is not assigned, so AccountForm keeps whatever
            ' value it already held.
            My.Forms.AccountForm.IsAddMode = False
            My.Forms.AccountForm.IsEditMode = True
            If .GetComboBox22.SelectedIndex > 0 Then
                My.Forms.AccountForm.GroupId = .GetComboBox22.SelectedIndex
            End If
            My.Forms.AccountForm.Show()
        End With
    End Sub


    Private Sub EditSelectedRecord(sender As Object, e As EventArgs)
        With Me
            ' Without a current row nothing opens. RecordId comes from GetColumn9 and GroupId from
            ' GetColumn3 of that row.
            If Not IsNothing(.GetGrid15.CurrentRow) Then
                My.Forms.AccountForm.IsAddMode = False
                My.Forms.AccountForm.IsEditMode = True
                My.Forms.AccountForm.RecordId = .GetGrid15.CurrentRow.Cells(.GetColumn9.Name).Value
                My.Forms.AccountForm.GroupId = .GetGrid15.CurrentRow.Cells(.GetColumn3.Name).Value
                My.Forms.AccountForm.Show()
            End If
        End With
    End Sub


    Private Sub ShowCellEditor(sender As Object, e As EventArgs)
        With Me
            ' Line breaks are swapped for CachedText1528 for display in GetTextBox1.
            ' CommitCellEdit swaps them back, so the two replacements must stay mirror images.
            If .GetGrid13.CurrentCell.Value <> StringTable.BlankText() Then
                .GetTextBox1.Text = .GetGrid13.CurrentCell.Value.Replace(StringTable.LineBreakText(), StringTable.CachedText1528())
            Else
                .GetTextBox1.Text = StringTable.BlankText()
            End If
            .GetPanel12.Visible = True
            .GetPanel12.BringToFront()
            .GetTextBox1.Focus()
        End With
    End Sub


    Private Sub CommitCellEdit(sender As Object, e As EventArgs)
        With Me
            .GetPanel12.Visible = False
            ' Writes the edited text back into whichever cell is current at the time, so the
            ' grid's current cell should not change while GetPanel12 is open.
            .GetPanel5.Enabled = True
            .GetGrid13.CurrentCell.Value = .GetTextBox1.Text.Replace(StringTable.CachedText1528(), StringTable.LineBreakText())
            .GetGrid13.Focus()
        End With
    End Sub


    Private Sub SaveNewEntry(sender As Object, e As EventArgs)
        With Me
            ' Runs only in shared-table or shared-year mode, and only after the user confirms. An
            ' empty file name shows a message and writes nothing.
            If DataHelpers.UseSharedTable Or DataHelpers.UseSharedYearFilter Then
                Dim itemName As String = .GetLabelNine.Text.Trim
                Dim fileName As String = .PrimaryFileTextBox.Text.Trim
                If fileName <> StringTable.BlankText() Then
                    If MsgBox(StringTable.LazyString1936() & itemName & StringTable.LazyString1937() & fileName & StringTable.LazyString1938(), vbYesNo, StringTable.LazyString1939()) = vbYes Then
                        ' The file name is the trimmed PrimaryFileTextBox text, and the fixed
                        ' argument 2019 is passed through as given.
                        Call StatusFiles.WriteStatusFile(fileName, 2019)
                    End If
                Else
                    MsgBox(StringTable.LazyString1940(), vbOKOnly)
                End If
            End If
        End With
    End Sub

    Private Sub SaveEntryFromBox(sender As Object, e As EventArgs)
        With Me
            ' Mirrors SaveNewEntry, but takes SecondaryFileTextBox and calls
            ' WriteSecondaryStatusFile.
            If DataHelpers.UseSharedTable Or DataHelpers.UseSharedYearFilter Then
                Dim itemName As String = .GetLabelNine.Text.Trim
                Dim fileName As String = .SecondaryFileTextBox.Text.Trim
                If fileName <> StringTable.BlankText() Then
                    If MsgBox(StringTable.LazyString1941() & itemName & StringTable.LazyString1937() & fileName & StringTable.LazyString1938(), vbYesNo, StringTable.LazyString1942()) = vbYes Then
                        Call StatusFiles.WriteSecondaryStatusFile(fileName, 2019)
                    End If
                Else
                    MsgBox(StringTable.LazyString1943(), vbOKOnly)
                End If
            End If
        End With
    End Sub


    Private Sub SaveEditedItem(sender As Object, e As EventArgs)
        With Me
            If DataHelpers.UseSharedTable Or DataHelpers.UseSharedYearFilter Then
                ' Takes its path and item name from the _exportPath and _itemName fields rather
                ' than from text boxes. It reuses SaveNewEntry's empty-name message.
                If ._exportPath <> StringTable.BlankText() Then
                    If MsgBox(StringTable.LazyString1944() & ._itemName & StringTable.LazyString1937() & ._exportPath & StringTable.LazyString1938(), vbYesNo) = vbYes Then
                        Call StatusFiles.WriteStatusFile(._exportPath, 2019)
                    End If
                Else
                    MsgBox(StringTable.LazyString1940(), vbOKOnly)
                End If
            End If
        End With
    End Sub


    Private Sub OpenDetailFromBox(sender As Object, e As EventArgs)
        With Me
            ' Shows LedgerForm before setting its party fields. Since ShowLedger runs last, it
            ' still sees the name, code, number and search text set here.
            My.Forms.LedgerForm.ReportMode = My.Forms.LedgerForm.PartyMode
            My.Forms.LedgerForm.Show()
            My.Forms.LedgerForm.PartyNameTextBox.Text = .GetTextBox2.Text
            My.Forms.LedgerForm.PartyCode = .CurrentCode
            My.Forms.LedgerForm.PartyNumber = .CurrentNumber
            My.Forms.LedgerForm.PartySearchBox.Text = .GetTextBox2.Text.ToString.Trim
            Call My.Forms.LedgerForm.ShowLedger(sender, e)
        End With
    End Sub


    Private Sub OpenDetailFromGrid(sender As Object, e As EventArgs)
        With Me
            Try
                If Not IsNothing(.PartyGrid.CurrentRow) Then
                    My.Forms.LedgerForm.ReportMode = My.Forms.LedgerForm.PartyMode
                    ' All four values come from the PartyGrid current row: the name and search
                    ' text from GetRankColumn, the code from GetDgPARTYID and the number from
                    ' GetCapacityColumn. Any failure is swallowed and nothing opens.
                    My.Forms.LedgerForm.PartyNameTextBox.Text = .PartyGrid.Rows(.PartyGrid.CurrentRow.Index).Cells(.GetRankColumn.Name).Value
                    My.Forms.LedgerForm.PartyCode = .PartyGrid.Rows(.PartyGrid.CurrentRow.Index).Cells(.GetDgPARTYID.Name).Value
                    My.Forms.LedgerForm.PartyNumber = .PartyGrid.Rows(.PartyGrid.CurrentRow.Index).Cells(.GetCapacityColumn.Name).Value
                    My.Forms.LedgerForm.PartySearchBox.Text = .PartyGrid.Rows(.PartyGrid.CurrentRow.Index).Cells(.GetRankColumn.Name).Value
                    My.Forms.LedgerForm.Show()
                    Call My.Forms.LedgerForm.ShowLedger(sender, e)
                End If
            Catch
            End Try
        End With
    End Sub


    Private Sub DeleteCurrentRow(sender As Object, e As EventArgs)
        With Me
            Try
                ' The grid is never reduced below one row. After a confirmed removal of the
                ' current row, the total is recomputed so GetLabel11 stays in step.
                If .GetGrid13.RowCount > 1 Then
                    If MsgBox(StringTable.LazyString1945(), vbYesNo) = vbYes Then
                        .GetGrid13.Rows.RemoveAt(.GetGrid13.CurrentRow.Index)
                        Call .UpdateTotal()
                    End If
                End If
            Catch
            End Try
        End With
    End Sub

End Class
End Namespace
