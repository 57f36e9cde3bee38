' Opens the entry panel for a new record, opens the selected grid row for editing, and writes the
' amount lines and statuses for a saved batch, all as part of EntryForm2. AddRecordClick checks
' the row limit and add permission for the current ViewMode, then shows EntryPanel, clears the
' edit state and input controls, and proposes a date and a next number. EditRecordClick checks
' edit permission, that a row is selected, the month lock in ScoreGrid and the row's flag, then
' loads the row through LoadSelectedRecord(-1) with IsEditMode set. SaveRecords acts on the
' current grid row and BatchNumber, and in Choice02 mode it also handles the batches linked to it.
' The methods share form state such as ViewMode, BatchNumber, CurrentId, LastSavedId, IsEditMode,
' _autoAdvance and SelectedRow/SelectedColumn, which they set for code that runs after them.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App

    Partial Public Class EntryForm2
        Inherits Form

#Region "SUBS"

        ''' <summary>
        ''' Handles the add request and leaves the form in add mode with defaults filled in. Every
        ''' failure is shown in a message box instead of being thrown.
        ''' </summary>
        Private Sub AddRecordClick(ByVal sender As Object, ByVal e As EventArgs)
            If DataHelpers.RowLimitEnabled = True Then
                ' The comparison is strict, so adding is still allowed when the total equals the
                ' limit. With a limit of 100, a total of 100 proceeds and a total of 101 is
                ' refused.
                If RowTotal > DataHelpers.RowLimit Then
                    MsgBox(StringTable.LazyString2171(), MsgBoxStyle.Information)
                    EntryGrid.Focus()
                    Exit Sub
                End If
            End If
            Try
                ' Refuses the add only when the current mode's add flag is false. A ViewMode other
                ' than Choice01 or Choice02 is never refused here.
                If (ViewMode = BalanceTools.Choice01 _
                    And DataHelpers.CanAddFirst = False) Or (ViewMode = BalanceTools.Choice02 And DataHelpers.CanAddSecond = False) Then
                    MsgBox(StringTable.LazyString2172(), MsgBoxStyle.Information, StringTable.CachedText1229())
                    EntryGrid.Focus()
                    Exit Sub
                End If

                _editPanelToggled = False

                GetStylishButtonThree.Visible = False
                HelpLabel.Text = StringTable.CachedText1221()

                If EntryPanel.Visible = False Then

                    EntryPanel.Visible = True
                    EntryPanel.BringToFront()

                End If
                DetailsPanel.Visible = False
                GetPanelItem37.Visible = True
                PrimaryStylishButton.Visible = True

                _autoAdvance = False

                DataHelpers.AttachPanel(Me, EntryPanel)
                DataHelpers.AttachPanel(Me, DetailsPanel)

                GetImageItem18.Visible = False
                GetImageItem17.Visible = False
                GetImageItem19.Visible = False
                GetImageItem21.Visible = False
                GetImageItem22.Visible = False
                GetImageItem24.Visible = False
                GetImageItem26.Visible = False
                GetImageItem25.Visible = False

                GetLabelItem11.Text = StringTable.CachedText1201()

                DataHelpers.AttachPanel(Me, GetMainPanel2)

                ' Choice02 keeps LastSavedId. Every other mode clears it.
                If ViewMode = BalanceTools.Choice02 Then
                    CurrentId = LastSavedId
                Else
                    LastSavedId = 0

                End If

                NoteTextBox.Enabled = True

                GetOptionARadio.Checked = True
                GetDetailPanel.Enabled = True

                If ClosingSubForm = False Then
                    ' RowCount is one past the last row index, so a grid with 5 rows gives
                    ' SelectedRow 5, the position of a row not yet added. The column is the
                    ' barcode column.
                    SelectedRow = EntryGrid.RowCount
                    SelectedColumn = EntryGrid.Columns(GetBarcodeColumn.Name).Index
                End If
                TargetId = DataHelpers.TargetObject(DataHelpers.IdKey)

                BatchNumber = 0
                CurrentId = 0
                CurrentCount = 0
                ' This date is only a first default. The block below replaces it with
                ' LastEnteredDate when that value is not blank.
                DatePicker.SetDateInShowFormat(DataHelpers.TodayDate, False)

                ItemList.Enabled = False

                ' IsEditMode false, together with BatchNumber and CurrentId at 0, marks the panel
                ' as holding a new record.
                IsEditMode = False

                GetFourthRadioButton.Checked = True

                ' Any failure while resetting defaults skips the rest of this block and shows a
                ' message. The panel still opens, and HasInserted and focus are still set.
                Try
                    GetMemoHelpBox.Text = StringTable.EmptyText()
                    GetFilterHelpBox.Text = StringTable.EmptyText()
                    GetCodeHelpBox.Text = StringTable.EmptyText()
                    GetPathHelpBox.Text = StringTable.EmptyText()
                    GetValueHelpBox.Text = StringTable.EmptyText()
                    GetNameHelpBox.Text = StringTable.EmptyText()
                    GetNameHelpBox2.Text = StringTable.EmptyText()
                    GetTextItem47.Text = StringTable.EmptyText()
                    GetTextItem46.Text = StringTable.EmptyText()
                    GetTextItem45.Text = StringTable.EmptyText()
                    GetTextItem44.Text = StringTable.EmptyText()
                    GetTextItem43.Text = StringTable.EmptyText()
                    GetTextItem42.Text = StringTable.EmptyText()
                    GetValueTextBox2.Text = StringTable.EmptyText()


                    ' These boxes are given the number 0, which shows as the text "0" rather than
                    ' as an empty box.
                    GetDescriptionTextBox.Text = 0
                    GetUnitTextBox.Text = 0
                    GetCountTextBox.Text = 0
                    GetSerialTextBox.Text = 0
                    GetRemarkTextBox.Text = 0
                    GetValueTextBox.Text = 0
                    GetAddressTextBox.Text = 0
                    GetNameTextBox2.Text = 0
                    GetCodeTextBox2.Text = 0
                    GetMemoTextBox.Text = 0
                    GetVendorTextBox.Text = 0
                    GetTotalTextBox.Text = 0
                    GetReferenceTextBox.Text = 0
                    GetOwnerTextBox.Text = 0
                    GetPathTextBox.Text = 0
                    GetPhoneTextBox.Text = 0
                    GetSecondTextBox.Text = 0
                    GetTagTextBox.Text = 0
                    GetReceiptTextBox.Text = 0
                    GetDateTextBox.Text = 0
                    GetLabelTextBox.Text = 0
                    GetSearchTextBox.Text = 0
                    GetEmailTextBox.Text = 0
                    GetLimitTextBox.Text = 0
                    GetRateTextBox.Text = 0
                    GetFilterTextBox.Text = 0
                    GetQuantityTextBox.Text = 0
                    GetAmountTextBox.Text = 0

                    GetFirstCheckBox.Checked = False
                    GetSecondCheckBox.Checked = False
                    ' SelectedIndex 0 throws when the combo box has no items, which jumps to the
                    ' message below and skips the remaining defaults.
                    GetFirstComboBox.SelectedIndex = 0
                    PreviousCount = 0

                    SavedCode = StringTable.EmptyText()
                    GetDatePicker.Text = StringTable.EmptyText()
                    ApplyStylishButton.Visible = False

                    ' Reads the id a second time with errors ignored, so a failure keeps the value
                    ' read before this block.
                    Try
                        TargetId = DataHelpers.TargetObject(DataHelpers.IdKey)
                    Catch
                    End Try

                    ' The reference label mirrors whatever text HelpBox produces for TargetId.
                    Me.HelpBox.SetHelpValue(TargetId)
                    ReferenceLabel.Text = Me.HelpBox.Text

                    ' When a date has already been entered, it is reused so that successive
                    ' entries keep the same date.
                    If LastEnteredDate.Trim() = StringTable.EmptyText() Then
                        DatePicker.SetDateInShowFormat(DataHelpers.TodayDate, False)
                    Else
                        DatePicker.Text = LastEnteredDate
                    End If


                    If ViewMode = BalanceTools.Choice01 Then
                        ' Val turns an empty or non-numeric query result into 0. The query text is
                        ' the stored string followed by the Choice01 value.
                        Dim llx As Integer = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, CStr(StringTable.LazyString2173() & BalanceTools.Choice01), True))
                        ' Proposes the larger of the stored number and the query result plus one.
                        ' With llx 41, a stored 10 gives 42 and a stored 50 gives 50. With llx 0
                        ' and a stored 7, the 7 is used, and with both at 0 the result is 1.
                        If llx = 0 And Val(DataHelpers.TargetObject(DataHelpers.NumberKey)) > 0 Then
                            AmountTextBox.Text = DataHelpers.TargetObject(DataHelpers.NumberKey)
                        Else
                            If Val(DataHelpers.TargetObject(DataHelpers.NumberKey)) > (llx + 1) Then
                                AmountTextBox.Text = DataHelpers.TargetObject(DataHelpers.NumberKey)
                            Else
                                AmountTextBox.Text = (llx + 1)
                            End If
                        End If
                    End If

                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
                End Try


                HasInserted = False


                DatePicker.Focus()
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End Sub

        ''' <summary>
        ''' Handles the edit request for the grid's current row. Each refusal shows a message and
        ''' returns without changing the panel.
        ''' </summary>
        Private Sub EditRecordClick(ByVal sender As Object, ByVal e As EventArgs)
            ' Same permission rule as for adding, using the edit flags. Modes other than Choice01
            ' and Choice02 are never refused here.
            If (ViewMode = BalanceTools.Choice01 _
                    And DataHelpers.CanEditFirst = False) Or (ViewMode = BalanceTools.Choice02 And DataHelpers.CanEditSecond = False) Then
                MsgBox(StringTable.LazyString2174(), MsgBoxStyle.Information, StringTable.CachedText1229())
                EntryGrid.Focus()
                Exit Sub
            End If

            If EntryGrid.CurrentRow Is Nothing Then
                EntryGrid.Focus()
                Exit Sub
            End If
            ' A month is parsed from the row's barcode cell. A ScoreGrid value of 1 blocks the
            ' edit, read from column 4 in Choice01 and column 3 in Choice02. For example, month 3
            ' in Choice02 reads ScoreGrid(3, 3). Results outside 1 to 12 skip this check.
            Dim monthIndex As Integer = DateHelper.ParseMonth(EntryGrid.CurrentRow.Cells(GetBarcodeColumn.Name).Value)
            If monthIndex >= 1 And monthIndex <= 12 Then
                If ViewMode = BalanceTools.Choice01 Then
                    If DataHelpers.ScoreGrid(monthIndex, 4) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf ViewMode = BalanceTools.Choice02 Then
                    If DataHelpers.ScoreGrid(monthIndex, 3) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If

            Try
                ' Only rows whose flag cell is below Choice03 can be opened. Any other row gets
                ' the critical message and focus goes back to the grid.
                If EntryGrid.CurrentRow.Cells(GetFlagColumn.Name).Value < BalanceTools.Choice03 Then

                    HelpLabel.Text = StringTable.CachedText1231()

                    DetailsPanel.Visible = False

                    PrimaryStylishButton.Visible = True
                    _autoAdvance = False
                    IsEditMode = True
                    ' Stores the cell position so that later code can return to it. The check is
                    ' needed because a row can be current without a current cell.
                    If (Not IsNothing(EntryGrid.CurrentCell)) Then
                        SelectedRow = EntryGrid.CurrentCell.RowIndex
                        SelectedColumn = EntryGrid.CurrentCell.ColumnIndex
                    End If

                    EntryPanel.BringToFront()
                    EntryPanel.Visible = True

                    GetPanelItem37.Visible = True

                    ItemList.Enabled = False
                    GetButtonItem27.Text = StringTable.CachedText1232()
                    Me.LoadSelectedRecord(-1)

                    If ViewMode = BalanceTools.Choice01 Then
                        ' Only Choice01 recalculates this button. Other modes leave it as it was,
                        ' and AddRecordClick hides it.
                        ApplyStylishButton.Visible = DataHelpers.EnableOptionA Or DataHelpers.EnableOptionB Or DataHelpers.EnableOptionC
                    End If
                    ' The detail panel is locked during an edit, whereas AddRecordClick enables
                    ' it.
                    GetDetailPanel.Enabled = False
                    DatePicker.Focus()


                Else
                    MsgBox(StringTable.CachedText1233(), MsgBoxStyle.Critical)
                    EntryGrid.Focus()
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try


        End Sub

        ''' <summary>
        ''' Writes the batch's lines only when BatchNumber is above 0. Otherwise it does nothing.
        ''' Ids and the amount come from the grid's current row, so a missing current row ends in
        ''' the error message.
        ''' </summary>
        Private Sub SaveRecords()
            Try
                If BatchNumber > 0 Then
                    Dim partyId As Integer = EntryGrid.CurrentRow.Cells(GetPartyIdColumn.Name).Value
                    Dim sizeId As Integer = EntryGrid.CurrentRow.Cells(GetSizeColumn.Name).Value
                    Dim bankId As Integer = EntryGrid.CurrentRow.Cells(GetBankColumn.Name).Value

                    ' ViewMode decides which id gets Choice13 and which gets BackupPrefix. In
                    ' Choice02 the party gets Choice13 and the bank gets BackupPrefix, and other
                    ' modes swap them. Both lines use the status cell as the amount.
                    If ViewMode = BalanceTools.Choice02 Then
                        BalanceTools.WriteAmountLine(partyId, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value))
                        BalanceTools.WriteAmountLine(bankId, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value))
                    Else
                        BalanceTools.WriteAmountLine(partyId, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value))
                        BalanceTools.WriteAmountLine(bankId, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value))
                    End If

                    ' The batch status is written only after both amount lines have been written
                    ' without error.
                    BalanceTools.WriteStatus(BalanceTools.Choice61, BatchNumber)
                    ' An error in the linked step is reported. The batch reversal and its status
                    ' written above stay in place.
                    Try
                        ' Only Choice02 has linked batches. Three scalar queries, each with
                        ' BatchNumber appended, give the two linked ids and a count. Nothing more
                        ' happens unless at least one id is above 0.
                        If ViewMode = BalanceTools.Choice02 Then

                            Dim linhgc As Integer
                            Dim linhgex As Integer
                            Dim linhcnt As Integer

                            linhgc = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyString2175() & BatchNumber, True)
                            linhgex = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyString2176() & BatchNumber, True)
                            linhcnt = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.LazyString2177() & BatchNumber, True)
                            If linhgc > 0 Or linhgex > 0 Then

                                Dim command As OleDbCommand
                                Dim Reader As OleDbDataReader

                                ' With a count of 2, only the first row for linhgc is read. Its
                                ' first id column gets Choice13 and its second gets BackupPrefix,
                                ' both with the same amount column.
                                If linhcnt = 2 Then
                                    command = New OleDbCommand(StringTable.CachedText1240() & linhgc, DataHelpers.Db.connectionString)

                                    Reader = command.ExecuteReader()
                                    Reader.Read()
                                    If Reader.HasRows = True Then
                                        BalanceTools.WriteAmountLine(CInt(Reader(StringTable.CachedString648())), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(Reader(StringTable.CachedString732())))
                                        BalanceTools.WriteAmountLine(CInt(Reader(StringTable.CachedText1241())), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(Reader(StringTable.CachedString732())))
                                    End If
                                    DataHelpers.CloseReader(command, Reader, Nothing)
                                ElseIf linhcnt = 1 Then
                                    command = New OleDbCommand(StringTable.CachedText1242() & linhgc & IIf(linhgex > 0, StringTable.CachedText1243() & linhgex, StringTable.EmptyText()), DataHelpers.Db.connectionString)
                                    Reader = command.ExecuteReader()
                                    Do While Reader.Read()
                                        BalanceTools.WriteAmountLine(CInt(Reader(StringTable.CachedString648())), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(Reader(StringTable.CachedString732())))
                                        BalanceTools.WriteAmountLine(CInt(Reader(StringTable.CachedText1241())), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(Reader(StringTable.CachedString732())))
                                    Loop
                                    DataHelpers.CloseReader(command, Reader, Nothing)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1244() & linhgc & IIf(linhgex > 0, StringTable.CachedText1243() & linhgex, StringTable.EmptyText()), True, True, StringTable.EmptyText())
                                End If

                                ' Counts other than 1 and 2 write no lines but still reach these
                                ' status writes and the final statement.
                                BalanceTools.WriteStatus(BalanceTools.Choice62, linhgc)
                                If linhgex > 0 Then
                                    BalanceTools.WriteStatus(BalanceTools.Choice62, linhgex)
                                End If
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1245() & linhgc & IIf(linhgex > 0, StringTable.CachedText1246() & linhgex, StringTable.EmptyText()), True, True, StringTable.EmptyText())

                            End If
                        End If

                    Catch
                        ' Rethrows the exception unchanged, so the outer handler shows it.
                        Throw
                    End Try
                End If
            Catch ex As Exception
                ' Earlier writes are not undone. Whatever completed before the error stays in
                ' place.
                MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LazyString2178())
            End Try
        End Sub

#End Region

    End Class

End Namespace
