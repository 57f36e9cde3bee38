Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "BIẾN DÙNG CHUNG"
    Public UseBatchFilter As Boolean

    Private Sub NavigateBack(sender As Object, e As EventArgs)
        _challanNumber = 0
        ReportHelpers.ShowReportForm(ReportHelpers.Slot38, Me, True, False, False)
    End Sub

    Private Sub OpenLookupForm(sender As Object, e As EventArgs)
        My.Forms.GoodsSetupForm.IsNewMode = False
        My.Forms.GoodsSetupForm.IsLookupMode = True
        My.Forms.GoodsSetupForm.SelectedGroupId = BalanceTools.Choice29
        My.Forms.GoodsSetupForm.Show()
    End Sub
    Private Sub RefreshGrid(sender As Object, e As EventArgs)
        LoadRecords()
    End Sub
    Private Sub UpdateSourcePath(sender As Object, e As EventArgs)
        Me.HelpTextBox1.DbSourcePath = DataHelpers.PreviousBasePath & StringTable.GetString1043 & Val(Me.SecondaryComboBox.Text)
        Me.HelpTextBox1.Text = StringTable.EmptyText
    End Sub


    Private Sub ValidateCodeInput(sender As Object, e As EventArgs)
        If Not _isDirty And Me.ItemHelpBox.Text.Trim <> StringTable.EmptyText Then
            'Xac dinh cac thong so ve mat hang lo
            Me.ItemDetailText.Text = Me.ItemHelpBox.HelpValues(2)
            Me.ItemSourceText.Text = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8614 & Me.ItemHelpBox.HelpValues(Me.ItemHelpBox.HelpValues.Length - 1), True)
            If Me.ItemNoteText.Text.Trim <> StringTable.EmptyText Then Me.ItemNoteText.Text = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8624 & Me.ItemHelpBox.HelpValues(Me.ItemHelpBox.HelpValues.Length - 1), False)
            'xu ly chon gai tri loai he thong
            If Me.ItemSourceText.Text <> DataHelpers.SettingsStore(DataHelpers.DefaultGroupKey) Or Me.ActiveCheckBox.Checked Then
                Me.ComboBox1.SelectedIndex = 1
            Else
                Me.ComboBox1.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub LoadRecordDetails(sender As Object, e As EventArgs)
        If Me.BatchTextBox.Text.Trim <> StringTable.EmptyText Then
            Dim cmd As New System.Data.OleDb.OleDbCommand(StringTable.GetString8842 & _editedGoodsIndex, DataHelpers.DataConnection.connectionString)
            Dim reader As System.Data.OleDb.OleDbDataReader
            reader = cmd.ExecuteReader
            Try
            reader.Read()
            If reader.HasRows Then
                Me.QuantityInput.DecimalsPlaces = reader(StringTable.GetString8843)
                Me.PriceInput.DecimalsPlaces = reader(StringTable.GetString8848)
                Me.Label7.Text = reader(StringTable.StringAt7211).ToString.Trim
                Me.Label14.Text = DataHelpers.LookupValue(reader(StringTable.IdColumnName), Me.ReportDate.SetDateInSaveFormat)
                RecalculateAmounts()
                Try
                    If UseBatchFilter Then
                        If Not _isEditing Then
                            Me.HelpBox.Text = StringTable.EmptyText
                            Me.HelpBox.DbCondition = StringTable.StringAt20359 & _editedGoodsIndex
                        Else
                            Me.HelpBox.DbCondition = StringTable.StringAt20360 & Me.HelpBox.HelpValues(Me.HelpBox.HelpValues.Length - 1) & StringTable.StringAt20361 & _editedGoodsIndex
                        End If
                    End If
                Catch

                End Try
            End If
            Finally
                DataHelpers.CloseReader(cmd, reader, Nothing)
            End Try
        End If
    End Sub
    Private Sub ToggleEnabledState(sender As Object, e As EventArgs)
        If _baseQuery.Trim <> StringTable.EmptyText Then
            Me.HelpTextBox2.Enabled = Me.RadioButton1.Checked
            LoadRecords()
        End If
    End Sub

    Private Sub ReloadData(sender As Object, e As EventArgs)
        LoadRecords()
    End Sub
    Private Sub PrintReport(sender As Object, e As EventArgs)
        Try
            If CanSave() Then
                Me.Panel3.Enabled = False

                If Me.CheckBox1.Checked Then
                    'Thuc hien luu phieu xac nhan san xuat
                    Dim conn As System.Data.OleDb.OleDbConnection = Nothing
                    Try
                        If Val(Me.SecondaryComboBox.Text) <> DataHelpers.RunCounter And Val(Me.SecondaryComboBox.Text) > 0 Then
                            conn = New System.Data.OleDb.OleDbConnection(StringTable.LazyString1955 & DataHelpers.PreviousBasePath & StringTable.GetString1043 & Val(Me.SecondaryComboBox.Text) & StringTable.LazyString1956 & StatusFiles.TitleText & StringTable.ConnectionSuffix)
                            conn.Open()
                        End If

                    Catch
                        Throw
                    End Try

                    Try
                        Me.TransferRecord(StringTable.StringAt7187 & BalanceTools.Choice91 & StringTable.StringAt7263 & Me.HelpTextBox1.HelpValues(Me.HelpTextBox1.HelpValues.Length - 1), True, conn)
                    Finally
                        If Val(Me.SecondaryComboBox.Text) <> DataHelpers.RunCounter And Val(Me.SecondaryComboBox.Text) > 0 Then
                            conn.Close()
                        End If
                    End Try
                Else
                    SaveEntry()
                End If
            End If
        Catch
            MsgBox(Err.Description)
            Me.Panel3.Enabled = True
        End Try
    End Sub

    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        My.Forms.BatchListForm.IsNewMode = False
        My.Forms.BatchListForm.IsLookupMode = True
        My.Forms.BatchListForm.ViewMode = 1
        My.Forms.BatchListForm.Show()
    End Sub
    Private Sub UpdateTabSelection(sender As Object, e As EventArgs)
        If Not _isDirty Then
            If Me.ItemSourceText.Text <> DataHelpers.SettingsStore(DataHelpers.DefaultGroupKey) Or Me.ActiveCheckBox.Checked Then
                Me.ComboBox1.SelectedIndex = 1
            Else
                Me.ComboBox1.SelectedIndex = 0
            End If
        End If
    End Sub
    Private Sub FillDefaultValues(sender As Object, e As EventArgs)
        Try
            If Me.HelpBox.Text.Trim <> StringTable.EmptyText Then
                If Not _isEditing Then
                    Me.Textbox4.Text = Me.HelpBox.HelpValues(0)
                    Me.Textbox3.Text = Me.HelpBox.HelpValues(2)
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub LoadRecordGrid() 'Thực hiện việc nạp lại phiếu xác nhận sản xuất vừa thêm
        Try
            DataHelpers.FillGrid(DataHelpers.Db.connectionString, StringTable.DetailQuery & _entryCounter, Me.EntriesGrid)
            UpdateButtonStates2()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ShowEditPanel(sender As Object, e As EventArgs)
        If _entryCounter > 0 Then
            Me.MainPanel.Enabled = False
            Me.ResultGrid.Visible = True
            Me.ResultGrid.BringToFront()
            LoadRecordGrid()
        Else
            MsgBox(StringTable.SelectRecordMessage)
            Me.Button3.Focus()
        End If
    End Sub

    Private Sub BeginNewRecord(sender As Object, e As EventArgs)
        Try
            _isAddingNew = True
            _challanMonth = 0
            Me.UnitTextBox.Text = StringTable.EmptyText
            Me.NotesHelpBox.Text = StringTable.EmptyText
            Me.EndDate.SetDateInShowFormat(DataHelpers.WorkingDate, False)
            Me.CodeTextBox.Text = StringTable.EmptyText
            Me.RemarksTextBox.Text = StringTable.EmptyText
            Me.SecondaryTextBox.Text = StringTable.EmptyText
            Me.StartDate.Text = StringTable.EmptyText
            Me.PrimaryTextBox.Text = StringTable.EmptyText
            Me.TypeComboBox.SelectedIndex = 0
            _challanYear = Me.EntriesGrid.RowCount
            Me.SummaryPanel.Enabled = False
            Me.DetailPanel.Enabled = True
            Me.UnitTextBox.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub BeginEditRecord(sender As Object, e As EventArgs)

        Try
            If Not IsNothing(Me.EntriesGrid.CurrentCell) Then
                _challanYear = Me.EntriesGrid.CurrentCell.RowIndex
            End If
            _isAddingNew = False
            _challanMonth = Me.EntriesGrid.CurrentRow.Cells(Me.IdColumn.Name).Value
            Me.SummaryPanel.Enabled = False
            Me.DetailPanel.Enabled = True
            Me.UnitTextBox.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub OpenSelectorForm(sender As Object, e As EventArgs)
        My.Forms.GridExportForm.OwnerForm = Me
        My.Forms.GridExportForm.SourceGrid = Me.ListGrid
        My.Forms.GridExportForm.Show()
    End Sub

    Private Sub DeleteCurrentRecord(sender As Object, e As EventArgs)
        Try
            If MsgBox(StringTable.ConfirmDeleteMessage, MsgBoxStyle.YesNo, StringTable.ConfirmDeleteTitle) = MsgBoxResult.Yes Then
                _challanMonth = Me.EntriesGrid.CurrentRow.Cells(Me.IdColumn.Name).Value
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.DeleteDetailSql & _challanMonth, False, True, StringTable.EmptyText)
                _challanYear = Me.EntriesGrid.CurrentRow.Index
                Me.EntriesGrid.Rows.RemoveAt(_challanYear)
                UpdateButtonStates2()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub UpdateButtonStates2()
        Try

            If Not Me.EntriesGrid.Rows.Count > 0 Then
                Me.ExportButton.Enabled = False
                Me.CloseButton.Enabled = False
                Me.PrintButton.PerformClick()
            Else
                Me.ExportButton.Enabled = True
                Me.CloseButton.Enabled = True
                Me.EntriesGrid.Focus()
                If _challanYear < Me.EntriesGrid.RowCount Then Me.EntriesGrid(0, _challanYear).Selected = True
            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SaveRecord(sender As Object, e As EventArgs)
        Try
            If Me.UnitTextBox.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.MissingCodeMessage)
                Me.UnitTextBox.Focus()
            ElseIf Me.CodeTextBox.Value = 0 Then
                MsgBox(StringTable.MissingQuantityMessage)
                Me.CodeTextBox.Focus()
            Else
                If _isAddingNew Then
                    _challanMonth = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.MaxIdQuery, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertDetailSql & _challanMonth & StringTable.GetString1076 & _entryCounter & StringTable.InsertDetailSuffix, False, True, StringTable.GetString1077 & _challanMonth)
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.UpdateDetailSql & Me.UnitTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString8966 & Me.NotesHelpBox.HelpValues(Me.NotesHelpBox.HelpValues.Length - 1) & StringTable.GetString8967 & Me.NotesHelpBox.Text.Trim.Replace("'", "''") & StringTable.DateFieldPart & IIf(Me.EndDate.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, Me.EndDate.Text) & StringTable.QuantityFieldPart & Me.CodeTextBox.Value & StringTable.PriceFieldPart & Me.RemarksTextBox.Value & StringTable.AmountFieldPart & Me.SecondaryTextBox.Value & StringTable.ExpiryFieldPart & IIf(Me.StartDate.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, Me.StartDate.Text) & StringTable.UnitFieldPart & Me.TypeComboBox.Text.Trim.Replace("'", "''") & StringTable.Text16084 & Me.PrimaryTextBox.Text.Trim.Replace("'", "''") & StringTable.WhereIdPart & _challanMonth, False, True, StringTable.EmptyText)
                LoadRecordGrid()
                Me.SetViewMode(sender, e)
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SyncDetailRecords(sender As Object, e As EventArgs)
        _challanNumber = 1
        Try

            Dim cmd As New System.Data.OleDb.OleDbCommand(StringTable.SelectDetailsSql & Me.ListGrid.CurrentRow.Cells(StringTable.CachedString773).Value & StringTable.SelectDetailsSuffix, DataHelpers.Db.connectionString)
            Dim reader As System.Data.OleDb.OleDbDataReader
            Dim itemId As Integer
            reader = cmd.ExecuteReader
            Try
            While reader.Read
                itemId = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.LookupItemSql & reader(StringTable.LookupString17323), True)
                If itemId > 0 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20356 & itemId & StringTable.GetString1046 & reader(StringTable.IdColumnName), True, True, StringTable.EmptyText)
                End If
            End While
            Finally
                DataHelpers.CloseReader(cmd, reader, Nothing)
            End Try
        Catch
            MsgBox(Err.Description)
        End Try
        ReportHelpers.ShowReportForm(ReportHelpers.Slot38, Me, False, False, False)
    End Sub

    Private Sub OpenItemPicker(sender As Object, e As EventArgs)
        Try
            DataHelpers.ShowEditDialog(Me.UnitTextBox, My.Forms.HelpSettingsForm.HelpDialogId, StringTable.HelpDialogTitle, StringTable.LazyString21370, Me, Nothing)
            Me.NotesHelpBox.Focus()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SetViewMode(sender As Object, e As EventArgs)
        Me.SummaryPanel.Enabled = True
        Me.DetailPanel.Enabled = False
        Me.EntriesGrid.Focus()
    End Sub
    Private Sub CancelEdit(sender As Object, e As EventArgs)
        If Me.DetailPanel.Enabled Then
            SetViewMode(sender, e)
        Else
            Me.ResultGrid.Visible = False
            Me.MainPanel.Enabled = True
            Me.Button3.Focus()
        End If
    End Sub

    Private Sub RecalculateTotal(sender As Object, e As EventArgs)
        Try
            Me.SecondaryTextBox.Text = Math.Round(Me.CodeTextBox.Value * Me.RemarksTextBox.Value, 2)
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub HandleKeyDown2(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleGridKey(sender, e.KeyCode)
    End Sub

    Private Sub LoadSelectedRowValues(sender As Object, e As DataGridViewCellEventArgs)
        Try
            If Not IsNothing(Me.EntriesGrid.CurrentRow) Then
                Me.UnitTextBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.DescriptionColumn.Name).Value
                If Me.EntriesGrid.CurrentRow.Cells(Me.RefColumn.Name).Value > 0 Then
                    Me.NotesHelpBox.SetHelpValue(Me.EntriesGrid.CurrentRow.Cells(Me.RefColumn.Name).Value)
                Else
                    Me.NotesHelpBox.Text = StringTable.EmptyText
                End If
                Me.EndDate.Text = Me.EntriesGrid.CurrentRow.Cells(Me.AmountColumn.Name).Value
                Me.CodeTextBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.DateColumn.Name).Value
                Me.RemarksTextBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.StatusColumn.Name).Value
                Me.SecondaryTextBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.NoteColumn.Name).Value
                Me.StartDate.Text = Me.EntriesGrid.CurrentRow.Cells(Me.CodeColumn.Name).Value
                Me.TypeComboBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.UnitColumn.Name).Value
                Me.PrimaryTextBox.Text = Me.EntriesGrid.CurrentRow.Cells(Me.TotalColumn.Name).Value
            End If
        Catch

        End Try
    End Sub

    Private Sub CheckAllRows(sender As Object, e As EventArgs)
        Dim i As Integer
        For i = 0 To Me.ListGrid.RowCount - 1
            Me.ListGrid.Item(Me.CheckBoxColumn1.Name, i).Value = Me.SelectAllCheckBox.Checked
        Next
    End Sub

    Private Sub OpenDetailView(sender As Object, e As EventArgs)
        If Me.ItemHelpBox.Text.Trim <> StringTable.EmptyText Then
            My.Forms.GoodsSetupForm.IsNewMode = False
            My.Forms.GoodsSetupForm.IsLookupMode = True
            My.Forms.GoodsSetupForm.SelectedItemId = Me.ItemHelpBox.HelpValues(Me.ItemHelpBox.HelpValues.Length - 1)
            My.Forms.GoodsSetupForm.SelectedGroupId = Me.ItemHelpBox.HelpValues(Me.ItemHelpBox.HelpValues.Length - 2)
            My.Forms.GoodsSetupForm.Show()
        Else
            MsgBox(StringTable.SelectItemMessage, MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub OpenRecordReport(sender As Object, e As EventArgs)
        If Me.BatchTextBox.Text.Trim <> StringTable.EmptyText Then
            My.Forms.BatchListForm.IsNewMode = False
            My.Forms.BatchListForm.IsLookupMode = True
            My.Forms.BatchListForm.ViewMode = 1
            My.Forms.BatchListForm.SelectedBatchId = _editedGoodsIndex
            My.Forms.BatchListForm.Show()
        End If
    End Sub
    Private Sub ShowSearchPanel(sender As Object, e As EventArgs)
        If _editedGoodsIndex > 0 Then
            DataHelpers.SelectMatchingRow(Me.LookupGrid, Me.LookupGrid.Columns(Me.LookupNameColumn.Name).Index, Me.LookupGrid.Columns(Me.GetSrNoColumn.Name).Index, _editedGoodsIndex)
        Else
            If Me.LookupGrid.RowCount > 0 Then
                Me.LookupGrid.Item(Me.LookupNameColumn.Name, 0).Selected = True
                Me.LookupGrid.Focus()
            Else
                Me.GetNewGoodsButton.Focus()
            End If
        End If

        _isAlerted = True
        Me.LookupPanel.Visible = True
        Me.LookupPanel.BringToFront()
        Me.MainPanel.Enabled = False
        Me.LookupGrid.Focus()
    End Sub
    Private Sub HideSearchPanel(sender As Object, e As EventArgs)
        Me.LookupPanel.Visible = False
        Me.MainPanel.Enabled = True
        Me.BatchTextBox.Focus()
    End Sub


    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ShowSearchPanel(sender, e)
        End If
    End Sub
    Private Sub ToggleSearchPanel(sender As Object, e As EventArgs)
        Try
            If Me.BatchTextBox.Text.Trim = StringTable.EmptyText Then
                If Not _isAlerted Then
                    _isAlerted = True
                    ShowSearchPanel(sender, e)
                Else
                    _isAlerted = False
                End If
            End If
        Catch

        End Try
    End Sub
#End Region
End Class
End Namespace
