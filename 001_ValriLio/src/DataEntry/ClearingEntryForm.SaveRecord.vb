Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub FillRow(Optional ByVal i As Integer = 0, Optional ByVal rdr As OleDbDataReader = Nothing)

        Dim cmd As OleDbCommand = Nothing
        Dim No As Integer = _currentInvoiceId
        Try
            If IsNothing(rdr) Then
                If Not _isEditing Then
                    ItemsGrid.Rows.Add(1)
                    i = ItemsGrid.RowCount - 1
                    ItemsGrid.Item(GetGridColumn25.Name, i).Value = No
                Else
                    i = ItemsGrid.CurrentCell.RowIndex
                End If
                cmd = New OleDbCommand(_baseQuery & StringTable.GetString1046() & ItemsGrid.Item(GetGridColumn25.Name, i).Value, DataHelpers.ConnectionHolder2.connectionString)
                rdr = cmd.ExecuteReader
                rdr.Read()
            End If
            If rdr.HasRows Then
                ItemsGrid.Rows(i).Cells(GetGridColumn25.Name).Value = rdr(StringTable.GetRecordIdField())
                ItemsGrid.Rows(i).Cells(GetGridColumn27.Name).Value = rdr(StringTable.GetString14478())
                ItemsGrid.Rows(i).Cells(GetGridColumn28.Name).Value = rdr(StringTable.LazyString2286())
                ItemsGrid.Rows(i).Cells(GetGridColumn29.Name).Value = rdr(StringTable.GetString11834())
                ItemsGrid.Rows(i).Cells(GetVendorColumn.Name).Value = DatePicker.SetDateInShowFormat(rdr(StringTable.GetString4673()), True)
                ItemsGrid.Rows(i).Cells(GetLocationColumn.Name).Value = rdr(StringTable.Text19196())
                ItemsGrid.Rows(i).Cells(GetNotesColumn.Name).Value = rdr(StringTable.Text19281())
                ItemsGrid.Rows(i).Cells(GetStatusColumn.Name).Value = rdr(StringTable.Text19285())
                ItemsGrid.Rows(i).Cells(GetGridColumn05.Name).Value = rdr(StringTable.CachedString767())
                ItemsGrid.Rows(i).Cells(GetGridColumn19.Name).Value = rdr(StringTable.GetString13480())
                ItemsGrid.Rows(i).Cells(GetGridColumn20.Name).Value = rdr(StringTable.CachedString725())
                ItemsGrid.Rows(i).Cells(GetGridColumn21.Name).Value = SecondDatePicker.SetDateInShowFormat(rdr(StringTable.GetString14769()), True)
                ItemsGrid.Rows(i).Cells(GetGridColumn18.Name).Value = rdr(StringTable.GetString19836())
                ItemsGrid.Rows(i).Cells(GetGridColumn22.Name).Value = rdr(StringTable.GetString19617())
                ItemsGrid.Rows(i).Cells(GetDateColumn.Name).Value = rdr(StringTable.Text19197())
                ItemsGrid.Rows(i).Cells(GetGridColumn02.Name).Value = rdr(StringTable.CachedString732())
                ItemsGrid.Rows(i).Cells(GetOwnerColumn.Name).Value = rdr(StringTable.GetString19625())
                ItemsGrid.Rows(i).Cells(GetGridColumn06.Name).Value = rdr(StringTable.GetString19619())
                ItemsGrid.Rows(i).Cells(GetGridColumn07.Name).Value = rdr(StringTable.GetString19620())
                ItemsGrid.Rows(i).Cells(GetGridColumn08.Name).Value = rdr(StringTable.GetString19621())
                ItemsGrid.Rows(i).Cells(GetGridColumn09.Name).Value = rdr(StringTable.GetString19622())
                ItemsGrid.Rows(i).Cells(GetGridColumn10.Name).Value = rdr(StringTable.GetString19623())
                ItemsGrid.Rows(i).Cells(GetTagColumn.Name).Value = rdr(StringTable.GetString19619()) + rdr(StringTable.GetString19620()) + rdr(StringTable.GetString19621()) + rdr(StringTable.GetString19622()) + rdr(StringTable.GetString19623())
                ItemsGrid.Rows(i).Cells(GetReferenceColumn.Name).Value = rdr(StringTable.GetString19624())
                ItemsGrid.Rows(i).Cells(GetGridColumn11.Name).Value = rdr(StringTable.GetString19837())
                ItemsGrid.Rows(i).Cells(GetGridColumn13.Name).Value = rdr(StringTable.Text19195())
                ItemsGrid.Rows(i).Cells(GetGridColumn12.Name).Value = rdr(StringTable.Text19198())
                ItemsGrid.Rows(i).Cells(GetGridColumn03.Name).Value = ItemsGrid.Rows(i).Cells(GetReferenceColumn.Name).Value - ItemsGrid.Rows(i).Cells(GetTagColumn.Name).Value
                ItemsGrid.Rows(i).Cells(GetGridColumn04.Name).Value = ItemsGrid.Rows(i).Cells(GetOwnerColumn.Name).Value - ItemsGrid.Rows(i).Cells(GetGridColumn03.Name).Value
                ItemsGrid.Rows(i).Cells(GetGridColumn15.Name).Value = rdr(StringTable.GetString19838()).ToString
                ItemsGrid.Rows(i).Cells(GetGridColumn16.Name).Value = ToolModule.SetDateInShowFormat(rdr(StringTable.GetString19839()).ToString)
                ItemsGrid.Rows(i).Cells(GetGridColumn17.Name).Value = rdr(StringTable.GetString19840()).ToString
                ItemsGrid.Rows(i).Cells(GetGridColumn23.Name).Value = rdr(StringTable.GetString19841())
                ItemsGrid.Rows(i).Cells(GetGridColumn24.Name).Value = rdr(StringTable.GetString19842())
                ItemsGrid.Rows(i).Cells(GetSkuColumn.Name).Value = rdr(StringTable.StringAt6500())
                ItemsGrid.Rows(i).Cells(GetGridColumn26.Name).Value = rdr(StringTable.StringAt7247())
                ItemsGrid.Rows(i).Cells(GetGridColumn14.Name).Value = rdr(StringTable.Text19199())

            End If
        Catch
        End Try
        If Not IsNothing(cmd) Then
            Dim cn As OleDbConnection = Nothing
            DataHelpers.ExecuteNonQuery(cmd, rdr, cn)
            UpdateButtons()
        End If
    End Sub

    Private Sub UpdateTotal()
        Try
            Dim i As Integer
            Dim K As Double
            K = 0
            For i = 0 To ItemsGrid.RowCount - 1
                K = K + Val(ItemsGrid.Item(StringTable.GetString19762(), i).Value)
            Next
            DetailsCaptionLabel.Text = K
        Catch
        End Try
    End Sub

    Public Sub LoadRows()
        Try
            Dim cmd As OleDbCommand = Nothing
            Dim rdr As OleDbDataReader
            Dim i As Integer = 0
            Dim ok As Boolean = False
            Dim mon As Integer = 0
            cmd = New OleDbCommand(_baseQuery & StringTable.GetString19843(), DataHelpers.ConnectionHolder2.connectionString)
            rdr = cmd.ExecuteReader
            ItemsGrid.Rows.Clear()
            Do While rdr.Read
                ok = True
                If MonthComboBox.SelectedIndex > 0 Then
                    mon = ToolModule.GetMon(rdr(StringTable.GetString4673()), True)
                    ok = IIf(mon = MonthComboBox.SelectedIndex + IIf(MonthComboBox.SelectedIndex > 8, -8, 3), True, False)
                End If
                If ok And CType(GetHelpBox, TextBox).Text.Trim <> StringTable.GetBlankText() Then ok = IIf(rdr(StringTable.LazyString2286()) = GetHelpBox.HelpValues(GetHelpBox.HelpValues.Length - 1), True, False)
                If ok And CType(GetSecondaryHelpBox, TextBox).Text.Trim <> StringTable.GetBlankText() Then ok = IIf(rdr(StringTable.GetString14478()) = GetSecondaryHelpBox.HelpValues(GetSecondaryHelpBox.HelpValues.Length - 1), True, False)
                If ok Then
                    ItemsGrid.Rows.Add(1)
                    FillRow(i, rdr)
                    i = i + 1
                End If
            Loop
            rdr.Close()
            cmd.Dispose()
            UpdateButtons()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        ItemsGrid.Focus()
    End Sub

    Private Sub UpdateButtons()
        If Not ItemsGrid.Rows.Count > 0 Then
            CancelButton.Enabled = False
            ApplyButton.Enabled = False
            CType(GetActionButton, Control).Enabled = False
            ViewButton.Enabled = False
        Else
            OkButton.Enabled = True
            CancelButton.Enabled = True
            ApplyButton.Enabled = True
            CType(GetActionButton, Control).Enabled = True
            ViewButton.Enabled = True
            If _currentRowIndex < ItemsGrid.RowCount And ItemsGrid.Columns(_currentColumnIndex).Visible Then ItemsGrid.Item(_currentColumnIndex, _currentRowIndex).Selected = True
        End If
        UpdateTotal()
    End Sub

    Private Sub OnSaveClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim wasEditing As Boolean = _isEditing
            If SaveRecord() Then
                _isEditing = wasEditing
                FillRow()
                UpdateTotal()
                ShowListView(sender, e)
            End If
        Catch
        End Try
    End Sub

    Private Function SaveRecord() As Boolean
        Dim result As Boolean = False
        Try
            If DatePicker.IsBlankDate(StringTable.GetBlankText(), False) Then
                MsgBox(StringTable.GetDateMissingMessage(), MsgBoxStyle.Information)
                CType(DatePicker, Control).Focus()
            ElseIf CType(EntryHelpBox, TextBox).Text.Trim = StringTable.GetBlankText() Then
                MsgBox(StringTable.GetString19844(), MsgBoxStyle.Information, StringTable.GetString1067())
                CType(EntryHelpBox, Control).Focus()
            ElseIf CType(DateHelpBox, TextBox).Text.Trim = StringTable.GetBlankText() Then
                MsgBox(StringTable.GetString19845(), MsgBoxStyle.Information, StringTable.GetString1067())
                CType(DateHelpBox, Control).Focus()
            ElseIf MainValueTextBox.Value() = 0 Then
                MsgBox(StringTable.GetString19846(), MsgBoxStyle.Information, StringTable.GetString1067())
                CType(MainValueTextBox, Control).Focus()
            Else
                If Not _isEditing Then
                    _currentInvoiceId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19847(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19848() & _currentInvoiceId & StringTable.GetInsertMiddle() & FourthValueTextBox.Value() & StringTable.GetInsertTail(), True, True, StringTable.GetBlankText())
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19849() & EntryHelpBox.HelpValues(EntryHelpBox.HelpValues.Length - 1) &
                    StringTable.GetString19850() & DateHelpBox.HelpValues(DateHelpBox.HelpValues.Length - 1) &
                    StringTable.GetString19851() & DatePicker.SetDateInSaveFormat() &
                    StringTable.GetString19852() & CType(SecondEntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19853() & CType(EntryHelpBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19854() & CType(DateHelpBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString9022() & CType(EntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19855() & CType(FourthEntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19856() & CType(FifthEntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19857() & SecondDatePicker.SetDateInSaveFormat() &
                    StringTable.GetString19858() & ReferenceBox.Text.Replace("'", "''") &
                    StringTable.GetString19859() & IIf(FlagCheckBox.Checked, StringTable.GetString1018(), StringTable.GetString1102()) &
                    StringTable.GetString19860() & MainValueTextBox.Value() &
                    StringTable.GetString19861() & SecondValueTextBox.Value() &
                    StringTable.GetString19862() & TotalTextBox.Value() &
                    StringTable.GetString19863() & PriceTextBox.Value() &
                    StringTable.GetString1076() & StringTable.GetString19864() & QuantityTextBox.Value() &
                    StringTable.GetString19865() & AmountTextBox.Value() &
                    StringTable.GetString19866() & NoteTextBox.Value() &
                    StringTable.GetString1076() & StringTable.StringEntry10992() & ThirdEntryTextBox.Value() &
                    StringTable.GetString19867() & _totalAmount &
                    StringTable.GetString19868() & ThirdValueTextBox.Value() &
                    StringTable.GetString19869() & FourthValueTextBox.Value() &
                    StringTable.GetString19870() & FifthValueTextBox.Value() &
                    StringTable.GetString1076() & StringTable.GetString19871() & CType(SixthEntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString19872() & ThirdDatePicker.SetDateInSaveFormat() &
                    StringTable.GetString19873() & CType(SeventhEntryTextBox, TextBox).Text.Trim.Replace("'", "''") &
                    StringTable.GetString1059() & StringTable.GetString1100() & _currentInvoiceId, True, True, StringTable.GetBlankText())
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14485() & GetSupplierGroupLabel.Text.Trim.Replace("'", "''") &
                    StringTable.GetString19874() & GetCustomerGroupLabel.Text.Trim.Replace("'", "''") &
                    StringTable.GetString14482() & _deductionTotal &
                    StringTable.GetString14483() & _adjustmentTotal &
                    StringTable.GetString1046() & _currentInvoiceId, False, True, StringTable.GetBlankText())
                SaveDetails()
                result = True
            End If
        Catch
        End Try
        Return result
    End Function

    Private Sub MarkDeleted(ByVal id As Integer)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19875() & id, True, True, StringTable.GetBlankText())
    End Sub

    Private Sub SaveDetails()
        Try
            Dim itemId As Integer = 0
            Dim newId As Integer = 0
            Dim i As Integer
            If _isEditing Then MarkDeleted(_currentInvoiceId)
            For i = 0 To DetailGrid.RowCount - 2
                itemId = CInt(DetailGrid.Item(GetGridColumn48.Name, i).Value)
                If itemId > 0 Then
                    newId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19876(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19877() & newId & StringTable.GetString1076() & _currentInvoiceId & StringTable.GetString1076() & itemId & StringTable.GetInsertTail(), True, True, StringTable.GetBlankText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString19878() & DetailGrid.Item(GetGridColumn34.Name, i).Value &
                        StringTable.GetString1094() & StringTable.GetString19879() & ToolModule.SetDateInSaveFormat(DetailGrid.Item(GetGridColumn33.Name, i).Value) &
                        StringTable.GetString1094() & StringTable.GetString19880() & Val(DetailGrid.Item(GetGridColumn35.Name, i).Value) &
                        StringTable.GetString19881() & Val(DetailGrid.Item(GetGridColumn36.Name, i).Value) &
                        StringTable.GetString19882() & Val(DetailGrid.Item(GetGridColumn42.Name, i).Value) &
                        StringTable.GetString1076() & StringTable.GetString19883() & Val(DetailGrid.Item(GetGridColumn37.Name, i).Value) &
                        StringTable.GetString19884() & Val(DetailGrid.Item(GetGridColumn38.Name, i).Value) &
                        StringTable.GetString1076() & StringTable.GetString19885() & Val(DetailGrid.Item(GetGridColumn39.Name, i).Value) &
                        StringTable.GetString19886() & Val(DetailGrid.Item(GetGridColumn40.Name, i).Value) &
                        StringTable.GetString1076() & StringTable.GetString19887() & Val(DetailGrid.Item(GetGridColumn41.Name, i).Value) &
                        StringTable.GetString19888() & Val(DetailGrid.Item(GetGridColumn44.Name, i).Value) &
                        StringTable.GetString1076() & StringTable.GetString19889() & Val(DetailGrid.Item(GetGridColumn45.Name, i).Value) &
                        StringTable.GetBlankText() & StringTable.GetString1100() & newId, True, True, StringTable.GetBlankText())
                End If
            Next
            LoadLinkedRecords()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub ShowListView(ByVal sender As Object, ByVal e As System.EventArgs)
        MainPanel.Visible = False
        DetailsPanel.Visible = True
        ItemsGrid.Focus()
    End Sub

    Private Sub OnCellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        LoadSelectedRecord()
    End Sub

    Private Sub OnGridKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If ItemsGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If CancelButton.Enabled Then
                    e.Handled = True
                    HandleEditClick(sender, e)
                End If
            ElseIf e.KeyCode = Keys.Space Then
                If CType(GetActionButton, Control).Enabled Then LoadSelectedRow(sender, e)
            End If
        End If
    End Sub

End Class
End Namespace
