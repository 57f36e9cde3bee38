Imports System.Data.OleDb
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL.melraRel.ToolModule
Imports App.Forms
Imports Localization

Namespace Reports
Partial Public Class EditorForm
    Inherits System.Windows.Forms.Form

    Public AccountMode As Integer

    Private Sub OnFormLoad(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            Call DataHelpers.ArrangeChildForm(Me, -1, -1, -1, True)
            My.Forms.SaleForm.CustomerNameBox.Text = Me.GetCaption01().Text

            If AccountMode = DefaultValue Then
                Me.GetSelectColumn().Visible = True
                Me.GetStatusColumn().Visible = False
                Me.GetPriceColumn().Visible = False
                Me.GetReferenceColumn().Visible = False
                Me.GetOwnerColumn().Visible = False
                Me.GetTotalColumn().Visible = False
                Me.GetNotesColumn().Visible = False
                Me.GetLocationColumn().Visible = False
                Me.GetCategoryColumn().Visible = False
                Me.GetSupplierColumn().Visible = False
                Me.GetUnitColumn().Visible = False
                Me.GetTaxColumn().Visible = False
                Me.GetDiscountColumn().Visible = False
                Me.GetWeightColumn().Visible = False
                Me.GetBatchColumn().Visible = False
                Me.GetExpiryColumn().Visible = False
                Me.GetAddButton().Visible = True
                Me.GetInputBox03().Enabled = False
                Me.GetInputBox15().Enabled = False
                Me.GetEditButton().Visible = False
            End If
            _currentFilter = StringTable.LookupString15346()
            Me.GetGridPanel().DbSourceFile = DataHelpers.CurrentPath & StringTable.GetString1020()
            Me.GetGridPanel().DbPassword = StatusFiles.TitleText
            Dim grid As DataGridView = GetDataGrid()
            Call ScreenScaler.ScaleGridColumns(grid, -1)
            SetDataGrid(grid)
            Call LoadGrid()    '3.排序
            grid = GetDataGrid()
            Call SetQryFld4Grid(grid)   '4.鎖定欄位
            SetDataGrid(grid)
            Me.Show()
        Catch
            MsgBox(Err.Description, vbInformation, Err.Source)
        End Try
    End Sub
    Private Sub OnBackClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        If Me.GetDetailPanel().Visible Then
            HidePanel(Sender, e)
        ElseIf Me.GetEntryPanel().Visible Then
            OnCancelClicked(Sender, e)
        Else
            Me.Close()
        End If
    End Sub
    Private Sub OnCancelClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        _selectedId = 0
        GetGridPanel().Enabled = True
        GetEntryPanel().Visible = False
        _isAddMode = False
        GetDataGrid().Focus()
    End Sub


    Private Sub FillRow(Optional ByVal row As Integer = 0, Optional ByVal reader As OleDbDataReader = Nothing)
        Dim cmd As OleDbCommand = Nothing
        Dim id As Integer = _selectedId
        Try
            If IsNothing(reader) Then
                If _isAddMode = False Then
                    GetDataGrid().Rows.Add(1)
                    row = GetDataGrid().RowCount - 1
                    GetDataGrid().Item(GetGradeColumn().Name, row).Value = id
                Else
                    row = GetDataGrid().CurrentCell.RowIndex
                End If
                cmd = New OleDbCommand(_currentFilter & StringTable.LazyString2126() & GetDataGrid().Item(GetGradeColumn().Name, row).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = cmd.ExecuteReader
                reader.Read()
            End If

            If reader.HasRows Then
                GetDataGrid().Rows(row).Cells(GetGradeColumn().Name).Value = reader(StringTable.KeyField())
                GetDataGrid().Rows(row).Cells(GetSelectColumn().Name).Value = reader(StringTable.LazyString2231())
                GetDataGrid().Rows(row).Cells(GetCodeColumn().Name).Value = reader(StringTable.CachedText6064())
                GetDataGrid().Rows(row).Cells(GetNameColumn().Name).Value = reader(StringTable.NameField())
                GetDataGrid().Rows(row).Cells(GetSizeColumn().Name).Value = reader(StringTable.SizeField())
                GetDataGrid().Rows(row).Cells(GetStatusColumn().Name).Value = reader(StringTable.CachedString14890())
                GetDataGrid().Rows(row).Cells(GetPriceColumn().Name).Value = Math.Round(Val(reader(StringTable.CachedString14895()).ToString), 2)
                GetDataGrid().Rows(row).Cells(GetDateColumn().Name).Value = reader(StringTable.CachedString14896())
                GetDataGrid().Rows(row).Cells(GetReferenceColumn().Name).Value = reader(StringTable.LookupString15281())
                GetDataGrid().Rows(row).Cells(GetColorColumn().Name).Value = reader(StringTable.CachedString767())
                GetDataGrid().Rows(row).Cells(GetQuantityColumn().Name).Value = reader(StringTable.LookupString15248())
                GetDataGrid().Rows(row).Cells(GetOwnerColumn().Name).Value = reader(StringTable.LookupString15264())
                GetDataGrid().Rows(row).Cells(GetTotalColumn().Name).Value = reader(StringTable.LookupString15253())
                GetDataGrid().Rows(row).Cells(GetNotesColumn().Name).Value = reader(StringTable.LookupString15258())
                GetDataGrid().Rows(row).Cells(GetLocationColumn().Name).Value = reader(StringTable.CachedString14889())
                GetDataGrid().Rows(row).Cells(GetCategoryColumn().Name).Value = reader(StringTable.GetString14551())
                GetDataGrid().Rows(row).Cells(GetSupplierColumn().Name).Value = reader(StringTable.CachedText1276())
                GetDataGrid().Rows(row).Cells(GetUnitColumn().Name).Value = reader(StringTable.CachedString14891())
                GetDataGrid().Rows(row).Cells(GetTaxColumn().Name).Value = reader(StringTable.CachedString14893())
                GetDataGrid().Rows(row).Cells(GetBatchColumn().Name).Value = reader(StringTable.ResourceString14251())
                GetDataGrid().Rows(row).Cells(GetExpiryColumn().Name).Value = reader(StringTable.ResourceString14252())
            End If
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        If Not IsNothing(cmd) Then
            Dim conn As OleDbConnection = Nothing
            Call DataHelpers.CloseDbObjects(cmd, reader, conn)
            UpdateButtonStates()
        End If
    End Sub

    Public Sub LoadGrid()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim reader As OleDbDataReader
            Dim row As Integer = 0
            If DataHelpers.baseCommandText = StringTable.DefaultText() Then
                cmd = New OleDbCommand(_currentFilter, DataHelpers.ConnectionHolder2.connectionString)
            Else
                cmd = New OleDbCommand(DataHelpers.baseCommandText, DataHelpers.ConnectionHolder2.connectionString)
            End If
            reader = cmd.ExecuteReader
            GetDataGrid().Rows.Clear()
            Do While reader.Read
                GetDataGrid().Rows.Add(1)
                Call FillRow(row, reader)
                row = row + 1
            Loop
            reader.Close()
            cmd.Dispose()
            UpdateButtonStates()
            GetDataGrid().Sort(GetDataGrid().Columns(GetCodeColumn().Name), System.ComponentModel.ListSortDirection.Ascending)
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub
    Private Sub UpdateButtonStates()
        If Me.GetDataGrid().Rows.Count > 0 Then
            Me.GetButton03().Enabled = True
            Me.GetButton04().Enabled = True
            Me.GetButton05().Enabled = True
            Me.GetButton01().Enabled = True
            If _pageIndex < Me.GetDataGrid().RowCount And Me.GetDataGrid().Columns(_errorCount).Visible = True Then
                GetDataGrid().Item(_errorCount, _pageIndex).Selected = True
            End If
        Else
            Me.GetButton04().Enabled = False
            Me.GetButton05().Enabled = False
            Me.GetButton01().Enabled = False
        End If
    End Sub

    Private Sub OnSaveClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim sql As String = StringTable.DefaultText()
            sql = StringTable.LookupString15347() & GetInputBox01().Text.Trim.Replace("'", "''") & StringTable.JoinText() & GetInputBox16().Text.Trim.Replace("'", "''") & StringTable.GetString1059()
            sql = sql & StringTable.LookupString15348() & _
                    Me.GetInputBox03().Value() & StringTable.LookupString15349() & Me.GetInputBox15().Value() & StringTable.LookupString15350() & Me.GetInputBox10().Value()
            sql = sql & StringTable.GetString1121() & _selectedId
            Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, sql, True, True, StringTable.DefaultText())
            Call BalanceTools.ExportYearlyRecords(_selectedId)
            Call FillRow()
            UpdateButtonStates()
            Call OnCancelClicked(Sender, e)
        Catch
            MsgBox(Err.Description, vbInformation, StringTable.GetString1156())
        End Try
    End Sub

    Private Sub OnOpenSearchClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        _isAddMode = False
        Me.Enabled = False
        My.Forms.SaleSearchForm.Show()
        My.Forms.SaleSearchForm.SearchButton.PerformClick()
    End Sub

    Private Sub OnEditClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.GetEntryPanel().BringToFront()
            Me.GetEntryPanel().Visible = True
            If IsNothing(GetDataGrid().CurrentCell) = False Then
                _pageIndex = GetDataGrid().CurrentCell.RowIndex
                _errorCount = GetDataGrid().CurrentCell.ColumnIndex
            End If
            Me.GetGridPanel().Enabled = False
            _isAddMode = True
            LoadSelectedRowToEditors()
            If Me.GetInputBox03().Enabled Then
                Me.GetInputBox03().Focus()
            Else
                Me.GetInputBox10().Focus()
            End If
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub

    Private Sub OnDeleteClicked(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Try
            GetDataGrid().Focus()
            If MsgBox(StringTable.LookupString15351(), MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + vbYesNo + vbDefaultButton2, StringTable.CachedText1255()) = vbYes Then
                    _selectedId = Me.GetDataGrid().CurrentRow.Cells(Me.GetGradeColumn().Name).Value
                    If Me.GetDataGrid().CurrentRow.Cells(GetLocationColumn().Name).Value = 0 And Me.GetDataGrid().CurrentRow.Cells(GetCategoryColumn().Name).Value = 0 _
                     And Me.GetDataGrid().CurrentRow.Cells(GetSupplierColumn().Name).Value = 0 And Me.GetDataGrid().CurrentRow.Cells(GetUnitColumn().Name).Value = 0 _
                     And Me.GetDataGrid().CurrentRow.Cells(GetTaxColumn().Name).Value = 0 And Me.GetDataGrid().CurrentRow.Cells(GetDiscountColumn().Name).Value = 0 _
                     And Me.GetDataGrid().CurrentRow.Cells(GetWeightColumn().Name).Value = 0 Then
                        Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15352() & _selectedId, True, True, StringTable.DefaultText())
                        _pageIndex = Me.GetDataGrid().CurrentRow.Index
                        Me.GetDataGrid().Rows.RemoveAt(_pageIndex)
                        Call UpdateButtonStates()
                    Else
                        MsgBox(StringTable.LookupString15353(), vbCritical)
                        GetDataGrid().Focus()
                    End If
                End If
            End If
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
        GetDataGrid().Focus()
    End Sub
    Private Sub LoadSelectedRowToEditors()
        Try
            _selectedId = Me.GetDataGrid().CurrentRow.Cells(Me.GetGradeColumn().Name).Value
            Me.GetCountLabel().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetCodeColumn().Name).Value
            Me.GetInputBox18().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetSizeColumn().Name).Value
            Me.GetTitleLabel().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetNameColumn().Name).Value
            Me.GetInputBox03().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetStatusColumn().Name).Value
            Me.GetInputBox15().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetPriceColumn().Name).Value
            Me.GetInputBox10().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetDateColumn().Name).Value
            Me.GetInputBox01().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetReferenceColumn().Name).Value
            Me.GetInputBox16().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetColorColumn().Name).Value
            Me.GetInputBox19().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetOwnerColumn().Name).Value
            Me.GetInputBox20().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetTotalColumn().Name).Value
            Me.GetInputBox21().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetNotesColumn().Name).Value

            Me.GetInputBox02().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetLocationColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox04().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetCategoryColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox05().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetSupplierColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox06().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetUnitColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox07().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetTaxColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox11().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetBatchColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetInputBox12().Text = NewLateBinding.LateGet(Nothing, GetType(Math), StringTable.CachedText1280(), New Object() {Me.GetDataGrid().CurrentRow.Cells(Me.GetExpiryColumn().Name).Value}, Nothing, Nothing, Nothing)
            Me.GetSearchTextbox().Text = Me.GetDataGrid().CurrentRow.Cells(Me.GetQuantityColumn().Name).Value
        Catch
            MsgBox(Err.Description, vbCritical, Err.Source)
        End Try
    End Sub
    Private Sub OnGridKeyDown(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If Me.GetDataGrid().Rows.Count > 0 Then
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If Me.GetButton04().Enabled Then
                    e.Handled = True
                    Call OnEditClicked(Sender, e)
                End If
            ElseIf e.KeyCode = Keys.Space And Me.GetSelectColumn().Visible Then
                Me.GetDataGrid().CurrentRow.Cells(Me.GetSelectColumn().Name).Value = Not Me.GetDataGrid().CurrentRow.Cells(Me.GetSelectColumn().Name).Value
                Call DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString15354() & Me.GetDataGrid().CurrentRow.Cells(Me.GetSelectColumn().Name).Value & StringTable.GetString1046() & Me.GetDataGrid().CurrentRow.Cells(Me.GetGradeColumn().Name).Value, True, True, StringTable.DefaultText())
            End If
        End If
    End Sub
End Class
End Namespace
