Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization
Namespace Reports
Partial Public Class EWayBillForm
    Inherits System.Windows.Forms.Form
    Private Sub InitializeGrid()
        Dim i As Integer = 0
        If _isGridBuilt = False Then
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15691, StringTable.GetText15712, 100, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15698, StringTable.GetText15713, 100, True, False, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15700, StringTable.GetText15713, 100, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetString3815, StringTable.GetText15714, 225, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetStringSlot2616, StringTable.GetText15715, 140, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetStringSlot2417, StringTable.GetText15692, 100, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.CachedString5491, StringTable.GetText15716, 225, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.CachedString5493, StringTable.GetText15717, 140, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.CachedString5494, StringTable.GetText15718, 100, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.ColumnKey10, StringTable.GetText15719, 100, True, False, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15711, StringTable.GetText15719, 100, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.ColumnKey12, StringTable.GetText15720, 70, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetString3828, StringTable.GetText3527, 100, False, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15721, StringTable.GetString951, 50, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.CachedString5500, StringTable.GetText15722, 70, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetStringSlot2312, StringTable.CachedString5451, 30, True, True, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText3667, StringTable.GetString3946, 50, True, False, False, True, True, False, i, False)
            i += 1
            DataHelpers.AddColumn(DetailGrid, StringTable.GetText15723, StringTable.GetText15723, 50, True, False, False, True, True, False, i, False)
            Me._isGridBuilt = True
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15691, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15698, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15700, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetString3815, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetStringSlot2616, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetStringSlot2417, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.CachedString5491, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.CachedString5493, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.CachedString5494, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.ColumnKey10, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15711, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.ColumnKey12, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetString3828, False, StringTable.GetString1019)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15721, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.CachedString5500, True, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetStringSlot2312, False, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText3667, False, StringTable.EmptyText)
            ReportExporter.SetColumnTooltip(DetailGrid, StringTable.GetText15723, False, StringTable.EmptyText)
            ScreenScaler.ScaleGridColumns(DetailGrid, -1)
        End If
    End Sub
    Private Sub ReloadAndFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If HeaderPanel.Visible And NewEntryPanel.Visible = False Then
                HeaderPanel.Visible = False
                ListPanel.BringToFront()
                ListPanel.Visible = True
                If _isSaved Then
                    CommitPending()
                    DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseTable & StringTable.GetText15703 & CStr(-1), DetailGrid)
                End If
                If ListGrid.RowCount = 0 Then
                    RefreshList(sender, e)
                End If
                ListPanel.Focus()
                ListGrid.Focus()
                Try
                    If ListGrid.RowCount > 0 And ListGrid.RowCount > _pageIndex Then ListGrid.Item(_recordCount, _pageIndex).Selected = True
                Catch
                End Try
            End If
        Catch
        End Try
    End Sub
    Private Sub SaveAndReload(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Not ValidateInputs() Then
                SaveRecord()
                ReloadAndFocus(sender, e)
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Information)
        End Try
    End Sub
    Public Function ValidateInputs() As Object
        ValidateInputs = False
        If TypeComboBox.SelectedIndex = 0 Then
            ValidateInputs = True
            MsgBox(StringTable.GetText15724, MsgBoxStyle.Information)
            TypeComboBox.Focus()
        ElseIf TypeComboBox.SelectedIndex = 1 And Me.OtherTypeTextBox.Text.Trim = StringTable.EmptyText Then
            ValidateInputs = True
            MsgBox(StringTable.GetText15725, MsgBoxStyle.Information)
            Me.OtherTypeTextBox.Focus()
        ElseIf Me.DescriptionTextBox.Text.Trim = StringTable.EmptyText Then
            ValidateInputs = True
            MsgBox(StringTable.GetText15726, MsgBoxStyle.Information)
            Me.DescriptionTextBox.Focus()
        ElseIf Me.ReferenceTextBox.Text.Trim = StringTable.EmptyText And TypeComboBox.SelectedIndex <> 0 And TypeComboBox.SelectedIndex <> 1 Then
            ValidateInputs = True
            Dim message As String = StringTable.EmptyText
            Select Case TypeComboBox.SelectedIndex
                Case 1
                    message = StringTable.GetText15727
                Case 2
                    message = StringTable.GetText15728
                Case 3
                    message = StringTable.GetText15729
                Case 4
                    message = StringTable.GetText15730
            End Select
            MsgBox(message, MsgBoxStyle.Information)
            Me.ReferenceTextBox.Focus()
        ElseIf DateHelper.YyyyMmDdToDisplay(Me.DocDateTextBox.Text.Trim) = StringTable.EmptyText And (TypeComboBox.SelectedIndex <> 1 And TypeComboBox.SelectedIndex <> 0) Then
            ValidateInputs = True
            MsgBox(StringTable.GetText15731, MsgBoxStyle.Information)
            Me.DocDateTextBox.Focus()
        ElseIf DataHelpers.RunCounter = 2017 Then
            ValidateInputs = True
            MsgBox(StringTable.GetText15732, MsgBoxStyle.Information)
            Me.DocDateTextBox.Focus()
        End If
    End Function
    Public Function SaveRecord() As Integer
        Dim sql As String = StringTable.EmptyText
        Try
            If _isSaved = False Then
                _currentRecordId = DataHelpers.NextRecordId(DataHelpers.ConnectionHolder2.connectionString, _dataFolder, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3705 & _dataFolder & StringTable.GetText3706 & CStr(_currentRecordId) & StringTable.GetString1076 & CStr(DataHelpers.ActiveId) & StringTable.CloseText, True, True, StringTable.EmptyText)
                _pageIndex = Me.ListGrid.RowCount
                _isSaved = True
            End If
            Try
                sql = StringTable.CachedText1268 & _dataFolder & StringTable.GetText3713
                sql += StringTable.GetText15733 & Me.NumberTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1094
                sql += StringTable.GetText15734 & Me.DescriptionTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1059
                sql += StringTable.GetText3753 & CStr(_currentRecordId)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText)
                sql = StringTable.CachedText1268 & _dataFolder & StringTable.GetText3713
                sql += StringTable.GetText15735 & Me.ReferenceTextBox.Text.Replace("'", "''") & StringTable.GetText15736 & IIf(Val(Me.DocDateTextBox.Text) = 0, 0, DateHelper.ToCompactDate(Me.DocDateTextBox.Text)) & StringTable.GetString1076
                sql += StringTable.GetText15737 & IIf(Val(Me.DocDateTextBox.Text) = 0, StringTable.EmptyText, Me.DocDateTextBox.Text.Replace("'", "''")) & StringTable.GetString1094
                sql += StringTable.GetText15738 & CStr(TypeComboBox.SelectedIndex) & StringTable.GetString1076
                sql += StringTable.GetText15739 & Me.OtherTypeTextBox.Text.Replace("'", "''") & StringTable.GetString1059
                sql += StringTable.GetText3753 & CStr(_currentRecordId)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText)
                sql = StringTable.CachedText1268 & _dataFolder & StringTable.GetText3713
                sql += StringTable.GetText15740 & IIf(Val(Me.ValidUntilTextBox.Text) = 0, 0, DateHelper.ToCompactDate(Me.ValidUntilTextBox.Text)) & StringTable.GetString1076
                sql += StringTable.GetText15741 & IIf(Val(Me.ValidUntilTextBox.Text) = 0, StringTable.EmptyText, Me.ValidUntilTextBox.Text.Replace("'", "''")) & StringTable.GetString1094
                sql += StringTable.GetText15742 & Me.RemarksTextBox.Text.Trim.Replace("'", "''") & StringTable.GetText15743 & Date.Now.Month
                sql += StringTable.GetText3753 & CStr(_currentRecordId)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
            Try
                Dim codes, ids, code As String, recordId As Integer
                codes = StringTable.EmptyText : ids = StringTable.EmptyText : code = StringTable.EmptyText : recordId = 0
                For i As Integer = 0 To Me.DetailGrid.RowCount - 1
                    code = Me.DetailGrid.Rows(i).Cells(StringTable.GetText15691).Value
                    recordId = Me.DetailGrid.Rows(i).Cells(StringTable.GetText3667).Value
                    If code <> StringTable.EmptyText Then
                        If codes.Trim = StringTable.EmptyText Then
                            codes = code
                        Else
                            codes += StringTable.GetString1076 & code
                        End If
                    End If
                    If recordId <> 0 Then
                        If ids.Trim = StringTable.EmptyText Then
                            ids = CStr(recordId)
                        Else
                            ids += StringTable.GetString1076 & CStr(recordId)
                        End If
                    End If
                Next
                sql = StringTable.CachedText1268 & _dataFolder & StringTable.GetText3713
                sql += StringTable.GetText15744 & codes & StringTable.GetText15745 & ids & StringTable.GetString1094
                sql += StringTable.GetText15746 & CStr(Me.DetailGrid.RowCount)
                sql += StringTable.GetText3753 & CStr(_currentRecordId)
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.EmptyText)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            End Try
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Function
    Private Sub ConfirmEdit(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not ValidateInputs() Then
            _isEditing2 = False
            SaveRecord()
            Me.SetButtonsEnabled(False)
            Me.NewEntryTextBox.Text = StringTable.EmptyText
            Me.DetailPanel.Enabled = False
            Me.NewEntryPanel.Visible = True
            Me.NewEntryPanel.BringToFront()
            Me.NewEntryTextBox.Focus()
        End If
    End Sub
    Private Sub DeleteCurrentRow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If Me.DetailGrid.RowCount >= 1 Then
                If MsgBox(StringTable.CachedString5436, MsgBoxStyle.Information Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, StringTable.GetText3671) = MsgBoxResult.Yes Then
                    If MsgBox(StringTable.GetString3942, MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, StringTable.GetText3671) = MsgBoxResult.Yes Then
                        _currentId = Me.DetailGrid.CurrentRow.Cells(StringTable.GetString3946).Value
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _archiveFolder & StringTable.GetText15747 & CStr(_currentId), True, True, StringTable.EmptyText)
                        Me.DetailGrid.Rows.Remove(DetailGrid.CurrentRow)
                        Me.CountLabel.Text = CStr(Me.DetailGrid.RowCount)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub AddNewRecord(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sql As String = StringTable.EmptyText
        Try
            _currentId = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetText3765 & _archiveFolder & StringTable.GetText15748 & Me.NewEntryTextBox.Text.Replace("'", "''") & StringTable.GetString1059, True)
            _previousRowCount = Me.DetailGrid.RowCount
            Try
                If _currentId > 0 Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268 & _archiveFolder & StringTable.GetText15749 & CStr(_currentRecordId) & StringTable.GetText3710 & CStr(_currentId), True, True, StringTable.EmptyText)
            Catch
            End Try
            Me.ShowGrid(sender, e)
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try
    End Sub
    Private Sub ShowGrid(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.NewEntryPanel.Visible Then
            DataHelpers.FillGrid(DataHelpers.ConnectionHolder2.connectionString, _baseTable & StringTable.GetText15703 & CStr(_currentRecordId), Me.DetailGrid)
            InitializeGrid()
            If Me.DetailGrid.RowCount > 0 And Me.DetailGrid.RowCount > _previousRowCount Then Me.DetailGrid.Item(_helpPageIndex, _previousRowCount).Selected = True
            Me.NewEntryPanel.Visible = False
            Me.DetailPanel.Enabled = True
            Me.DetailPanel.BringToFront()
            Me.SetButtonsEnabled(True)
            NavigationPanel.Visible = True
            ActionPanel.Visible = True
            Me.DetailGrid.Focus()
        End If
    End Sub
    Private Sub GridCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        DataHelpers.PositionEditor(e, Me.EditorTextBox, Nothing)
    End Sub
    Private Sub SuppressEnterKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then e.Handled = True
    End Sub
    Private Sub FilterKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        DataHelpers.HandleKeyChar(e.KeyChar, Me.EditorTextBox)
    End Sub
    Private Sub FocusGridOnNavigation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
            Me.DetailGrid.Focus()
        End If
    End Sub
    Private Sub EditCurrentCell(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.DetailGrid.Rows.Count >= 1 Then
            DataHelpers.BeginCellEdit(Me.DetailGrid, Me.DetailGrid.CurrentCell.ColumnIndex, Me.EditorTextBox)
        End If
    End Sub
    Private Sub HandleEditorKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        DataHelpers.HandleNavigationKey(sender, e.KeyCode)
    End Sub
End Class
End Namespace
