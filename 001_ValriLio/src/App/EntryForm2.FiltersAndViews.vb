Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Public Sub LoadComboBoxes()
        Dim accessor As New DataHelpers.DataAccessor()
        Try
            accessor.connectionString = New OleDbConnection(StringTable.GetString1037() & DataHelpers.DataFolder & StringTable.DataSourceText() & StatusFiles.TitleText & StringTable.ConnectionOptionsText())
            accessor.connectionString.Open()
            DataHelpers.FillComboBox(accessor.connectionString, StringTable.PartyQueryText(), PartyComboBox, False)
            DataHelpers.FillComboBox(accessor.connectionString, StringTable.TypeQueryText(), TypeComboBox, False)
            accessor.CloseConnection(accessor)
        Catch
        Finally
            If Not IsNothing(accessor.connectionString) Then accessor.connectionString.Close()
        End Try
    End Sub

    Private Sub OnEnableComboChanged(sender As Object, e As EventArgs)
        If TypeCheckBox.Checked Then
            TypeComboBox.Enabled = True
        Else
            TypeComboBox.SelectedIndex = -1
            TypeComboBox.Enabled = False
        End If
    End Sub

    Private Sub OpenRecordEditor(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            Me.Enabled = False
            EntryEditorForm.SourceName = StringTable.CachedString700()
            EntryEditorForm.ValueText = EntryGrid.CurrentRow.Cells(GetLocationColumn.Name).Value
            EntryEditorForm.AmountText = EntryGrid.CurrentRow.Cells(GetSupplierColumn.Name).Value
            EntryEditorForm.DateText = EntryGrid.CurrentRow.Cells(GetBarcodeColumn.Name).Value
            EntryEditorForm.Quantity = EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value
            EntryEditorForm.RecordId = EntryGrid.CurrentRow.Cells(GetPartyIdColumn.Name).Value
            EntryEditorForm.TargetId = EntryGrid.CurrentRow.Cells(GetBankColumn.Name).Value
            EntryEditorForm.BatchNumber = EntryGrid.CurrentRow.Cells(GetColorColumn.Name).Value
            EntryEditorForm.Show()
        End If
    End Sub

    Private Sub OnGridCellClick(sender As Object, e As DataGridViewCellEventArgs)
        If e.ColumnIndex = EntryGrid.Columns(StringTable.CachedText1447()).Index Then
            Me.CancelButton.Enabled = False
        Else
            Me.CancelButton.Enabled = True
        End If
        Try
            Me.SecondButton.Enabled = True
            If Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2330() & EntryGrid.CurrentRow.Cells(GetColorColumn.Name).Value, False)) > 0 Then
                Me.SecondButton.Enabled = False
            End If
        Catch
            Me.SecondButton.Enabled = False
        End Try

        If DataHelpers.IsAdminMode Or DataHelpers.IsSupervisorMode Then
            GetLabelEight.Text = BuildReportText2()
        End If
    End Sub

    Private Sub OnRunQuery(sender As Object, e As EventArgs)
        If GetDatePicker.Text.Trim.Length = 10 And GetDatePicker.Text.IndexOf(StringTable.CachedText1435()) = -1 Then
            DataHelpers.ImportDatedRecords(DatePicker.Text)
        Else
            DataHelpers.ImportDatedRecords(StringTable.GetString1070() & CStr(DataHelpers.RunCounter))
        End If
        RecalculateTotals()
    End Sub

    Private Sub OpenDetailView(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            Me.Enabled = False
            DetailViewForm.SourceName = StringTable.CachedString700()
            DetailViewForm.ValueText = EntryGrid.CurrentRow.Cells(GetLocationColumn.Name).Value
            DetailViewForm.AmountText = EntryGrid.CurrentRow.Cells(GetSupplierColumn.Name).Value
            DetailViewForm.DateText = EntryGrid.CurrentRow.Cells(GetBarcodeColumn.Name).Value
            DetailViewForm.Quantity = EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value
            DetailViewForm.RecordId = EntryGrid.CurrentRow.Cells(GetPartyIdColumn.Name).Value
            DetailViewForm.TargetId = EntryGrid.CurrentRow.Cells(GetBankColumn.Name).Value
            DetailViewForm.BatchNumber = EntryGrid.CurrentRow.Cells(GetColorColumn.Name).Value
            DetailViewForm.Show()
        End If
    End Sub

    Private Sub OpenNewRecordForm(sender As Object, e As EventArgs)
        NewRecordForm.IsViewOnly = False
        NewRecordForm.IsNewEntry = True
        NewRecordForm.Show()
    End Sub

    Private Sub OpenRecordViewer(sender As Object, e As EventArgs)
        If Not IsNothing(EntryGrid.CurrentRow) Then
            Me.Enabled = False
            RecordViewerForm.SourceName = StringTable.CachedString700()
            RecordViewerForm.ValueText = EntryGrid.CurrentRow.Cells(GetLocationColumn.Name).Value
            RecordViewerForm.AmountText = EntryGrid.CurrentRow.Cells(GetSupplierColumn.Name).Value
            RecordViewerForm.DateText = EntryGrid.CurrentRow.Cells(GetBarcodeColumn.Name).Value
            RecordViewerForm.Quantity = EntryGrid.CurrentRow.Cells(GetStatusColumn.Name).Value
            RecordViewerForm.RecordId = EntryGrid.CurrentRow.Cells(GetPartyIdColumn.Name).Value
            RecordViewerForm.TargetId = EntryGrid.CurrentRow.Cells(GetBankColumn.Name).Value
            RecordViewerForm.BatchNumber = EntryGrid.CurrentRow.Cells(GetColorColumn.Name).Value
            RecordViewerForm.Show()
        End If
    End Sub

    Private Sub OpenNewEntry(sender As Object, e As EventArgs)
        If ValidateAndSave() Then
            IsEditMode = True
            Me.Enabled = False
            EntryEditorForm.SourceName = StringTable.CachedString700()
            EntryEditorForm.ValueText = GetValueTextbox.Text
            EntryEditorForm.AmountText = AmountTextBox.Text
            EntryEditorForm.DateText = DatePicker.Text
            EntryEditorForm.Quantity = CDbl(NoteTextBox.Text)
            EntryEditorForm.RecordId = CurrentId
            EntryEditorForm.TargetId = TargetId
            EntryEditorForm.BatchNumber = BatchNumber
            EntryEditorForm.Show()
        End If
    End Sub

    Private Sub OpenSelectedItemForm(sender As Object, e As EventArgs)
        If GetValueTextbox.Text.Trim <> StringTable.EmptyText() Then
            NewRecordForm.IsViewOnly = False
            NewRecordForm.IsNewEntry = True
            NewRecordForm.RecordId = CurrentId
            NewRecordForm.RecordCount = CurrentCount
            NewRecordForm.Show()
        Else
            MsgBox(StringTable.MissingValueMessage(), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub HidePanel(sender As Object, e As EventArgs)
        GetPanelOne.SendToBack()
        GetPanelOne.Visible = False
    End Sub

    Private Sub ShowPanel(sender As Object, e As EventArgs)
        GetPanelOne.Visible = True
        GetPanelOne.BringToFront()
    End Sub

    Private Sub OnFilterTextChanged(sender As Object, e As EventArgs)
        If _isFiltered And CustomFilterOption.Checked Then
            If GetFilterTextbox.Text <> StringTable.EmptyText() Then
                FilterCode = StringTable.CodeFilterPrefix() & GetFilterTextbox.Text & StringTable.GetString1059()
                RefreshGrid()
            End If
        End If
    End Sub

    Private Sub OnCustomFilterToggled(sender As Object, e As EventArgs)
        If _isFiltered Then
            If AllFilterOption.Checked Then
                GetFilterTextbox.Enabled = False
                GetApplyButton3.Enabled = False
                GetFilterTextbox.Text = StringTable.EmptyText()
                FilterCode = StringTable.EmptyText()
                RefreshGrid()
            End If
        End If
    End Sub

    Private Sub OnCustomFilterEnabled(sender As Object, e As EventArgs)
        If CustomFilterOption.Checked Then
            GetFilterTextbox.Enabled = True
            GetApplyButton3.Enabled = True
        End If
    End Sub

    Private Sub OnCategoryFilterChanged(sender As Object, e As EventArgs)
        Try
            If _isFiltered Then
                If CategoryFilterComboBox.SelectedIndex > 0 Then
                    FilterName = StringTable.NameFilterPrefix() & DataHelpers.MapColumnIndex(CategoryFilterComboBox.SelectedIndex, StringTable.EmptyText())
                Else
                    FilterName = StringTable.EmptyText()
                End If
                RefreshGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub UpdateCategoryVisibility(sender As Object, e As EventArgs)
        CategoryDetailTextBox.Visible = IIf(CategoryModeComboBox.SelectedIndex > 0, True, False)
        CategoryDetailCheckBox.Visible = IIf(CategoryModeComboBox.SelectedIndex > 0, True, False)
    End Sub

    Private Sub OnStatusFilterChanged(sender As Object, e As EventArgs)
        Try
            If _isFiltered Then
                If GetComboBoxOne.SelectedIndex > 0 Then
                    FilterRegion = StringTable.RegionFilterPrefix() & CStr(GetComboBoxOne.SelectedIndex - 1)
                Else
                    FilterRegion = StringTable.EmptyText()
                End If
                RefreshGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub OnTypeFilterChanged(sender As Object, e As EventArgs)
        Try
            If _isFiltered Then
                If GetComboBoxThree.SelectedIndex > 0 Then
                    FilterGroup = StringTable.GroupFilterPrefix() & CStr(GetComboBoxThree.SelectedIndex - 1)
                Else
                    FilterGroup = StringTable.EmptyText()
                End If
                RefreshGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub OnNameFilterChanged(sender As Object, e As EventArgs)
        Try
            If _isFiltered Then
                If GetComboBoxTwo.SelectedIndex > 0 Then
                    FilterStatus = StringTable.StatusFilterPrefix() & GetComboBoxTwo.Text & StringTable.GetString1059()
                Else
                    FilterStatus = StringTable.EmptyText()
                End If
                RefreshGrid()
            End If
        Catch
        End Try
    End Sub

    Private Sub ToggleFilterMode(sender As Object, e As EventArgs)
        Dim matched As Boolean = False
        If GetStylishButtonTwo.Text = StringTable.GetStringSlot2331() Then
            GetStylishButtonTwo.Text = StringTable.GetStringSlot2332()
            Dim rowIndex As Integer = 0
            For rowIndex = 0 To EntryGrid.RowCount - 1
                EntryGrid.Rows(rowIndex).Visible = True
                ProgressForm.RefreshDisplay()
            Next rowIndex
            ProgressForm.Close()
        Else
            GetStylishButtonTwo.Text = StringTable.GetStringSlot2331()
            For index As Integer = 0 To EntryGrid.RowCount - 1
                Try
                    matched = False
                    BatchNumber = EntryGrid.Item(GetColorColumn.Name, index).Value
                    DataHelpers.Db.Command = New OleDbCommand(StringTable.GetStringSlot2333() & CStr(BatchNumber), DataHelpers.Db.connectionString)
                    DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader()
                    DataHelpers.Db.Reader.Read()
                    If DataHelpers.Db.Reader.HasRows Then
                        If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2334() & DataHelpers.Db.Reader.Item(StringTable.CachedString793()), True) = 0 Or DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2334() & DataHelpers.Db.Reader.Item(StringTable.CachedString784()), True) = 0 Then
                            matched = True
                        Else
                            If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2335() & CStr(BatchNumber), True) = 0 Then
                                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetStringSlot2336() & BalanceTools.Choice61 & StringTable.GetStringSlot2337() & BatchNumber & StringTable.GetStringSlot2338() & DataHelpers.Db.Reader.Item(StringTable.CachedString793()) & StringTable.GetStringSlot2339() & DataHelpers.Db.Reader.Item(StringTable.CachedString784()) & StringTable.QueryCloseText(), True) = 0 Then
                                    matched = True
                                End If
                            End If
                        End If
                        If matched Then
                            EntryGrid.Item(GetSupplierColumn.Name, index).Style.BackColor = Color.Red
                        Else
                            EntryGrid.Item(GetSupplierColumn.Name, index).Style.BackColor = Color.White
                        End If
                    End If
                    DataHelpers.CloseReader(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                    EntryGrid.Rows(index).Visible = matched
                Catch
                    If Not IsNothing(DataHelpers.Db.Reader) AndAlso Not DataHelpers.Db.Reader.IsClosed Then DataHelpers.Db.Reader.Close()
                    If Not IsNothing(DataHelpers.Db.Command) Then DataHelpers.Db.Command.Dispose()
                End Try
            Next index
        End If
    End Sub

    Private Sub ConfirmSaveEntry(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminMode Or DataHelpers.IsSupervisorMode Then
            Dim totalText As String = GrandTotalLabel.Text.Trim
            Dim codeText As String = EntryCodeTextBox.Text.Trim
            If codeText <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & totalText & StringTable.LazyString1937() & codeText & StringTable.LazyString1938(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(codeText, 2019)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub

    Private Sub ConfirmSaveStoredEntry(sender As Object, e As EventArgs)
        If DataHelpers.IsAdminMode Or DataHelpers.IsSupervisorMode Then
            If _codeValue <> StringTable.EmptyText() Then
                If MsgBox(StringTable.LazyString1944() & _currentValue & StringTable.LazyString1937() & _codeValue & StringTable.LazyString1938(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    StatusFiles.WriteStatusFile(_codeValue, 2019)
                End If
            Else
                MsgBox(StringTable.LazyString1940(), MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub

    Private Sub OpenDetailsForm(sender As Object, e As EventArgs)
        DetailsForm.CurrentPage = DetailsForm.StartPage
        DetailsForm.Show()
        DetailsForm.ValueTextBox.Text = GetValueTextbox.Text
        DetailsForm.RecordId = CurrentId
        DetailsForm.RecordCount = CurrentCount
        DetailsForm.HeaderLabel.Text = GetValueTextbox.Text.ToString.Trim
        DetailsForm.LoadEntries(sender, e)
    End Sub

    Private Sub OpenSelectedRowDetails(sender As Object, e As EventArgs)
        Try
            If Not IsNothing(EntryGrid.CurrentRow) Then
                DetailsForm.CurrentPage = DetailsForm.StartPage
                DetailsForm.ValueTextBox.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(GetLocationColumn.Name).Value
                DetailsForm.RecordId = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(GetPartyIdColumn.Name).Value
                DetailsForm.RecordCount = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(GetSizeColumn.Name).Value
                DetailsForm.HeaderLabel.Text = EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(GetLocationColumn.Name).Value
                DetailsForm.Show()
                DetailsForm.LoadEntries(sender, e)
            End If
        Catch
        End Try
    End Sub
End Class
End Namespace
