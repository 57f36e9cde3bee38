Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class BillEntryForm
    Inherits Form

    Private Function TrySaveRecord() As Boolean
        Try
            If ValidateInput() = True Then
                If _isEditing = False Then
                    _currentRow = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, _billDate, -1)
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705 & _billDate & StringTable.LookupString15174 & _currentRow & StringTable.LookupString15175, True, True, StringTable.CommandSuffix)
                Else
                    SwapRowValues()
                    Dim modelCell As DataGridViewCell = MainGrid.CurrentRow.Cells(ModelColumn.Name)
                    Dim callArgs() As Object = {modelCell.Value}
                    Dim copyBack() As Boolean = {True}
                    Dim modelValue As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, callArgs, Nothing, Nothing, copyBack)
                    If copyBack(0) Then modelCell.Value = callArgs(0)
                    If modelValue = StringTable.DecodedText3196 And TypeComboBox.SelectedIndex = 0 Then
                        LoadAndApplyRecords(-1)
                        DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15176 & _goodsIndex & StringTable.StringAt7263 & _currentRow, True, True, StringTable.CommandSuffix)
                    End If
                    _isEditing = True
                End If

                DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _billDate & StringTable.StringAt7343 & DateTextBox.SetDateInSaveFormat & StringTable.SavePart1 & DirectCast(BillNoTextBox, TextBox).Text.Trim.Replace("'", "''") & StringTable.SavePart2 & _gridCodeOne & StringTable.SavePart3 & _batchNumber & StringTable.StringAt7344 & _defaultCode & StringTable.StringAt7345 & DirectCast(HelpBox, TextBox).Text & StringTable.SavePart4 & DirectCast(HelpTipBox, TextBox).Text & StringTable.StringAt7347 & DirectCast(HelpDetailBox, TextBox).Text & StringTable.StringAt7348 & DataHelpers.ReadValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1144 & _batchNumber, True) & StringTable.GetString1094 & StringTable.SavePart5 & DataHelpers.ReadValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1145 & _batchNumber, True) & StringTable.GetString1094 & StringTable.LookupString15177 & TypeComboBox.SelectedIndex + 1 & StringTable.GetString1076 & StringTable.GetString1097 & DirectCast(DescriptionTextBox, TextBox).Text.Trim.Replace("'", "''") & StringTable.GetString14540 & DirectCast(RemarkTextBox, TextBox).Text.Trim.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringEntry10992 & AmountTextBox.Value & StringTable.CommandSuffix & StringTable.GetString1100 & _currentRow, True, True, StringTable.CommandSuffix)
                If Mode = BalanceTools.Choice34 Then
                    BalanceTools.WriteAmountLine(_batchNumber, BalanceTools.Choice13, BalanceTools.Choice11, AmountTextBox.Value)
                    BalanceTools.WriteAmountLine(_gridCodeOne, BalanceTools.BackupPrefix, BalanceTools.Choice11, AmountTextBox.Value)
                Else
                    BalanceTools.WriteAmountLine(_gridCodeOne, BalanceTools.Choice13, BalanceTools.Choice11, AmountTextBox.Value)
                    BalanceTools.WriteAmountLine(_batchNumber, BalanceTools.BackupPrefix, BalanceTools.Choice11, AmountTextBox.Value)
                End If

                'Update to transaction table
                Dim record = Nothing
                record = New Object(9) {}
                record(BalanceTools.AccountColumn) = DateTextBox.SetDateInSaveFormat
                record(BalanceTools.CategoryColumn) = record(BalanceTools.AccountColumn)
                record(BalanceTools.Choice56) = IIf(Mode = BalanceTools.Choice34, _batchNumber, _gridCodeOne)
                record(BalanceTools.AmountColumn) = AmountTextBox.Value
                record(BalanceTools.Choice55) = DirectCast(BillNoTextBox, TextBox).Text.Trim
                record(BalanceTools.Choice53) = IIf(Mode = BalanceTools.Choice34, _gridCodeOne, _batchNumber)
                record(BalanceTools.Choice57) = DirectCast(DescriptionTextBox, TextBox).Text.Trim & StringTable.GetString1155 & DirectCast(RemarkTextBox, TextBox).Text.Trim
                record(BalanceTools.Choice59) = _currentRow
                BalanceTools.WriteRecord(record, False, IIf(Mode = BalanceTools.Choice34, BalanceTools.Choice68, BalanceTools.Choice69))
                Return True
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try

        Return False
    End Function

    Private Sub OnSaveClick(sender As Object, e As EventArgs)
        Try
            Dim wasEditing = _isEditing
            If TrySaveRecord() Then
                _isEditing = wasEditing
                FillGridRow(0, Nothing)
                UpdateButtonStates()
                Me.ClearEditState(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub
    Private Sub OnAddClick(sender As Object, e As EventArgs)
        Try
            HelpLabel.Text = StringTable.CachedText1221
            DataHelpers.ResetForm(Me, Nothing)
            _currentRowIndex = MainGrid.RowCount
            _currentColumnIndex = MainGrid.Columns(ValueColumn.Name).Index

            _currentRow = 0
            _gridCodeOne = DataHelpers.TargetObject(IIf(Mode = BalanceTools.Choice34, DataHelpers.FirstDefaultKey, DataHelpers.SecondDefaultKey))
            _batchNumber = 0
            _defaultCode = DataHelpers.TargetObject(DataHelpers.ThirdDefaultKey)
            HelpBox.SetHelpValue(_gridCodeOne)
            HelpDetailBox.SetHelpValue(_defaultCode)
            DateTextBox.SetDateInShowFormat(DataHelpers.WorkingDate, False)        'Show date time
            _isEditing = False
            _isEditMode = False
            DetailGrid.Rows.Clear()
            UpdateButtonStates2()
            DateTextBox.SetDateInShowFormat(DataHelpers.WorkingDate, False)        'Show date time
            TypeComboBox.SelectedIndex = 1
            EditPanel.Visible = True
            EditPanel.BringToFront()
            DirectCast(ToolbarPanel, Control).Enabled = False
            DirectCast(DateTextBox, Control).Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub

    Private Sub OnEditClick(sender As Object, e As EventArgs)
        Try
            HelpLabel.Text = StringTable.CachedText1231
            _isEditing = True
            If IsNothing(MainGrid.CurrentCell) = False Then
                _currentRowIndex = MainGrid.CurrentCell.RowIndex
                _currentColumnIndex = MainGrid.CurrentCell.ColumnIndex
            End If
            EditPanel.Visible = True
            EditPanel.BringToFront()
            DirectCast(ToolbarPanel, Control).Enabled = False
            LoadCurrentRowIntoEditor()
            DirectCast(DateTextBox, Control).Focus()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub OnDeleteClick(sender As Object, e As EventArgs)
        Try
            MainGrid.Focus()
            If MsgBox(StringTable.LookupString15178, vbYesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, StringTable.CachedText1255) = vbYes Then
                If MsgBox(StringTable.CachedText1256, vbYesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, StringTable.CachedText1255) = vbYes Then
                    _currentRow = MainGrid.CurrentRow.Cells(VersionColumn.Name).Value
                    SwapRowValues()
                    LoadAndApplyRecords(-1)
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3687 & _billDate & StringTable.GetString1046 & _currentRow, True, True, StringTable.CommandSuffix)
                    DataHelpers.ExecuteCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15176 & _goodsIndex & StringTable.StringAt7263 & _currentRow, True, True, StringTable.CommandSuffix)
                    _currentRowIndex = MainGrid.CurrentRow.Index
                    MainGrid.Rows.RemoveAt(_currentRowIndex)
                    UpdateButtonStates()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        MainGrid.Focus()
    End Sub
    Private Sub LoadCurrentRowIntoEditor()

        Try

            _currentRow = MainGrid.CurrentRow.Cells(VersionColumn.Name).Value
            _gridCodeOne = MainGrid.CurrentRow.Cells(GradeColumn.Name).Value
            _batchNumber = MainGrid.CurrentRow.Cells(BatchColumn.Name).Value
            _defaultCode = MainGrid.CurrentRow.Cells(LotColumn.Name).Value

            'Display master data
            DirectCast(DateTextBox, MaskedTextBox).Text = MainGrid.CurrentRow.Cells(ValueColumn.Name).Value
            DirectCast(BillNoTextBox, TextBox).Text = MainGrid.CurrentRow.Cells(RankColumn.Name).Value
            HelpBox.SetHelpValue(MainGrid.CurrentRow.Cells(GradeColumn.Name).Value)
            HelpTipBox.SetHelpValue(MainGrid.CurrentRow.Cells(BatchColumn.Name).Value)
            HelpDetailBox.SetHelpValue(MainGrid.CurrentRow.Cells(LotColumn.Name).Value)
            TypeComboBox.Text = MainGrid.CurrentRow.Cells(ModelColumn.Name).Value
            DirectCast(DescriptionTextBox, TextBox).Text = MainGrid.CurrentRow.Cells(CategoryColumn.Name).Value
            DirectCast(RemarkTextBox, TextBox).Text = MainGrid.CurrentRow.Cells(SubcategoryColumn.Name).Value
            DirectCast(AmountTextBox, TextBox).Text = MainGrid.CurrentRow.Cells(RegionColumn.Name).Value

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        LoadGridFromDatabase()
    End Sub
    Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub

    Private Sub OnCancelClick(sender As Object, e As EventArgs)
        If DirectCast(DetailPanel, Control).Visible Then
            ComputeTotal(sender, e)
        ElseIf EditPanel.Visible Then
            Dim confirmed As Boolean = True
            If _isEditing = False Then confirmed = IIf(MsgBox(StringTable.LookupString15179, MsgBoxStyle.YesNo) = MsgBoxResult.Yes, True, False)
            If confirmed Then OnSaveClick(sender, e) Else ClearEditState(sender, e)
        Else
            Me.Close()
        End If
    End Sub
    Private Sub OnGridEnterKey(sender As Object, e As KeyEventArgs)
        If MainGrid.Rows.Count > 0 Then        'Da co doi tuong
            If e.KeyCode = Keys.Enter Then
                If (EditButton.Enabled) Then
                    e.Handled = True
                    OnEditClick(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub FillGridRow2(Optional rowIndex As Integer = 0, Optional reader As OleDb.OleDbDataReader = Nothing)
        Dim command As OleDb.OleDbCommand = Nothing
        Dim seqNo As Integer = _currentSeqNo

        Try

            If IsNothing(reader) Then       'Reader doesn't on this row
                If _isEditMode = False Then             'Add new row
                    DetailGrid.Rows.Add(1)
                    rowIndex = DetailGrid.RowCount - 1
                    DetailGrid(TypeColumn.Name, rowIndex).Value = seqNo
                Else                            'Edit data of current row
                    rowIndex = DetailGrid.CurrentCell.RowIndex
                End If

                command = New OleDb.OleDbCommand(_baseQuery2 & StringTable.GetString1079 & DetailGrid(TypeColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()
            End If


            If reader.HasRows Then
                DetailGrid.Rows(rowIndex).Cells(TypeColumn.Name).Value = reader(StringTable.IdField)
                DetailGrid.Rows(rowIndex).Cells(UnitColumn.Name).Value = reader(StringTable.GetStringSlot2440)
                DetailGrid.Rows(rowIndex).Cells(CodeColumn.Name).Value = reader(StringTable.CachedText6064)
                DetailGrid.Rows(rowIndex).Cells(NameColumn.Name).Value = reader(StringTable.GetStringSlot2452)
                DetailGrid.Rows(rowIndex).Cells(QuantityColumn.Name).Value = reader(StringTable.CachedText6073)
                DetailGrid.Rows(rowIndex).Cells(PriceColumn.Name).Value = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.StringAt7285, New Object() {reader(StringTable.GetStringSlot2452) * reader(StringTable.CachedText6073), 2}, Nothing, Nothing, Nothing)
                DetailGrid.Rows(rowIndex).Cells(TotalColumn.Name).Value = reader(StringTable.GetString823)
                DetailGrid.Rows(rowIndex).Cells(DateColumn.Name).Value = reader(StringTable.StockField)
                DetailGrid.Rows(rowIndex).Cells(DescriptionColumn.Name).Value = reader(StringTable.LookupString15180)
                DetailGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value = reader(StringTable.CachedString15145)
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
        If IsNothing(command) = False Then
            DataHelpers.CloseReader(command, reader, Nothing)
            UpdateButtonStates2()
        End If
    End Sub
    Public Sub LoadGridFromDatabase()
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            Dim source As New BindingSource
            Dim rowIndex As Integer = 0
            command = New OleDb.OleDbCommand(_baseQuery2 & StringTable.StringAt7263 & _currentRow, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader

            DetailGrid.Rows.Clear()
            While reader.Read = True
                DetailGrid.Rows.Add(1)               'Add new row
                FillGridRow2(rowIndex, reader)                           'Show
                rowIndex += 1
            End While
            reader.Close()                                          'Close reader
            command.Dispose()                                       'Dispose command
            UpdateButtonStates2()
        Catch ex As Exception
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If command IsNot Nothing Then command.Dispose()
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.LocalizedText7687)
        End Try
    End Sub

    Private Sub UpdateButtonStates2()
        If DetailGrid.Rows.Count <= 0 Then
            DirectCast(EditGridButton, Control).Enabled = False      'Edit grid
            DirectCast(ClearRowsButton, Control).Enabled = False      'clear all rows
            DirectCast(SaveGridButton, Control).Enabled = False      'save the grid
            DirectCast(AmountTextBox, TextBoxBase).ReadOnly = False 'Cho phep tu nhap neu khong nhap tu duoi luoi
        Else
            DirectCast(AmountTextBox, TextBoxBase).ReadOnly = True  ' Khong cho nhap tay neu nhap tu duoi luoi

            DirectCast(DeleteRowButton, Control).Enabled = True       'Delete an choose row
            DirectCast(EditGridButton, Control).Enabled = True
            DirectCast(ClearRowsButton, Control).Enabled = True
            DirectCast(SaveGridButton, Control).Enabled = True
            If _currentRowIndex2 < DetailGrid.RowCount And DetailGrid.Columns(_currentColumnIndex2).Visible = True Then
                DetailGrid(_currentColumnIndex2, _currentRowIndex2).Selected = True
            End If
        End If
    End Sub

    Private Sub ComputeTotal(sender As Object, e As EventArgs)
        Dim total As Double = 0
        For i As Integer = 0 To DetailGrid.RowCount - 1
            total += DetailGrid(PriceColumn.Name, i).Value
        Next

        DirectCast(AmountTextBox, TextBox).Text = Math.Round(total, 0)
        _currentSeqNo = 0
        _billId = 0
        EditPanel.Enabled = True
        DetailPanel.Visible = False
        _isEditMode = False
        DetailGrid.Focus()
    End Sub
End Class


End Namespace
