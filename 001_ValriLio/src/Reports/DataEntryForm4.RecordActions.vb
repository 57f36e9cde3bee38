' Event handlers and loaders for a form that adds, edits and deletes the records listed in dtgMain
' through the gpnFas detail panel. The record in focus is tracked by its id in RowCount, which is
' read from grid column Column51 and appended to StringTable query text for the load and delete
' statements. _isDirty is False while a new record is being entered and True while one is being
' edited, and LoadLinkedDetails uses it to decide which fields it may overwrite. EditRecord sets
' the visibility of ContentPanel and ToolPanel before calling LoadRecord, because LoadRecord
' chooses which set of columns to read from that visibility. Errors are shown in a message box
' rather than rethrown.
Imports App.Forms
Imports Localization
Imports DataEntry
Imports mySWTOOL.melraRel

Namespace Reports
Partial Public Class DataEntryForm4
    Inherits System.Windows.Forms.Form

#Region "=================Alter==================="
#Region "=================Declaration Variable==================="
#Region "=================String==================="
#End Region
#Region "=================Integer==================="
#End Region
#Region "=================Boolean==================="
#End Region
#Region "=================Double==================="

#End Region
#End Region
    ''' <summary>
    ''' Prepares the form for a new record: clears the inputs, resets record state to zero, opens
    ''' gpnFas and disables btnAdd until the panel is dealt with.
    ''' </summary>
    Private Sub AddRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Call DataHelpers.ClearControls(Me, Nothing)
            ' RowCount of the grid is one past the last row index, so with 5 rows CurrentRowIndex
            ' becomes 5, the position a new row would take.
            CurrentRowIndex = dtgMain.RowCount
            CurrentColumnIndex = dtgMain.Columns(Column34.Name).Index


            ' RowCount is the record id in this form, so 0 means no stored record is loaded.
            RowCount = 0
            SortOrder = 0
            InterestRate = 0
            FirstTextBox.Enabled = True
            SecondTextBox.Enabled = True
            ResetButton.Enabled = True
            RefreshButton.Enabled = True
            lblBreaking.Text = StringTable.EmptyText()
            lblBNId.Text = StringTable.EmptyText()
            lblKind.Text = StringTable.EmptyText()
            lblType.Text = StringTable.EmptyText()
            Capacity = 0
            ItemCount = 0
            ' Defaults come from the current RecordLoader row rather than from a stored record.
            cboTech.SelectedIndex = RecordLoader.RowValues(CInt(RecordLoader.ColumnNine))

            ContentPanel.Visible = IIf(RecordLoader.RowValues(CInt(RecordLoader.ColumnTen)) = StringTable.GetString1018(), True, False)

            ToolPanel.Visible = IIf(RecordLoader.RowValues(CInt(RecordLoader.ColumnTen)) <> StringTable.GetString1018(), True, False)
            cboTech.Enabled = True
            ' The next print count is one more than the value the query returns, so a result of
            ' "4" shows 5.
            txtPrintTimes.Text = Val(DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text19392(), True)) + 1
            cboPrintType.SelectedIndex = ImportModule.RecordValues(CInt(ImportModule.PrintTypeIndex))
            cboPrintType.Enabled = True
            lblNum.ForeColor = Color.DarkGreen
            ' False marks add mode, and LoadLinkedDetails then fills the linked fields as well as
            ' lblBreaking.
            _isDirty = False
            Grid2.Rows.Clear()
            ' A blank saved date (after trimming) falls back to today's date; otherwise the last
            ' saved date is reused.
            If SavedDateText.Trim = StringTable.EmptyText() Then
                dtpStickTime.SetDateInShowFormat(DataHelpers.TodayText, False)
            Else
                dtpStickTime.Text = SavedDateText
            End If
            Call DataHelpers.ClearControls(Me, ToolPanel)
            ' Assigning the Integer 0 to Text stores "0", so every numeric box starts at zero
            ' instead of being empty.
            txtThickness0.Text = 0
            MyTextBox8.Text = 0
            MyTextBox9.Text = 0
            txtBackLoss.Text = 0
            txtOilLoss.Text = 0
            txtHairLoss.Text = 0
            txtCarryForward.Text = 0
            MyTextBox6.Text = 0
            TotalTextBox.Text = 0
            CodeTextBox.Text = 0
            PeriodTotal = 0
            PeriodBalance = 0
            MyTextBox7.Text = 0
            UnitTextBox.Text = 0
            PriceTextBox.Text = 0
            QuantityTextBox.Text = 0
            NameTextBox.Text = 0
            MyTextBox5.Text = 0
            WeightTextBox.Text = 0
            BatchTextBox.Text = 0
            LotTextBox.Text = 0
            ReferenceTextBox.Text = 0
            MyTextBox4.Text = 0
            txtVen.Text = 0
            txtLuo.Text = 0
            RemarkTextBox.Text = 0
            SupplierTextBox.Text = 0
            DescriptionTextBox.Text = 0
            ' The new record's date starts as a copy of whatever maskTo currently shows.
            DateField.Text = maskTo.Text
            gpnFas.Visible = True
            gpnFas.BringToFront()
            btnAdd.Enabled = False
            dtpStickTime.Focus()
        Catch ex As Exception
            ' Err.Source is used as the message box title.
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the detail panel on the selected grid row, disables the combos that cannot change for
    ''' an existing record, and fills the panel through LoadRecord.
    ''' </summary>
    Private Sub EditRecord(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' True marks edit mode, so LoadLinkedDetails leaves the loaded amount, id and capacity
            ' fields alone; Maroon distinguishes edit from the DarkGreen used when adding.
            _isDirty = True
            lblNum.ForeColor = Color.Maroon
            ' With no current cell, the indices from the earlier selection are kept.
            If IsNothing(dtgMain.CurrentCell) = False Then
                CurrentRowIndex = dtgMain.CurrentCell.RowIndex
                CurrentColumnIndex = dtgMain.CurrentCell.ColumnIndex
            End If
            gpnFas.Visible = True
            gpnFas.BringToFront()
            btnAdd.Enabled = False
            cboPrintType.Enabled = False
            cboTech.Enabled = False
            ' LoadRecord appends this id to its query, so it has to be set before the call.
            RowCount = dtgMain.CurrentRow.Cells(Column51.Name).Value
            ' Panel visibility is set before LoadRecord because LoadRecord reads the ContentPanel
            ' columns only when that panel is visible and the ToolPanel columns otherwise.
            ContentPanel.Visible = IIf(RecordLoader.RowValues(CInt(RecordLoader.ColumnTen)) = StringTable.GetString1018(), True, False)

            ToolPanel.Visible = IIf(RecordLoader.RowValues(CInt(RecordLoader.ColumnTen)) <> StringTable.GetString1018(), True, False)
            LoadRecord()
            dtpStickTime.Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected record after two confirmations, unless a usage query shows that other
    ''' data still refers to it.
    ''' </summary>
    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' DefaultButton2 makes No the default in both prompts, so pressing Enter cancels.
            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    RowCount = dtgMain.CurrentRow.Cells(Column51.Name).Value
                    Dim usageCount As Integer = DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text19393() & RowCount, True)
                    ' Any non-zero usage count blocks the delete, and the message lists the row's
                    ' Column34, Column35 and Column39 values.
                    If usageCount > 0 Then
                        MsgBox(StringTable.Text19394() & dtgMain.CurrentRow.Cells(Column34.Name).Value & StringTable.GetString1059() & StringTable.CachedText1528() & StringTable.Text19395() & dtgMain.CurrentRow.Cells(Column35.Name).Value & StringTable.GetString1059() & StringTable.CachedText1528() & StringTable.Text19396() & dtgMain.CurrentRow.Cells(Column39.Name).Value & StringTable.GetString1059() & StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.Text19397(), MsgBoxStyle.Information, Nothing)
                        dtgMain.Focus()
                    Else
                        ' Two delete statements run with the same id appended, each built from its
                        ' own StringTable text.
                        DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text19398() & RowCount, True, True, StringTable.EmptyText())

                        DataHelpers.QueryValue(DataHelpers.Db.connectionString, StringTable.Text19399() & RowCount, True, True, StringTable.EmptyText())

                        CurrentRowIndex = dtgMain.CurrentRow.Index
                        ' The grid row is removed only after both delete queries have run; if
                        ' either throws, the row stays and the error is shown.
                        dtgMain.Rows.RemoveAt(CurrentRowIndex)
                        RefreshButtonStates()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        ' Runs after success, cancel or error alike, so focus always returns to the grid.
        dtgMain.Focus()
    End Sub
    ''' <summary>
    ''' Reads the record whose id is in RowCount into the panel, then reloads Grid2 and sets cboBN.
    ''' </summary>
    Private Sub LoadRecord()
        ' Holds 0 unless the ToolPanel branch reads a value, and is applied to cboBN only after
        ' the reader is closed.
        Dim selectedIndex As Integer = 0
        Try
            DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.Text19400() & RowCount, DataHelpers.Db.connectionString)
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
            ' Only the first returned row is read, and nothing is filled when the query returns
            ' none.
            DataHelpers.Db.reader.Read()
            If DataHelpers.Db.reader.HasRows Then
                RowCount = DataHelpers.Db.reader.Item(StringTable.IdColumnText())
                LinkedRecordId = DataHelpers.Db.reader.Item(StringTable.GetString14478())
                OwnerId = DataHelpers.Db.reader.Item(StringTable.LazyString2286())
                dtpStickTime.Text = ToolModule.SetDateInShowFormat(DataHelpers.Db.reader.Item(StringTable.Text19401()))
                txtPrintTimes.Text = DataHelpers.Db.reader.Item(StringTable.Text19402())
                FirstTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19281())
                lblBreaking.Text = DataHelpers.Db.reader.Item(StringTable.LabelColumnText())
                lblBNId.Text = DataHelpers.Db.reader.Item(StringTable.GetStringSlot2432())
                maskTo.Text = ToolModule.SetDateInShowFormat(DataHelpers.Db.reader.Item(StringTable.GetString3827()))
                txtFormulaName.Text = DataHelpers.Db.reader.Item(StringTable.GetText3673())
                SecondTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19285())
                lblKind.Text = DataHelpers.Db.reader.Item(StringTable.StringAt6442())
                lblType.Text = DataHelpers.Db.reader.Item(StringTable.CachedString5494()).ToString.Trim
                OwnerTextBox.Text = DataHelpers.Db.reader.Item(StringTable.StringAt6459())
                DateField.Text = ToolModule.SetDateInShowFormat(DataHelpers.Db.reader.Item(StringTable.StringAt6464()))
                cboPrintType.SelectedIndex = DataHelpers.Db.reader.Item(StringTable.CachedText1315())
                MyTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.Text19403())
                MyTextBox1.Text = DataHelpers.Db.reader.Item(StringTable.Text19404())
                Date1.Text = ToolModule.SetDateInShowFormat(DataHelpers.Db.reader.Item(StringTable.Text19405()))
                MyTextBox3.Text = DataHelpers.Db.reader.Item(StringTable.Text19406())
                ' Moving to -1 first forces an index change, so SelectedIndexChanged handling runs
                ' even when the stored index equals the current one.
                cboTech.SelectedIndex = -1
                cboTech.SelectedIndex = DataHelpers.Db.reader.Item(StringTable.LocalizedText7601())
                txtBakingTire.Text = DataHelpers.Db.reader.Item(StringTable.CachedString767())
                If ContentPanel.Visible = True Then
                    CommentTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19407())
                    CountTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1390())
                    SearchTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19408())
                    ReasonTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedString732())
                Else
                    txtThickness0.Text = DataHelpers.Db.reader.Item(StringTable.GetStringSlot2502())
                    MyTextBox8.Text = DataHelpers.Db.reader.Item(StringTable.StringAt6445())
                    MyTextBox9.Text = DataHelpers.Db.reader.Item(StringTable.GetStringSlot2464())
                    txtBackLoss.Text = DataHelpers.Db.reader.Item(StringTable.GetStringSlot2501())
                    txtOilLoss.Text = DataHelpers.Db.reader.Item(StringTable.ColumnTextU())
                    txtHairLoss.Text = DataHelpers.Db.reader.Item(StringTable.ColumnTextT())
                    txtCarryForward.Text = DataHelpers.Db.reader.Item(StringTable.ColumnTextS())
                    MyTextBox6.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1390())
                    ' The total is derived from the two boxes just filled rather than read from a
                    ' column; with 2 and 3 it shows 5.
                    TotalTextBox.Text = txtBackLoss.Value() + MyTextBox6.Value()
                    CodeTextBox.Text = DataHelpers.Db.reader.Item(StringTable.LocalizedText7656())
                    PeriodTotal = DataHelpers.Db.reader.Item(StringTable.LocalizedText7657())
                    ' PeriodBalance reads the same column as CodeTextBox, and PeriodTotal reads
                    ' the same column as MyTextBox7.
                    PeriodBalance = DataHelpers.Db.reader.Item(StringTable.LocalizedText7656())
                    MyTextBox7.Text = DataHelpers.Db.reader.Item(StringTable.LocalizedText7657())
                    UnitTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19409())
                    PriceTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19410())
                    QuantityTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19411())
                    NameTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19407())
                    MyTextBox5.Text = DataHelpers.Db.reader.Item(StringTable.Text19408())
                    WeightTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19412())
                    BatchTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19413())
                    LotTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19414())
                    ReferenceTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19415())
                    MyTextBox4.Text = DataHelpers.Db.reader.Item(StringTable.Text19416())
                    txtVen.Text = DataHelpers.Db.reader.Item(StringTable.DecodedText3294())
                    ' Val turns a non-numeric or blank value into 0, so cboBN then gets index 0.
                    selectedIndex = CInt(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1406()).ToString))
                    txtLuo.Text = DataHelpers.Db.reader.Item(StringTable.CachedString732())
                    RemarkTextBox.Text = DataHelpers.Db.reader.Item(StringTable.ExtraColumnText1())
                    SupplierTextBox.Text = DataHelpers.Db.reader.Item(StringTable.ExtraColumnText2())
                    DescriptionTextBox.Text = DataHelpers.Db.reader.Item(StringTable.ExtraColumnText3())
                End If
                InterestRate = DataHelpers.Db.reader.Item(StringTable.StringAt6503())
                ' The same column that sets cboTech decides editability: a value of 0 disables
                ' both text boxes and both buttons.
                If DataHelpers.Db.reader.Item(StringTable.LocalizedText7601()) = 0 Then
                    FirstTextBox.Enabled = False
                    SecondTextBox.Enabled = False
                    ResetButton.Enabled = False
                    RefreshButton.Enabled = False
                Else
                    FirstTextBox.Enabled = True
                    SecondTextBox.Enabled = True
                    ResetButton.Enabled = True
                    RefreshButton.Enabled = True
                End If
                ' Each of the following Try blocks has an empty Catch, so a missing column or a
                ' failed conversion leaves that group's controls with their previous values and
                ' the rest of the load carries on.
                Try
                    NameTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.Text19417()).ToString.Trim
                Catch ex As Exception
                End Try
                Try
                    ' The box is cleared first, so it stays empty when the value is 0 or less or
                    ' cannot be read.
                    NotesHelpBox.Text = StringTable.EmptyText()
                    If DataHelpers.Db.reader.Item(StringTable.Text19418()) > 0 Then
                        NotesHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.Text19418()))
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Resetting before the read gives SortOrder 0 whenever the column cannot be
                    ' read.
                    SortOrder = 0
                    SortOrder = DataHelpers.Db.reader.Item(StringTable.Text19419())
                Catch ex As Exception
                End Try
                ' These three share one Try, so a failure on the first skips the other two.
                Try
                    CodeTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.Text19420())
                    AmountTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19421())
                    QuantityTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.Text19422())

                Catch ex As Exception
                End Try
                Try
                    Textbox54.Text = DataHelpers.Db.reader.Item(StringTable.Text19423()).ToString
                    CustGroupTextBox.Text = DataHelpers.Db.reader.Item(StringTable.Text19424()).ToString
                    Capacity = DataHelpers.Db.reader.Item(StringTable.Text19425())
                    ItemCount = DataHelpers.Db.reader.Item(StringTable.Text19426())
                    ' Index 1 is selected only when the column text equals CachedString700; any
                    ' other value selects 0.
                    ComboBox27.SelectedIndex = IIf(DataHelpers.Db.reader.Item(StringTable.Text19427()).ToString = StringTable.CachedString700(), 1, 0)
                Catch ex As Exception
                End Try

            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Nothing)
        Finally
            ' Closes the command and reader whether or not the read succeeded.
            Call DataHelpers.CloseCommand(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
        End Try
        ' Runs even after a load error, so Grid2 is always refreshed.
        Call ReloadGrid()
        If Not Grid2.RowCount > 1 Then
            FirstTextBox.Enabled = True
            SecondTextBox.Enabled = True
            ResetButton.Enabled = True
            RefreshButton.Enabled = True
        End If
        cboBN.SelectedIndex = selectedIndex
    End Sub
    ''' <summary>
    ''' Fills the linked-record fields from LinkedRecordId using DataConnection rather than Db;
    ''' lblBreaking is always refreshed, and the other fields only in add mode.
    ''' </summary>
    Private Sub LoadLinkedDetails()
        Try
            If LinkedRecordId > 0 Then
                lblBreaking.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.CachedText1527() & LinkedRecordId, True)
                ' Skipped during edit (_isDirty True), so the values LoadRecord read from the
                ' stored record are kept.
                If _isDirty = False Then
                    AmountTextBox.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8837() & LinkedRecordId, False)
                    lblBNId.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString8614() & LinkedRecordId, True)
                    Textbox54.Text = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString14477() & LinkedRecordId, False)
                    Capacity = DataHelpers.QueryValue(DataHelpers.DataConnection.connectionString, StringTable.GetString14479() & LinkedRecordId, False)
                End If
            Else
                ' An id of 0 or less clears the label and Textbox54 and resets Capacity, while
                ' lblBNId and AmountTextBox keep their values.
                lblBreaking.Text = StringTable.EmptyText()
                Textbox54.Text = StringTable.EmptyText()
                Capacity = 0
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
#End Region
End Class
End Namespace
