Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports Localization
Namespace DataEntry

Partial Public Class BankImportForm
    Inherits System.Windows.Forms.Form

    Public SelectedId As Integer
    Dim _selectedName As String
    Dim _selectedCode As String

    Private Sub DeleteCheckedRows(sender As Object, e As EventArgs)
        Dim rowIndex As Integer
        For rowIndex = 0 To ItemsGrid.RowCount - 1
            If CBool(ItemsGrid(StringTable.LookupString23538(), rowIndex).Value) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23556() & ItemsGrid(IdColumn.Name, rowIndex).Value, False, True, StringTable.EmptyText())
            End If
        Next
        LoadRecords(False)
    End Sub
    Private Sub SaveEditedRow(sender As Object, e As EventArgs)
        _selectedName = SelectionBox.Text
        If _selectedName.Trim <> StringTable.EmptyText() Then
            _retryCount = CInt(ItemsGrid(IdColumn.Name, ItemsGrid.CurrentRow.Index).Value)
            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23557() & _selectedName.Replace("'", "''") & StringTable.LookupString23558() & CStr(_currentItemId) & StringTable.LookupString23559() & CStr(_currentRecordId) & StringTable.LookupString23560() & PathBox.Text.Replace("'", "''") & StringTable.GetString1107() & CStr(_retryCount), True, True, StringTable.EmptyText())
            ItemsGrid(SelectionNameColumn.Name, ItemsGrid.CurrentRow.Index).Value = _selectedName
            ItemsGrid(SelectionIdColumn.Name, ItemsGrid.CurrentRow.Index).Value = _currentRecordId
            ItemsGrid(DescriptionColumn.Name, ItemsGrid.CurrentRow.Index).Value = PathBox.Text
            ItemsGrid(SelectionTypeColumn.Name, ItemsGrid.CurrentRow.Index).Value = _currentItemId
            EndEditRow(sender, e)
        End If
    End Sub
    Private Sub BeginEditRow(sender As Object, e As EventArgs)
        PathBox.Text = ItemsGrid(DescriptionColumn.Name, ItemsGrid.CurrentRow.Index).Value.ToString.Trim
        If PathBox.Text.IndexOf(ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(ErrorColumn.Name).Value.ToString.Trim) = -1 Then
            PathBox.Text += StringTable.CachedText1528() & ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(ErrorColumn.Name).Value.ToString.Trim
        End If
        If PathBox.Text.Trim = StringTable.EmptyText() Then PathBox.Text = ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(ErrorColumn.Name).Value
        If ItemsGrid(SelectionNameColumn.Name, ItemsGrid.CurrentRow.Index).Value.ToString.Trim = StringTable.EmptyText() Then
            _currentRecordId = AltValueIndex
            _currentItemId = BalanceTools.Choice39
            SelectionBox.Text = DataHelpers.ExecuteScalar(DataHelpers.DbSession.connectionString, StringTable.LazyString1960() & CStr(AltValueIndex), True)
        Else
            _currentRecordId = ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(SelectionIdColumn.Name).Value
            _currentItemId = ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(SelectionTypeColumn.Name).Value
            If _currentRecordId > 0 Then
                SelectionBox.Text = ItemsGrid.Rows(ItemsGrid.CurrentRow.Index).Cells(SelectionNameColumn.Name).Value
            End If
        End If
        _isBusy = False
        HeaderPanel.Visible = True
        MainPanel.Visible = False
        ItemsGrid.Enabled = False
        SelectionBox.Focus()
    End Sub
    Private Sub EndEditRow(sender As Object, e As EventArgs)
        _isBusy = True
        HeaderPanel.Visible = False
        LookupPanel.Visible = False
        MainPanel.Visible = True
        ItemsGrid.Enabled = True
        ItemsGrid.Focus()
    End Sub
    Private Sub StartAddMode(sender As Object, e As EventArgs)
        IsAdding = True
        IsDirty = False : ImportFile()
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), StringTable.EmptyText())
        LoadRecords(False)
    End Sub
    Private Sub StartEditMode(sender As Object, e As EventArgs)
        IsAdding = False
        IsDirty = True : ImportFile()
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), StringTable.EmptyText())
        LoadRecords(False)
    End Sub
    Private Sub ShowMainPanel(sender As Object, e As EventArgs)
        SidePanel.SendToBack()
        SidePanel.Visible = False
        MainPanel.Visible = True
        MainPanel.BringToFront()
    End Sub
    Private Sub ShowAlternatePanel(sender As Object, e As EventArgs)
        MainPanel.SendToBack()
        SidePanel.Visible = True
        MainPanel.Visible = False
        SidePanel.BringToFront()
    End Sub
    Private Sub SaveSelectedPage(sender As Object, e As EventArgs)
        If Val(SourceSelector.Text) > 0 Then
            Dim records As ArrayList = RecordImporter.LoadRecord(CInt(SourceSelector.Text))
            SidePanel.Visible = False
            SidePanel.SendToBack()
            MainPanel.Visible = True
            MainPanel.BringToFront()
            If RecordImporter.ImportFile(SearchBox.Text, records, CInt(NameBox.Value), SelectedId) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14285(), StringTable.EmptyText())
                LoadRecords(False)
            End If
        End If
    End Sub
    Private Sub BrowseFile(sender As Object, e As EventArgs)
        FileChooser.Filter = StringTable.StringAt12500()
        If FileChooser.ShowDialog <> DialogResult.Cancel Then
            SearchBox.Text = FileChooser.FileName
        End If
    End Sub
    Private Sub GenerateNextNumber(sender As Object, e As EventArgs)
        SourceSelector.SelectedIndex = FormatSelector.SelectedIndex
        If Val(SourceSelector.Text) > 0 Then
            Try
                NameBox.Text = Val(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23561() & CStr(SelectedId), True)) + 1
            Catch
                NameBox.Text = DataHelpers.ExecuteScalar(DataHelpers.DbSession.connectionString, StringTable.GetString23562() & CStr(Val(SourceSelector.Text)), True)
            End Try
        End If
    End Sub
    Private Sub LoadHelpValues(sender As Object, e As EventArgs)
        ExtraOption1.Visible = False : ExtraOption2.Visible = False
        Try
            SelectedId = CInt(HelpBox.HelpValues(HelpBox.HelpValues.Length - 1))
            If SelectedId > 0 And HelpBox.Text.Trim <> StringTable.EmptyText() Then
                FooterPanel.Enabled = False
                PreviewPanel.BringToFront()
                PreviewPanel.Visible = True
                HeaderPanel.Visible = False
                SidePanel.Visible = False
                MainPanel.Visible = True
                MainPanel.BringToFront()
                If DataHelpers.IsModeOne Then
                    ExtraOption1.Visible = True : ExtraOption2.Visible = True
                    _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.CachedText1495()
                ElseIf DataHelpers.IsModeTwo Or DataHelpers.IsModeFour Or DataHelpers.IsModeThree Then
                    ExtraOption1.Visible = True : ExtraOption2.Visible = True
                    _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23564() & BalanceTools.Choice29 & StringTable.GetString23565() & CStr(SelectedId) & StringTable.CachedText1495()
                Else
                    _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.CachedText1495()
                End If
                LoadRecords(False)
                Try
                    FormatSelector.SelectedIndex = -1
                    FormatSelector.SelectedIndex = 0
                Catch

                End Try
                Try
                    Dim searchText As String = Mid(TextFormatter.PadText(HelpBox.Text, 10, " "c), 1, 10).Trim
                    Dim foundIndex As Integer = FormatSelector.FindString(searchText)
                    If foundIndex > 0 Then
                        FormatSelector.SelectedIndex = foundIndex
                    End If
                Catch

                End Try
                If DataHelpers.IsModeTwo Then
                    ProgressLabel.Visible = False
                    ItemsGrid.Columns.Item(NameColumn.Index).Visible = False
                    ItemsGrid.Columns.Item(FlagColumn.Index).Visible = False
                    ItemsGrid.Columns.Item(IdColumn.Index).Visible = False
                    ItemsGrid.Columns.Item(CodeColumn.Index).Visible = False
                    ItemsGrid.Columns.Item(NoteColumn.Index).Visible = False
                End If
                ItemsGrid.Focus()
            Else
                MsgBox(StringTable.GetString23566(), MsgBoxStyle.Information)
                HelpBox.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ReportCheckedRows(sender As Object, e As EventArgs)
        Dim count = 0
        Dim rowIndex As Integer
        For rowIndex = 0 To ItemsGrid.RowCount - 1
            If CBool(ItemsGrid.Rows(rowIndex).Cells(SelectColumn.Name).Value) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23567() & ItemsGrid(IdColumn.Name, rowIndex).Value, False, True, StringTable.EmptyText())
                count += 1
            End If
        Next
        MsgBox(count.ToString & StringTable.GetString23568(), MsgBoxStyle.Information)
        LoadRecords(False)
    End Sub
    Private Sub ExportCheckedRows(sender As Object, e As EventArgs)
        Dim count = 0
        Dim rowIndex As Integer
        For rowIndex = 0 To ItemsGrid.RowCount - 1
            If CBool(ItemsGrid.Rows(rowIndex).Cells(SelectColumn.Name).Value) Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString23569() & ItemsGrid(IdColumn.Name, rowIndex).Value, False, True, StringTable.EmptyText())
                count += 1
            End If
        Next
        MsgBox(count.ToString & StringTable.GetString23570(), MsgBoxStyle.Information)
        LoadRecords(False)
    End Sub
    Private Sub OpenLookupForm(sender As Object, e As EventArgs)
        Me.Enabled = False
        Global.App.Forms2.MainForm.ImportPreview.SourcePath = SearchBox.Text.Trim
        Global.App.Forms2.MainForm.ImportPreview.Show()
    End Sub
    Private Sub BuildQueryWithHeader(sender As Object, e As EventArgs)
        If DataHelpers.IsModeOne Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.GetString23571()
        ElseIf DataHelpers.IsModeTwo Or DataHelpers.IsModeFour Or DataHelpers.IsModeThree Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23564() & BalanceTools.Choice29 & StringTable.GetString23565() & CStr(SelectedId) & StringTable.GetString23571()
        Else
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.GetString23571()
        End If
        LoadRecords(False)
    End Sub
    Private Sub BuildQuery(sender As Object, e As EventArgs)
        If DataHelpers.IsModeOne Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.CachedText1495()
        ElseIf DataHelpers.IsModeTwo Or DataHelpers.IsModeFour Or DataHelpers.IsModeThree Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23564() & BalanceTools.Choice29 & StringTable.GetString23565() & CStr(SelectedId) & StringTable.CachedText1495()
        Else
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.CachedText1495()
        End If
        LoadRecords(False)
    End Sub
    Private Sub ApplyFilter(sender As Object, e As EventArgs)
        Dim hasRecord As Boolean = _currentRecordId > 0
        If hasRecord Then
            DataHelpers.SelectMatchingRow(LookupGrid, LookupGrid.Columns(LookupNameColumn.Name).Index, LookupGrid.Columns(LookupIdColumn.Name).Index, _currentRecordId)
        Else
            If LookupGrid.RowCount > 0 Then LookupGrid(LookupNameColumn.Name, 0).Selected = True
        End If
        LookupPanel.Visible = True
        LookupPanel.BringToFront()
        HeaderPanel.Enabled = False
        LookupGrid.Focus()
    End Sub
    Private Sub HandleLeave(sender As Object, e As EventArgs)
        LookupButton.Visible = True
        If SelectionBox.Text.Trim = StringTable.EmptyText() Then
            Try
                If _isBusy = False Then
                    _isBusy = True
                    ApplyFilter(sender, e)
                Else
                    _isBusy = False
                End If
            Catch

            End Try
        End If
    End Sub
    Private Sub OnSpaceKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Space Then
            ApplyFilter(sender, e)
        End If
    End Sub
    Private Sub RunSearchQuery(sender As Object, e As EventArgs)
        DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1973() & IIf(LookupFilterSelector.SelectedIndex > 0, StringTable.LazyString1972() & LookupFilterSelector.Text.Replace("'", "''") & StringTable.GetString1059(), StringTable.EmptyText()) & StringTable.LazyString1934(), LookupGrid)
    End Sub
    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If HeaderPanel.Visible Or PreviewPanel.Visible Then
                If e.KeyCode = Keys.Enter Then
                    e.Handled = True
                    _currentRecordId = CInt(LookupGrid.CurrentRow.Cells(LookupIdColumn.Name).Value)
                    _currentItemId = CInt(LookupGrid.CurrentRow.Cells(LookupTypeColumn.Name).Value)
                    _selectedCode = LookupGrid.CurrentRow.Cells(LookupCodeColumn.Name).Value
                    SelectionBox.Text = LookupGrid.CurrentRow.Cells(LookupNameColumn.Name).Value
                    ReturnToGrid(sender, e)
                ElseIf e.KeyCode = Keys.Escape Then
                    ReturnToGrid(sender, e)
                End If
            End If
        Catch

        End Try
    End Sub
    Private Sub BuildFullQuery(sender As Object, e As EventArgs)
        If DataHelpers.IsModeOne Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.GetString23572()
        ElseIf DataHelpers.IsModeTwo Or DataHelpers.IsModeFour Or DataHelpers.IsModeThree Then
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23564() & BalanceTools.Choice29 & StringTable.GetString23565() & CStr(SelectedId) & StringTable.GetString23572()
        Else
            _queryText = StringTable.StringAt12309() & SetQryFld4Grid(ItemsGrid) & StringTable.GetString23563() & CStr(SelectedId) & StringTable.GetString23572()
        End If
        LoadRecords(True)
    End Sub
    Private Sub SaveCheckedRows(sender As Object, e As EventArgs)
        _selectedName = SelectionBox.Text
        Dim description As String = StringTable.EmptyText()
        If _selectedName.Trim <> StringTable.EmptyText() Then
            Dim rowIndex As Integer
            For rowIndex = 0 To ItemsGrid.RowCount - 1
                If CBool(ItemsGrid.Rows(rowIndex).Cells(SelectColumn.Name).Value) Then
                    description = StringTable.EmptyText()
                    Try
                        description = ItemsGrid(DescriptionColumn.Name, rowIndex).Value.ToString.Trim
                        If description.IndexOf(ItemsGrid.Rows(rowIndex).Cells(ErrorColumn.Name).Value.ToString.Trim) = -1 Then description = description & StringTable.CachedText1528() & ItemsGrid.Rows(rowIndex).Cells(ErrorColumn.Name).Value.ToString.Trim
                        If description.Trim = StringTable.EmptyText() Then description = ItemsGrid.Rows(rowIndex).Cells(ErrorColumn.Name).Value
                    Catch ex As Exception

                    End Try
                    Try
                        If ItemsGrid.Rows(rowIndex).Cells(SelectionNameColumn.Name).Value.ToString.Trim = StringTable.EmptyText() Then
                            _retryCount = CInt(ItemsGrid(IdColumn.Name, rowIndex).Value)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23557() & _selectedName.Replace("'", "''") & StringTable.LookupString23558() & CStr(_currentItemId) & StringTable.LookupString23559() & CStr(_currentRecordId) & StringTable.LookupString23560() & description.Replace("'", "''") & StringTable.GetString1107() & CStr(_retryCount), True, True, StringTable.EmptyText())
                            ItemsGrid(SelectionNameColumn.Name, rowIndex).Value = _selectedName
                            ItemsGrid(SelectionIdColumn.Name, rowIndex).Value = _currentRecordId
                            ItemsGrid(DescriptionColumn.Name, rowIndex).Value = description
                            ItemsGrid(SelectionTypeColumn.Name, rowIndex).Value = _currentItemId
                        End If
                    Catch

                    End Try
                End If
                ItemsGrid(StringTable.LookupString23538(), rowIndex).Value = False
            Next
            EndEditRow(sender, e)
        End If
    End Sub
    Private Sub ShowHelpPanel(sender As Object, e As EventArgs)
        InfoPanel.Visible = True
        InfoPanel.BringToFront()
        InfoBox.Focus()
    End Sub
End Class
End Namespace
