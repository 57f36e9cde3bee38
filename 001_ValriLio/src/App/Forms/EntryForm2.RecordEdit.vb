' Drives the entry screen of a records form. It opens a blank entry panel for a new record, copies
' the selected grid row into the entry controls for editing, deletes a record after two
' confirmations, and routes the Back action to whichever panel is showing. Add, edit and delete
' each first check a permission pair chosen by StockMode. Edit and delete also refuse a row whose
' month is flagged in DataHelpers.ScoreGrid. The fields _currentId, _helpValueA, _batchNumber,
' _helpValueB, _firstCounter and _lastRowCount carry the chosen record and grid position between
' handlers. _firstFlag tells edit (True) from add (False), and HandleBackClick relies on it.
Imports Localization
Imports App.Forms2

Namespace App.Forms
Partial Public Class EntryForm2
    Inherits Form

    ''' <summary>
    ''' Agent value for AgentHelpBox. A new entry takes it from the AgentKey setting, and an edit
    ''' takes it from the row's agent column.
    ''' </summary>
    Dim _helpValueB As Integer

    ''' <summary>
    ''' Selects the mode: BalanceTools.Choice35 or Choice33. It decides which permission flags,
    ''' ScoreGrid column and queries apply. Any other value matches neither branch, so it passes the
    ''' permission and month-lock checks.
    ''' </summary>
    Public StockMode As Integer

    ''' <summary>
    ''' Prepares the entry panel for a new record, filling defaults from settings and the database.
    ''' </summary>
    Private Sub InitializeForm(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Choice35 needs AllowAddPrimary and Choice33 needs AllowAddSecondary. When refused,
            ' focus goes back to the grid and the entry panel stays hidden.
            If (StockMode = BalanceTools.Choice35 And Not DataHelpers.AllowAddPrimary) Or (StockMode = BalanceTools.Choice33 And Not DataHelpers.AllowAddSecondary) Then

                MsgBox(StringTable.CachedString29126(), MsgBoxStyle.Information)

                RecordsGrid.Focus()
                Exit Sub
            End If

            ExitButton.Text = StringTable.CachedText1221()
            ScreenCheckBox.Enabled = False

            DataHelpers.PreparePanel(Me, Nothing)

            ' In add mode _firstCounter holds the row count, one past the last row index.
            ' _lastRowCount holds the entry date column's index, not a row count. Edit mode
            ' overwrites both with the current cell's row and column.
            _firstCounter = RecordsGrid.RowCount
            _lastRowCount = RecordsGrid.Columns(EntryDateColumn.Name).Index
            ' Zero means no existing record is selected, so no id from an earlier edit carries
            ' over.
            _currentId = 0

            ' Choice33 mode reads the default from PrimaryCounterKey, and every other mode reads
            ' it from SecondaryCounterKey. A non-numeric setting makes CInt throw, which the Catch
            ' below reports.
            _helpValueA = CInt(DataHelpers.TargetObject(IIf(StockMode = BalanceTools.Choice33, DataHelpers.PrimaryCounterKey, DataHelpers.SecondaryCounterKey)))
            _batchNumber = 0
            _helpValueB = CInt(DataHelpers.TargetObject(DataHelpers.AgentKey))

            Column56HelpBox.SetHelpValue(_helpValueA)
            AgentHelpBox.SetHelpValue(_helpValueB)

            If StockMode = BalanceTools.Choice35 Then

                ' Next record number is the database scalar plus one. For example, "57" gives 58.
                ' Val turns non-numeric text into 0, so such a result yields 1. Only Choice35 mode
                ' fills the number here.
                NameTextBox.Text = Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29127(), True)) + 1
                ' Zero-pads to the configured length. For example, length 5 turns "58" into
                ' "00058". A length of 0 or less leaves it unpadded.
                If DataHelpers.TargetObject(DataHelpers.NumberLengthKey) > 0 Then NameTextBox.Text = DataHelpers.PadLeftText(NameTextBox.Text, DataHelpers.TargetObject(DataHelpers.NumberLengthKey), "0"c)

            End If

            GetPrefixTextBox.Text = DataHelpers.TargetObject(DataHelpers.PrefixKey)
            GetPostfixTextBox.Text = DataHelpers.TargetObject(DataHelpers.PostfixKey)

            ' These three combos default to their second item, which requires each to hold at
            ' least two items.
            PeriodCombo.SelectedIndex = 1
            Column42Combo.SelectedIndex = 1
            Column04Combo.SelectedIndex = 1

            ' Val of empty text gives 0, the first item. An index past the item count throws, and
            ' the Catch reports it.
            InvoiceTypeCombo.SelectedIndex = CInt(Val(DataHelpers.TargetObject(DataHelpers.InvoiceTypeKey)))
            EntryDateBox.SetDateInShowFormat(DataHelpers.CurrentDateText, False)
            ' Copies the entry date's displayed text as the starting second date.
            SecondDateBox.Text = EntryDateBox.Text

            RoundTypeCombo.SelectedIndex = 0

            ' All three flags reset. _firstFlag False marks add mode, so HandleBackClick asks
            ' before saving.
            _firstFlag = False
            _hasChanges = False
            _isEditMode = False

            DetailGrid.Rows.Clear()

            UpdateButtonStates()
            EntryDateBox.SetDateInShowFormat(DataHelpers.CurrentDateText, False)
            ScreenCheckBox.Checked = DataHelpers.TargetObject(DataHelpers.ScreenModeKey)
            ' The entry panel is brought to the front and the records panel is disabled. The user
            ' then cannot act on the grid until the entry panel closes.
            EntryPanel.Visible = True
            EntryPanel.BringToFront()
            RecordsPanel.Enabled = False

            EntryDateBox.Focus()

        Catch ex As Exception
            ' Err.Description and Err.Source reflect the caught exception.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the entry panel filled from the grid's current row.
    ''' </summary>
    Private Sub BeginEdit(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Choice35 needs AllowEditPrimary and Choice33 needs AllowEditSecondary.
        If (StockMode = BalanceTools.Choice35 And Not DataHelpers.AllowEditPrimary) Or (StockMode = BalanceTools.Choice33 And Not DataHelpers.AllowEditSecondary) Then

            MsgBox(StringTable.CachedString29128(), MsgBoxStyle.Information)

            RecordsGrid.Focus()
        Else
            ' Month from the row's entry date. Values outside 1 to 12 skip the month-lock check
            ' entirely.
            Dim monthNumber As Integer = DateHelper.ParseMonth(CStr(RecordsGrid.CurrentRow.Cells(EntryDateColumn.Name).Value))
            If monthNumber >= 1 And monthNumber <= 12 Then
                If StockMode = BalanceTools.Choice33 Then
                    ' A value of 1 in ScoreGrid marks the month as locked. Choice33 uses column 6
                    ' and Choice35 uses column 7. For example, a March entry in Choice33 mode
                    ' checks ScoreGrid(3, 6).
                    If DataHelpers.ScoreGrid(monthNumber, 6) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf StockMode = BalanceTools.Choice35 Then
                    If DataHelpers.ScoreGrid(monthNumber, 7) = 1 Then
                        MsgBox(StringTable.CachedText1230(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If

            Try
                ExitButton.Text = StringTable.CachedText1231()
                ScreenCheckBox.Enabled = False
                ' True marks edit mode, so HandleBackClick saves without asking.
                _firstFlag = True
                ' Remembers the grid cell so its row and column are available after editing.
                If Not IsNothing(RecordsGrid.CurrentCell) Then
                    _firstCounter = RecordsGrid.CurrentCell.RowIndex
                    _lastRowCount = RecordsGrid.CurrentCell.ColumnIndex
                End If

                EntryPanel.Visible = True
                EntryPanel.BringToFront()
                RecordsPanel.Enabled = False
                ' Must run after the panel is shown. It sets ScreenCheckBox from the database, and
                ' the next line depends on that value.
                LoadSelectedRow()

                If ScreenCheckBox.Checked Then LoadSavedTotals(sender, e)

                EntryDateBox.Focus()

            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Deletes the grid's current record from three tables after permission, month-lock and two
    ''' user confirmations.
    ''' </summary>
    Private Sub DeleteRecord2(ByVal sender As Object, ByVal e As System.EventArgs)

        If (StockMode = BalanceTools.Choice35 And Not DataHelpers.AllowDeletePrimary) Or (StockMode = BalanceTools.Choice33 And Not DataHelpers.AllowDeleteSecondary) Then

            MsgBox(StringTable.CachedString29129(), MsgBoxStyle.Information)

            RecordsGrid.Focus()
        Else
            ' Same month-lock rule as editing: ScoreGrid column 6 for Choice33 and column 7 for
            ' Choice35.
            Dim monthNumber As Integer = DateHelper.ParseMonth(CStr(RecordsGrid.CurrentRow.Cells(EntryDateColumn.Name).Value))
            If monthNumber >= 1 And monthNumber <= 12 Then
                If StockMode = BalanceTools.Choice33 Then
                    If DataHelpers.ScoreGrid(monthNumber, 6) = 1 Then
                        MsgBox(StringTable.CachedText1253(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                ElseIf StockMode = BalanceTools.Choice35 Then
                    If DataHelpers.ScoreGrid(monthNumber, 7) = 1 Then
                        MsgBox(StringTable.CachedText1253(), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                End If
            End If

            Try
                RecordsGrid.Focus()
                ' Both prompts default to No (DefaultButton2), so pressing Enter on either one
                ' cancels the delete.
                If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then

                    If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                        ' The record id comes from the serial column and feeds all three delete
                        ' statements below.
                        _currentId = CInt(RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value)
                        SyncRecordValues()
                        LoadDetail(-1)
                        ' The three deletes run as separate calls in this order. If any one
                        ' throws, the later ones and the grid row removal are skipped, and the
                        ' Catch shows the error message.
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687() & _recordKey & StringTable.GetString1046() & _currentId, True, True, StringTable.BlankText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15176() & PeriodId & StringTable.StringAt7263() & _currentId, True, True, StringTable.BlankText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7588() & _columnWidthC & StringTable.StringAt7263() & _currentId, True, True, StringTable.BlankText())

                        ' The row index is read only after the deletes succeed, so a failed delete
                        ' leaves the grid row in place.
                        _firstCounter = RecordsGrid.CurrentRow.Index
                        RecordsGrid.Rows.RemoveAt(_firstCounter)
                        UpdateButtons()
                    End If
                End If

            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try

            ' Focus returns to the grid whether the delete ran, was cancelled or failed.
            RecordsGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies every field of the grid's current row into the entry controls and reads a few extra
    ''' values from the database by record id.
    ''' </summary>
    Private Sub LoadSelectedRow()

        Try

            ' CInt throws on an empty or non-numeric cell, and the outer Catch then reports it and
            ' stops loading.
            _currentId = CInt(RecordsGrid.CurrentRow.Cells(GetSrNoColumn.Name).Value)
            _helpValueA = CInt(RecordsGrid.CurrentRow.Cells(GetColumn56.Name).Value)
            _batchNumber = CInt(RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value)
            _helpValueB = CInt(RecordsGrid.CurrentRow.Cells(GetAgentColumn.Name).Value)

            ' Errors from the screen-mode query or LoadRows are swallowed here. The remaining
            ' fields still load from the grid.
            Try

                If StockMode = BalanceTools.Choice35 Then
                    ' The box is checked only when the scalar equals the GetString1018 text.
                    ' Choice35 uses one query, and every other mode uses the other.
                    ScreenCheckBox.Checked = IIf(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29130() & _currentId, True) = StringTable.GetString1018(), True, False)
                Else
                    ScreenCheckBox.Checked = IIf(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29131() & _currentId, True) = StringTable.GetString1018(), True, False)
                End If

                LoadRows()

            Catch ex As Exception

            End Try

            EntryDateBox.Text = RecordsGrid.CurrentRow.Cells(EntryDateColumn.Name).Value
            NameTextBox.Text = RecordsGrid.CurrentRow.Cells(NumberColumn.Name).Value

            Column56HelpBox.SetHelpValue(RecordsGrid.CurrentRow.Cells(GetColumn56.Name).Value)
            PartyHelpBox.SetHelpValue(RecordsGrid.CurrentRow.Cells(GetPartyColumn.Name).Value)
            AgentHelpBox.SetHelpValue(RecordsGrid.CurrentRow.Cells(GetAgentColumn.Name).Value)

            PeriodCombo.Text = RecordsGrid.CurrentRow.Cells(PeriodColumn.Name).Value
            Column43TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn43.Name).Value

            ' Stored codes are 1-based and combo indexes 0-based, so a cell value of 3 selects
            ' index 2. These combos are skipped when ScreenCheckBox is checked.
            If ScreenCheckBox.Checked = False Then
                Column42Combo.SelectedIndex = RecordsGrid.CurrentRow.Cells(GetColumn42.Name).Value - 1
                Column04Combo.SelectedIndex = RecordsGrid.CurrentRow.Cells(GetColumn04.Name).Value - 1

                Column50Combo.SelectedIndex = DataHelpers.FindItemIndex(Column50Combo, CStr(RecordsGrid.CurrentRow.Cells(GetColumn50.Name).Value), 80, -1)
            End If

            PhoneTextBox.Text = RecordsGrid.CurrentRow.Cells(PhoneColumn.Name).Value
            EmailTextBox.Text = RecordsGrid.CurrentRow.Cells(EmailColumn.Name).Value
            Column05TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn05.Name).Value
            Column38TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn38.Name).Value
            Column06TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn06.Name).Value

            Column08TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn08.Name).Value
            Column09TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn09.Name).Value
            Column10TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn10.Name).Value
            Column11TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn11.Name).Value

            GroupTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn29.Name).Value
            OwnerTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn30.Name).Value
            BranchTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn31.Name).Value
            Column32TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn32.Name).Value
            Column34TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn34.Name).Value

            ReferenceTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn24.Name).Value
            NotesTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn25.Name).Value
            ContactTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn26.Name).Value
            RegionTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn27.Name).Value
            ZoneTextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn28.Name).Value

            Column33TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn33.Name).Value

            ' Deduction total is the negated sum of five boxes. For example, 10, 20, 0, 5 and 0
            ' give -35. The addition total is the plain sum of the other five.
            DeductionTotalTextBox.Text = -(GroupTextBox.Value() + OwnerTextBox.Value() + BranchTextBox.Value() + Column32TextBox.Value() + Column34TextBox.Value())
            AdditionTotalTextBox.Text = ReferenceTextBox.Value() + NotesTextBox.Value() + ContactTextBox.Value() + RegionTextBox.Value() + ZoneTextBox.Value()

            RemarksTextBox.Text = RecordsGrid.CurrentRow.Cells(RemarksColumn.Name).Value
            AddressTextBox.Text = RecordsGrid.CurrentRow.Cells(AddressColumn.Name).Value
            QuantityTextBox.Text = RecordsGrid.CurrentRow.Cells(QuantityColumn.Name).Value

            GetEndDate.Text = RecordsGrid.CurrentRow.Cells(EndDateColumn.Name).Value
            Column37TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn37.Name).Value
            GetStartDate.Text = RecordsGrid.CurrentRow.Cells(GetColumn36.Name).Value

            CodeTextBox.Text = RecordsGrid.CurrentRow.Cells(CodeColumn.Name).Value
            AmountTextBox.Text = RecordsGrid.CurrentRow.Cells(AmountColumn.Name).Value
            ReferenceCodeTextBox.Text = RecordsGrid.CurrentRow.Cells(ReferenceColumn.Name).Value
            SecondDateBox.Text = RecordsGrid.CurrentRow.Cells(SecondDateColumn.Name).Value

            Column48TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn48.Name).Value
            Column47TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn47.Name).Value
            GetDueDate.Text = RecordsGrid.CurrentRow.Cells(GetColumn46.Name).Value
            GetCategoryCombo.Text = RecordsGrid.CurrentRow.Cells(GetColumn45.Name).Value

            ' Only a positive stored invoice type is applied, as a 1-based code. For example, 2
            ' gives index 1. Zero or empty keeps the current selection.
            If Val(RecordsGrid.CurrentRow.Cells(GetInvcTypeColumn.Name).Value) > 0 Then InvoiceTypeCombo.SelectedIndex = RecordsGrid.CurrentRow.Cells(GetInvcTypeColumn.Name).Value - 1

            Column07TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn07.Name).Value
            Column12TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn12.Name).Value
            Column13TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn13.Name).Value
            Column22TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn22.Name).Value
            Column23TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn23.Name).Value
            Column14TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn14.Name).Value
            Column15TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn15.Name).Value
            Column20TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn20.Name).Value
            Column21TextBox.Text = RecordsGrid.CurrentRow.Cells(GetColumn21.Name).Value
            EntryBox34.Text = RecordsGrid.CurrentRow.Cells(GetColumn16.Name).Value
            EntryBox33.Text = RecordsGrid.CurrentRow.Cells(GetColumn17.Name).Value

            ' Any failure, such as an index past the item count, falls back to the first rounding
            ' type.
            Try
                RoundTypeCombo.SelectedIndex = CInt(Val(RecordsGrid.CurrentRow.Cells(GetRndTypeColumn.Name).Value))
            Catch ex As Exception
                RoundTypeCombo.SelectedIndex = 0
            End Try

            EntryBox41.Text = RecordsGrid.CurrentRow.Cells(GetColumn18.Name).Value
            EntryBox40.Text = RecordsGrid.CurrentRow.Cells(GetColumn19.Name).Value

            ' Prefix and postfix come from the database for this record, replacing the setting
            ' defaults that InitializeForm put there.
            GetPrefixTextBox.Text = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29132() & _currentId, True)
            GetPostfixTextBox.Text = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString29133() & _currentId, True)

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Every key press goes to DataHelpers.MoveFocusOnKey, which decides from the key code how
    ''' focus moves.
    ''' </summary>
    Private Sub HandleKeyDown2(ByVal sender As Object, ByVal e As KeyEventArgs)

        DataHelpers.MoveFocusOnKey(sender, e.KeyCode)

    End Sub

    ''' <summary>
    ''' Closes the innermost open layer. The panels are tested in a fixed order and only the first
    ''' match acts, so the order decides which one closes when several are visible. Report panel
    ''' with the grid panel enabled leaves edit mode. With the options panel enabled instead, it
    ''' applies totals.
    ''' </summary>
    Private Sub HandleBackClick(ByVal sender As Object, ByVal e As EventArgs)
        If GetToolbarPanel.Visible Then
            HideEditPanel(sender, e)
        ElseIf GetReportPanel.Visible And GetGridPanel.Enabled Then
            LeaveEditMode(sender, e)
        ElseIf GetReportPanel.Visible And GetOptionsPanel.Enabled Then
            ApplyTotals(sender, e)
        ElseIf GetFooterPanel.Visible Then
            HideFirstPanel(sender, e)
        ElseIf GetHeaderPanel.Visible Then
            HideSecondPanel(sender, e)
        ElseIf SummaryPanel.Visible Then
            OnHideThirdPanel(sender, e)
        ElseIf DetailPanel.Visible Then
            OnHideFourthPanel(sender, e)
        ElseIf DenominationPanel.Visible Then
            LoadSavedTotals(sender, e)
        ElseIf EntryPanel.Visible Then
            Dim confirmed As Boolean = True
            ' In add mode the user is asked whether to save. In edit mode saving happens without a
            ' prompt. Answering No discards the entry through ResetEntryState.
            If Not _firstFlag Then confirmed = IIf(MsgBox(StringTable.LookupString15179(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If confirmed Then
                OnSaveClick(sender, e)
            Else
                ResetEntryState(sender, e)
            End If
        Else
            ' Nothing is open, so the form itself closes.
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the two file buttons according to whether the current row's scan files exist
    ''' on disk.
    ''' </summary>
    Private Sub UpdateFileButtons(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        ' A positive file flag means the row may have files. Otherwise both buttons are hidden
        ' without touching the disk.
        If RecordsGrid.CurrentRow.Cells(FileFlagColumn.Name).Value > 0 Then

            ' Builds the shared file name prefix from the record number padded to four digits, the
            ' run counter and the cleaned timestamp, joined by one separator. For example, number
            ' "7" becomes "0007".
            ReportHelpers.PrefixText = DataHelpers.PadLeftText(RecordsGrid.CurrentRow.Cells(NumberColumn.Name).Value.ToString.Trim, 4, "0"c) & StringTable.CachedText1435() & DataHelpers.RunCounter & StringTable.CachedText1435() & RecordsGrid.CurrentRow.Cells(DateTimeColumn.Name).Value.ToString.Replace(StringTable.GetString1155(), StringTable.CachedText1435()).Replace(StringTable.CachedText1457(), StringTable.BlankText())

            ' The same prefix with two different suffixes locates two possible files. Each file's
            ' presence controls its own button.
            If FileHelper.FileSystem.FileExists(DataHelpers.ScanFolder & StringTable.GetString1043() & ReportHelpers.PrefixText & StringTable.LookupString15225()) = True Then
                ScanFileButton.Visible = True
            Else
                ScanFileButton.Visible = False
            End If

            If FileHelper.FileSystem.FileExists(DataHelpers.ScanFolder & StringTable.GetString1043() & ReportHelpers.PrefixText & StringTable.GetCachedString2906()) = True Then
                ActionButton37.Visible = True
            Else
                ActionButton37.Visible = False
            End If

        Else
            ActionButton37.Visible = False
            ScanFileButton.Visible = False
        End If

    End Sub
End Class
End Namespace
