' Event handlers and helpers for an entry form: they write change-log rows, switch between two
' panels, hand row or form values to preview, send and detail forms, and rebuild grid filters.
' SaveChangeLog resolves from and to accounts out of two lookup boxes, then inserts and updates a
' log row, posts an amount line and writes a ten-slot record through BalanceTools. Each filter
' handler stores one clause in a private field (_bankCode, _areaCode, _cityCode, _chequeNo,
' _detailFive, _filterFourth) and then calls ReloadGrid. Filter handlers do nothing unless
' FilterEnabled is set, so their fields can be filled before filtering is turned on.
Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    ''' <summary>
    ''' Writes one change-log entry for a transfer between the accounts chosen in the two lookup
    ''' boxes. It returns -1 after showing an error; on every other path it reaches End Function and
    ''' so returns Integer's default, 0. The side argument decides direction: if it equals
    ''' BalanceTools.BackupPrefix, firstBox is the source and secondBox the target, otherwise the
    ''' two are swapped.
    ''' </summary>
    Private Function SaveChangeLog(firstBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, secondBox As mySWTOOL.melraRel.MyHelpTextBox.MyHelpBox, amount As Double, refId As Integer, side As Integer, voucherNo As Integer) As Integer
        Try
            ' Nothing is written unless the second box has non-blank text and the amount is
            ' positive. Because VB's And does not short-circuit, both tests are always evaluated.
            If CType(secondBox, TextBox).Text.Trim <> StringTable.EmptyText And amount > 0 Then
                Dim logId As Integer = 0
                Dim fromAccountId As Integer = 0
                Dim fromGroupId As Integer = 0
                Dim fromName As String = StringTable.EmptyText
                Dim fromCode As String = StringTable.EmptyText
                Dim toAccountId As Integer = 0
                Dim toGroupId As Integer = 0
                Dim toName As String = StringTable.EmptyText
                Dim toCode As String = StringTable.EmptyText
                If side = BalanceTools.BackupPrefix Then
                    fromName = CType(firstBox, TextBox).Text
                    ' HelpValues(1) is used as the account code. Group and account ids are taken
                    ' from the last two slots, counted from DbFieldNames.Length: with five field
                    ' names they are HelpValues(3) and HelpValues(4). CInt throws if those slots
                    ' are not numeric, and the Catch below reports the error.
                    fromCode = firstBox.HelpValues(1)
                    fromGroupId = CInt(firstBox.HelpValues(firstBox.DbFieldNames.Length - 2))
                    fromAccountId = CInt(firstBox.HelpValues(firstBox.DbFieldNames.Length - 1))

                    toName = CType(secondBox, TextBox).Text
                    toCode = secondBox.HelpValues(1)
                    toGroupId = CInt(secondBox.HelpValues(secondBox.DbFieldNames.Length - 2))
                    toAccountId = CInt(secondBox.HelpValues(secondBox.DbFieldNames.Length - 1))
                Else
                    fromName = CType(secondBox, TextBox).Text
                    fromCode = secondBox.HelpValues(1)
                    fromGroupId = CInt(secondBox.HelpValues(secondBox.DbFieldNames.Length - 2))
                    fromAccountId = CInt(secondBox.HelpValues(secondBox.DbFieldNames.Length - 1))

                    toName = CType(firstBox, TextBox).Text
                    toCode = firstBox.HelpValues(1)
                    toGroupId = CInt(firstBox.HelpValues(firstBox.DbFieldNames.Length - 2))
                    toAccountId = CInt(firstBox.HelpValues(firstBox.DbFieldNames.Length - 1))
                End If
                ' The new log id comes from GetNextId, called with the log id query and -1. The
                ' same id then keys both the insert and the later update.
                logId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.LogIdQuery, -1)
                ' The row is created first with only its id and refId. The following statement
                ' fills in date, voucher, accounts, groups, amount, names, codes and remarks
                ' against that id, so the two statements must run in this order.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LogInsertStart & logId & StringTable.GetString1076 & refId & StringTable.QueryClose, True, True, StringTable.GetString1077 & logId)
                ' Every text value goes through ToSqlLiteral, which doubles single quotes so that
                ' names or remarks containing apostrophes stay inside their string literals.
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LogUpdateStart & logId & StringTable.LogUpdatePart1 & logId & StringTable.LogUpdatePart2 & EntryDateBox.SetDateInSaveFormat & StringTable.LogUpdatePart3 & voucherNo & StringTable.LogUpdatePart4 & toAccountId & StringTable.LogUpdatePart5 & fromAccountId & StringTable.LogUpdatePart6 & fromGroupId & StringTable.LogUpdatePart7 & toGroupId &
                                  StringTable.GetString1092 & amount & StringTable.LogUpdatePart8 & ToSqlLiteral(fromName) & StringTable.LogUpdatePart9 & ToSqlLiteral(fromCode) & StringTable.LogUpdatePart10 & ToSqlLiteral(toName) & StringTable.LogUpdatePart11 & ToSqlLiteral(toCode) & StringTable.LogUpdatePart12 & ToSqlLiteral(CType(RemarksBox, TextBox).Text.Trim) & StringTable.GetString1107 & logId, True, True, StringTable.EmptyText)
                ' The amount line is posted against the target account when side is BackupPrefix,
                ' and against the source account with Choice13 otherwise.
                If side = BalanceTools.BackupPrefix Then
                    BalanceTools.WriteAmountLine(toAccountId, BalanceTools.BackupPrefix, BalanceTools.Choice11, amount)
                Else
                    BalanceTools.WriteAmountLine(fromAccountId, BalanceTools.Choice13, BalanceTools.Choice11, amount)
                End If
                Dim record As Object = Nothing
                ' Object(9) allocates ten slots, indices 0 to 9. Only the slots named by the
                ' BalanceTools column constants are filled; the rest stay Nothing.
                record = New Object(9) {}
                record(BalanceTools.AccountColumn) = EntryDateBox.SetDateInSaveFormat
                record(BalanceTools.CategoryColumn) = StringTable.EmptyText
                record(BalanceTools.Choice56) = fromAccountId
                record(BalanceTools.AmountColumn) = amount
                record(BalanceTools.Choice55) = voucherNo
                record(BalanceTools.Choice53) = toAccountId
                record(BalanceTools.Choice57) = CType(RemarksBox, TextBox).Text.Trim
                record(BalanceTools.Choice59) = refId
                BalanceTools.WriteRecord(record, False, BalanceTools.Choice62)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Doubles each single quote, for example it's becomes it''s. Nothing is returned unchanged
    ''' instead of throwing.
    ''' </summary>
    Private Shared Function ToSqlLiteral(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Swaps back from PanelOne to DetailsPanel. ApplyQuantityClick does the reverse swap, so the
    ''' two handlers toggle between the same pair of panels.
    ''' </summary>
    Private Sub ReturnToListClick(sender As Object, e As EventArgs)
        PanelOne.Visible = False
        DetailsPanel.Visible = True
        DetailsPanel.BringToFront()
        OptionCheck.Focus()
    End Sub

    Private Sub ApplyQuantityClick(sender As Object, e As EventArgs)
        ' An empty amount (0) takes the modified value silently. A different non-zero amount is
        ' replaced only if the user answers Yes. Equal values leave it untouched.
        If AmountTextbox.Value = 0 Then
            CType(AmountTextbox, TextBox).Text = ModifiedTextbox.Value
        ElseIf ModifiedTextbox.Value <> AmountTextbox.Value Then
            If MsgBox(StringTable.AmountPromptStart & ModifiedTextbox.Value & StringTable.AmountPromptEnd, MsgBoxStyle.YesNo) = vbYes Then CType(AmountTextbox, TextBox).Text = ModifiedTextbox.Value
        End If
        DetailsPanel.Visible = False
        PanelOne.Visible = True
        PanelOne.BringToFront()
        CType(AmountTextbox, TextBox).Focus()
    End Sub


    Private Sub OpenDetailClick(sender As Object, e As EventArgs)
        ' A page index is allocated only the first time, while it is still 0; later clicks reuse
        ' the same index. The detail form receives it before Show so it opens on that page.
        If _pageIndex = 0 Then _pageIndex = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.PageIdQuery, -1)
        Me.Hide()
        Forms2.MainForm.DetailForm.PageIndex = _pageIndex
        Forms2.MainForm.DetailForm.Show()
    End Sub


    ''' <summary>
    ''' Opens its own OleDb connection, built from the data folder, the database path part and
    ''' StatusFiles.TitleText, and fills the two lookup combos from it. The empty Catch hides every
    ''' failure, so on error the combos simply stay unfilled and no message appears.
    ''' </summary>
    Public Sub LoadLookupLists()
        Try
            Dim accessor As DataHelpers.DataAccessor = Nothing
            accessor.connectionString = New OleDb.OleDbConnection(StringTable.GetString1037 & DataHelpers.DataFolder & StringTable.DatabasePathPart & StatusFiles.TitleText & StringTable.ConnectionStringEnd)
            accessor.connectionString.Open()
            DataHelpers.FillComboBox(accessor.connectionString, StringTable.FirstListQuery, ComboSelect, False)
            DataHelpers.FillComboBox(accessor.connectionString, StringTable.SecondListQuery, LookupCombo, False)
            accessor.CloseConnection(accessor)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' When the lookup check is cleared, the selection is reset to -1 before the combo is disabled,
    ''' so a hidden earlier choice is not carried into later use.
    ''' </summary>
    Private Sub ToggleComboEnabled(sender As Object, e As EventArgs)
        If LookupCheck.Checked Then
            CType(LookupCombo, Control).Enabled = True
        Else
            CType(LookupCombo, ComboBox).SelectedIndex = -1
            CType(LookupCombo, Control).Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Counts grid rows whose check column value is True. It shows the count in HintLabel, and
    ''' Update repaints the label at once instead of waiting for the message loop; the count is also
    ''' returned.
    ''' </summary>
    Private Function CountCheckedRows() As Integer
        Dim count As Integer = 0
        Dim rowIndex As Integer = 0
        For rowIndex = 0 To EntryGrid.RowCount - 1
            If EntryGrid.Item(StringTable.CachedString701, rowIndex).Value = True Then count += 1
        Next
        HintLabel.Text = count
        HintLabel.Update()
        Return count
    End Function

    ''' <summary>
    ''' Needs a current row. The form is disabled before PreviewForm opens, and the row's cells are
    ''' copied into PreviewForm's properties before Show.
    ''' </summary>
    Private Sub EditRecordClick(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            Me.Enabled = False
            Forms2.MainForm.PreviewForm.CallerName = StringTable.DetailCallerName
            Forms2.MainForm.PreviewForm.ItemText = EntryGrid.CurrentRow.Cells(RankColumn.Name).Value
            Forms2.MainForm.PreviewForm.TotalText = EntryGrid.CurrentRow.Cells(TotalColumn.Name).Value
            Forms2.MainForm.PreviewForm.DateText = EntryGrid.CurrentRow.Cells(OwnerColumn.Name).Value
            Forms2.MainForm.PreviewForm.Amount = EntryGrid.CurrentRow.Cells(LevelColumn.Name).Value
            Forms2.MainForm.PreviewForm.PartyId = EntryGrid.CurrentRow.Cells(DgPARTYID.Name).Value
            Forms2.MainForm.PreviewForm.BankId = EntryGrid.CurrentRow.Cells(DgBANK.Name).Value
            Forms2.MainForm.PreviewForm.EntryId = EntryGrid.CurrentRow.Cells(OffsetColumn.Name).Value
            Forms2.MainForm.PreviewForm.Show()
        End If
    End Sub


    Private Sub SaveTextChanged(sender As Object, e As EventArgs)
        ' The search filter is rebuilt only while filtering is enabled and SearchCheck is ticked.
        ' Empty text leaves the previous _filterFourth in place without reloading.
        If FilterEnabled And SearchCheck.Checked Then
            If CType(TextBox3, TextBox).Text <> StringTable.EmptyText Then
                Try
                    ' A filter that combines the typed text with CurrentCode is tried first. If
                    ' building it throws, the Catch falls back to a text-only filter.
                    _filterFourth = StringTable.CodeFilterStart & ToSqlLiteral(CType(TextBox3, TextBox).Text) & StringTable.CodeFilterMiddle & CurrentCode & StringTable.QueryClose
                Catch
                    _filterFourth = StringTable.TextFilterStart & ToSqlLiteral(CType(TextBox3, TextBox).Text) & StringTable.GetString1059
                End Try
                ReloadGrid()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Ticking AllCheck drops the text search: it disables the search box and its button, clears
    ''' both the text and _filterFourth, and reloads the grid without that clause.
    ''' </summary>
    Private Sub ClearDetailsChecked(sender As Object, e As EventArgs)
        If FilterEnabled Then
            If AllCheck.Checked Then
                CType(TextBox3, Control).Enabled = False
                CType(StylishButton8, Control).Enabled = False
                CType(TextBox3, TextBox).Text = StringTable.EmptyText()
                _filterFourth = StringTable.EmptyText()
                ReloadGrid()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only enables the search controls; the filter is applied later, when the text changes.
    ''' </summary>
    Private Sub EnableDetailsChecked(sender As Object, e As EventArgs)
        If SearchCheck.Checked Then
            CType(TextBox3, Control).Enabled = True
            CType(StylishButton8, Control).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Index 0 clears the bank clause. Indices 13 to 16 use fixed clauses, and every other index
    ''' gets the prefix plus MapColumnIndex's result for it. Any exception is swallowed and the grid
    ''' is then not reloaded.
    ''' </summary>
    Private Sub DetailOneChanged(sender As Object, e As EventArgs)
        Try
            If FilterEnabled Then
                If BankFilterCombo.SelectedIndex > 0 Then
                    If BankFilterCombo.SelectedIndex = 13 Then
                        _bankCode = StringTable.BankFilter13
                    ElseIf BankFilterCombo.SelectedIndex = 14 Then
                        _bankCode = StringTable.BankFilter14
                    ElseIf BankFilterCombo.SelectedIndex = 15 Then
                        _bankCode = StringTable.BankFilter15
                    ElseIf BankFilterCombo.SelectedIndex = 16 Then
                        _bankCode = StringTable.BankFilter16
                    Else
                        _bankCode = StringTable.BankFilterPrefix & DataHelpers.MapColumnIndex(BankFilterCombo.SelectedIndex, StringTable.EmptyText)
                    End If
                Else
                    _bankCode = StringTable.EmptyText()
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub DetailTwoChanged(sender As Object, e As EventArgs)
        Try
            If FilterEnabled Then
                ' The clause is reset first, so index 0 and any index above 2 both end with no
                ' area filter.
                _areaCode = StringTable.EmptyText()
                If AreaFilterCombo.SelectedIndex = 1 Then
                    _areaCode = StringTable.AreaFilter1
                ElseIf AreaFilterCombo.SelectedIndex = 2 Then
                    _areaCode = StringTable.AreaFilter2
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub DetailThreeChanged(sender As Object, e As EventArgs)
        Try
            If FilterEnabled Then
                ' Uses the same index scheme as the bank filter: 0 means none, 13 to 16 are fixed
                ' clauses, and all other indices go through MapColumnIndex.
                If CityFilterCombo.SelectedIndex > 0 Then
                    If CityFilterCombo.SelectedIndex = 13 Then
                        _cityCode = StringTable.CityFilter13
                    ElseIf CityFilterCombo.SelectedIndex = 14 Then
                        _cityCode = StringTable.CityFilter14
                    ElseIf CityFilterCombo.SelectedIndex = 15 Then
                        _cityCode = StringTable.CityFilter15
                    ElseIf CityFilterCombo.SelectedIndex = 16 Then
                        _cityCode = StringTable.CityFilter16
                    Else
                        _cityCode = StringTable.CityFilterPrefix & DataHelpers.MapColumnIndex(CityFilterCombo.SelectedIndex, StringTable.EmptyText)
                    End If
                Else
                    _cityCode = StringTable.EmptyText()
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub


    Private Sub SaveRecordClick(sender As Object, e As EventArgs)
        ' The grid is reloaded only on the first successful save, while HasPrinted is still False.
        ' The preview then gets the values currently on the form, not a grid row.
        If ValidateAndSave() Then
            If HasPrinted = False Then ReloadGrid()
            HasPrinted = True
            Me.Enabled = False
            Forms2.MainForm.PreviewForm.CallerName = StringTable.DetailCallerName
            Forms2.MainForm.PreviewForm.ItemText = CType(TextBox2, TextBox).Text
            Forms2.MainForm.PreviewForm.TotalText = CType(TotalTextBox, TextBox).Text
            Forms2.MainForm.PreviewForm.DateText = CType(EntryDateBox, MaskedTextBox).Text
            Forms2.MainForm.PreviewForm.Amount = CType(AmountTextbox, TextBox).Text
            Forms2.MainForm.PreviewForm.PartyId = CurrentCode
            Forms2.MainForm.PreviewForm.BankId = RecordId
            Forms2.MainForm.PreviewForm.EntryId = _pageIndex
            Forms2.MainForm.PreviewForm.Show()
        End If
    End Sub


    Private Sub SubmitRecordClick(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            ' Needs a selected grid row, plus either non-blank item text or a positive amount. Or
            ' evaluates both sides. Otherwise the user is told there is nothing to send.
            If CType(TextBox2, TextBox).Text.Trim <> StringTable.EmptyText Or AmountTextbox.Value > 0 Then
                Me.Enabled = False
                Forms2.MainForm.SendForm.CallerName = StringTable.DetailCallerName
                Forms2.MainForm.SendForm.ItemText = CType(TextBox2, TextBox).Text
                Forms2.MainForm.SendForm.TotalText = CType(TotalTextBox, TextBox).Text
                Forms2.MainForm.SendForm.DateText = CType(EntryDateBox, MaskedTextBox).Text
                Forms2.MainForm.SendForm.Amount = CType(AmountTextbox, TextBox).Text
                Forms2.MainForm.SendForm.PartyId = CurrentCode
                Forms2.MainForm.SendForm.BankId = RecordId
                Forms2.MainForm.SendForm.EntryId = _pageIndex
                Forms2.MainForm.SendForm.Show()
            Else
                MsgBox(StringTable.NothingToSendMessage, vbInformation)
            End If
        End If
    End Sub


    Private Sub DeleteRecordClick(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            ' Two separate confirmations are required, and DefaultButton2 makes No the default on
            ' both. The first one lists the row's total, owner, rank and level values.
            If MsgBox(StringTable.DeletePromptStart & EntryGrid.CurrentRow.Cells(TotalColumn.Name).Value & StringTable.CachedText1528 & StringTable.DeletePromptPart2 & EntryGrid.CurrentRow.Cells(OwnerColumn.Name).Value & StringTable.CachedText1528 & StringTable.DeletePromptPart3 & EntryGrid.CurrentRow.Cells(RankColumn.Name).Value &
                      StringTable.CachedText1528 & StringTable.DeletePromptPart4 & EntryGrid.CurrentRow.Cells(LevelColumn.Name).Value & StringTable.CachedText1528 & StringTable.CachedText1528 & StringTable.DeletePromptEnd, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.DeletePromptTitle) = vbYes Then

                If MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.DeleteConfirmTitle) = vbYes Then
                    ' _pageIndex is overwritten with the row's id, so the form's current page
                    ' changes to the deleted record.
                    _pageIndex = EntryGrid.CurrentRow.Cells(OffsetColumn.Name).Value
                    Dim recordType As String = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.CachedText1257 & _pageIndex, False)
                    Dim linkId As Integer
                    ' The record type picks which dependent row is removed. One type is deleted
                    ' directly by page index; any other is deleted by a linked id read first. Val
                    ' turns a non-numeric result into 0.
                    If recordType = StringTable.GetString1018 Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1258 & _pageIndex, False, True, StringTable.EmptyText)
                    Else
                        Dim linkedId As Integer = CInt(Val(DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.CachedText1259 & _pageIndex, False)))
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1260 & linkedId, False, True, StringTable.EmptyText)
                    End If
                    ' A second link id is read for this page and used by the next two statements,
                    ' before the page's own rows are deleted.
                    linkId = CInt(DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.CachedText1261 & _pageIndex, True))
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1262 & linkId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1263 & linkId, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DeleteQuery1 & _pageIndex, False, True, StringTable.EmptyText)
                    ' SaveCurrentRecord runs between DeleteQuery1 and DeleteQuery2, so this
                    ' ordering must be kept when changing the sequence.
                    SaveCurrentRecord()
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DeleteQuery2 & _pageIndex, True, True, StringTable.EmptyText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DeleteQuery3 & _pageIndex, False, True, StringTable.EmptyText)
                    ' The row stays in the grid and is only coloured coral to mark it as deleted.
                    EntryGrid.CurrentRow.Cells(TotalColumn.Name).Style.BackColor = Color.Coral
                End If
            End If
        End If
    End Sub


    Private Sub CountCheckedClick(sender As Object, e As EventArgs)
        CountCheckedRows()
    End Sub


    Private Sub ValidateAndSendClick(sender As Object, e As EventArgs)
        ' A trimmed date of exactly 10 characters that does not contain CachedText1435 is passed
        ' to the import as entered. Otherwise the import gets GetString1070 joined with
        ' DataHelpers.RunCounter. Totals are refreshed after either path.
        If CType(DateBox1, MaskedTextBox).Text.Trim.Length = 10 And CType(DateBox1, MaskedTextBox).Text.IndexOf(StringTable.CachedText1435) = -1 Then
            DataHelpers.ImportDatedRecords(CType(DateBox1, MaskedTextBox).Text)
        Else
            DataHelpers.ImportDatedRecords(StringTable.GetString1070 & DataHelpers.RunCounter)
        End If
        RefreshTotals()
    End Sub

    Private Sub DetailFourChanged(sender As Object, e As EventArgs)
        Try
            If FilterEnabled Then
                If ComboBox32.SelectedIndex > 0 Then
                    ' Arithmetic binds tighter than &, so the index is reduced before being
                    ' appended: index 3 gives the prefix followed by 2. Index 0 clears the cheque
                    ' clause.
                    _chequeNo = StringTable.ChequeFilterPrefix & ComboBox32.SelectedIndex - 1
                Else
                    _chequeNo = StringTable.EmptyText()
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub DetailFiveChanged(sender As Object, e As EventArgs)
        Try
            If FilterEnabled Then
                If ComboBox30.SelectedIndex > 0 Then
                    ' Uses the same offset as the cheque filter: the selected index minus one is
                    ' appended to the prefix, and index 0 clears the clause.
                    _detailFive = StringTable.DetailFiveFilterPrefix & ComboBox30.SelectedIndex - 1
                Else
                    _detailFive = StringTable.EmptyText()
                End If
                ReloadGrid()
            End If
        Catch
        End Try
    End Sub


End Class
End Namespace
