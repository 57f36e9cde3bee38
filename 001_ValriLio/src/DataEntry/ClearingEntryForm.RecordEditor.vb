Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class ClearingEntryForm
    Inherits Form

    Private Sub LoadSelectedRow(ByVal sender As Object, ByVal e As EventArgs)
        _currentInvoiceId = ItemsGrid.CurrentRow.Cells(GetGridColumn25.Name).Value
        CType(GetQuantityTextBox, TextBox).Text = ItemsGrid.CurrentRow.Cells(GetGridColumn13.Name).Value
        CType(GetNotesTextBox, TextBox).Text = ItemsGrid.CurrentRow.Cells(GetGridColumn14.Name).Value
        CType(GetAmountTextBox, TextBox).Text = ItemsGrid.CurrentRow.Cells(GetGridColumn23.Name).Value
        CType(GetReferenceTextBox, TextBox).Text = ItemsGrid.CurrentRow.Cells(GetGridColumn24.Name).Value
        Select Case ItemsGrid.CurrentRow.Cells(GetGridColumn26.Name).Value
            Case ContextTag
                GetRadioOptionOne.Checked = True
            Case PartialValue
                GetRadioOptionTwo.Checked = True
            Case Else
                GetRadioOptionThree.Checked = True
        End Select
        _isEditing = False
        _offsetX = 0
        CType(DatePicker, MaskedTextBox).Text = StringTable.EmptyText()
        CType(GetSearchTextBox, TextBox).Text = 0
        CType(DescriptionTextBox, TextBox).Text = StringTable.EmptyText()
        CType(AccountHelpBox, TextBox).Text = StringTable.EmptyText()
        JournalRadioButton.Checked = True
        AccountComboBox.SelectedIndex = 0
        AccountHelpBox.DbSourcePath = DataHelpers.CurrentPath
        DetailsPanel.Enabled = False
        EditPanel.Visible = True
        EditPanel.BringToFront()
        ReloadGrid()
    End Sub

    Private Sub BeginAddRecord(ByVal sender As Object, ByVal e As EventArgs)
        _offsetX = 0
        _isEditing = False
        CType(DatePicker, MaskedTextBox).Text = StringTable.EmptyText()
        CType(GetSearchTextBox, TextBox).Text = 0
        CType(DescriptionTextBox, TextBox).Text = StringTable.EmptyText()
        CType(AccountHelpBox, TextBox).Text = StringTable.EmptyText()
        JournalRadioButton.Checked = True
        AccountComboBox.SelectedIndex = 0
        _currentRowIndex = GetItemsGrid.RowCount
        _currentColumnIndex = GetItemsGrid.Columns(GetItemNameColumn.Name).Index
        EntryPanel.Enabled = True
        GetContentPanel.Enabled = False
        CType(DatePicker, Control).Focus()
    End Sub

    Private Sub BeginEditRecord(ByVal sender As Object, ByVal e As EventArgs)
        _isEditing = True
        If Not (IsNothing(GetItemsGrid.CurrentCell)) Then
            _currentRowIndex = GetItemsGrid.CurrentCell.RowIndex
            _currentColumnIndex = GetItemsGrid.CurrentCell.ColumnIndex
        End If

        LoadRecordDetails()

        EntryPanel.Enabled = True
        GetContentPanel.Enabled = False
        CType(DatePicker, Control).Focus()
    End Sub

    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try

            GetItemsGrid.Focus()

            If MsgBox(StringTable.LocalizedText7586(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                If MsgBox(StringTable.CachedText1256(), MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255()) = MsgBoxResult.Yes Then
                    _offsetX = GetItemsGrid.CurrentRow.Cells(GetPriceColumn.Name).Value
                    DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19928() & _offsetX, True, True, StringTable.EmptyText())

                    _currentRowIndex = GetItemsGrid.CurrentRow.Index
                    GetItemsGrid.Rows.RemoveAt(_currentRowIndex)

                    RecalculateTotals2()

                    UpdateButtons()
                End If
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        GetItemsGrid.Focus()
    End Sub

    Private Sub LoadRowFromReader(Optional ByVal rowIndex As Integer = 0, Optional ByVal reader As OleDb.OleDbDataReader = Nothing)

        ' this function will add, view all Data For this Row

        Dim command As OleDb.OleDbCommand = Nothing
        Dim newId As Integer = _offsetX

        Try

            If IsNothing(reader) Then

                If Not (_isEditing) Then
                    GetItemsGrid.Rows.Add(1)
                    rowIndex = GetItemsGrid.RowCount - 1
                    GetItemsGrid.Item(GetPriceColumn.Name, rowIndex).Value = newId
                Else
                    rowIndex = GetItemsGrid.CurrentCell.RowIndex
                End If

                ' now get Data from Data Base for this Row
                command = New OleDb.OleDbCommand(StringTable.StringAt19929() & _batchId & StringTable.GetString1079() & GetItemsGrid.Item(GetPriceColumn.Name, rowIndex).Value, DataHelpers.ConnectionHolder2.connectionString)
                reader = command.ExecuteReader
                reader.Read()

            End If

            If reader.HasRows Then
                GetItemsGrid.Rows(rowIndex).Cells(GetPriceColumn.Name).Value = reader(StringTable.IdFieldName())
                GetItemsGrid.Rows(rowIndex).Cells(GetTotalColumn.Name).Value = reader(StringTable.CachedText1273())
                GetItemsGrid.Rows(rowIndex).Cells(GetDescriptionColumn.Name).Value = reader(StringTable.GetString4947())
                GetItemsGrid.Rows(rowIndex).Cells(GetItemNameColumn.Name).Value = DatePicker.SetDateInShowFormat(reader(StringTable.DateFieldName()), True)
                GetItemsGrid.Rows(rowIndex).Cells(GetItemCodeColumn.Name).Value = reader(StringTable.AmountFieldName())
                GetItemsGrid.Rows(rowIndex).Cells(GetQuantityColumn.Name).Value = reader(StringTable.NotesFieldName())
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try

        If Not (IsNothing(command)) Then
            DataHelpers.CloseObjects(command, reader, Nothing)
            UpdateButtonStates()
        End If

    End Sub

    Private Sub RecalculateTotals2()

        ' in this procedure i will add 'qty' cell of all rows
        ' so everything will be automatic
        ' Every Time Data Changed
        ' i will always add 'qty' cells of all rows

        Dim total As Double

        For rowIndex As Integer = 0 To GetItemsGrid.RowCount - 1
            total += GetItemsGrid.Item(StringTable.StringAt6689(), rowIndex).Value
        Next

        CType(GetAmountTextBox, TextBox).Text = total
        CType(GetReferenceTextBox, TextBox).Text = GetQuantityTextBox.Value() - GetNotesTextBox.Value() - GetAmountTextBox.Value()

        If GetAmountTextBox.Value() + GetNotesTextBox.Value() >= GetQuantityTextBox.Value() Then
            GetRadioOptionOne.Checked = True
        ElseIf GetAmountTextBox.Value() + GetNotesTextBox.Value() > 0 Then
            GetRadioOptionTwo.Checked = True
        Else
            GetRadioOptionThree.Checked = True
        End If

    End Sub

    Public Sub ReloadGrid()
        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try

            Dim source As New BindingSource
            Dim rowIndex As Integer

            rowIndex = 0

            command = New OleDb.OleDbCommand(StringTable.StringAt19929() & _batchId & StringTable.StringAt7263() & _currentInvoiceId & StringTable.CachedText1267(), DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader
            GetItemsGrid.Rows.Clear()
            Do While reader.Read
                ' add new row
                GetItemsGrid.Rows.Add(1)
                ' view row data
                LoadRowFromReader(rowIndex, reader)
                rowIndex += 1
            Loop
            reader.Close()
            command.Dispose()
            UpdateButtonStates()

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt19930())
            If Not (IsNothing(reader)) Then reader.Close()
            If Not (IsNothing(command)) Then command.Dispose()
        End Try
        GetItemsGrid.Focus()
    End Sub

    Private Sub UpdateButtonStates()

        ' dim the 'save' and 'print' Buttons
        ' if no rows in the grid

        If GetItemsGrid.Rows.Count > 0 Then
            GetSaveButton.Enabled = True
            GetCancelButton.Enabled = True
            GetNextButton.Enabled = True
        Else
            GetCancelButton.Enabled = False
            GetNextButton.Enabled = False
        End If

    End Sub

    Private Sub CommitRowChanges(ByVal sender As Object, ByVal e As EventArgs)

        RecalculateTotals2()

        ItemsGrid.CurrentRow.Cells(GetGridColumn14.Name).Value = GetNotesTextBox.Value()

        ItemsGrid.CurrentRow.Cells(GetGridColumn23.Name).Value = GetAmountTextBox.Value()

        ItemsGrid.CurrentRow.Cells(GetGridColumn24.Name).Value = GetReferenceTextBox.Value()

        ItemsGrid.CurrentRow.Cells(GetGridColumn26.Name).Value = IIf(GetRadioOptionOne.Checked, ContextTag, IIf(GetRadioOptionTwo.Checked, PartialValue, LockTarget))

        ItemsGrid.CurrentRow.Cells(GetSkuColumn.Name).Value = IIf(GetRadioOptionOne.Checked, StringTable.CachedText1208(), IIf(GetRadioOptionTwo.Checked, StringTable.CachedText1210(), StringTable.EmptyText()))

        DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19205() & ItemsGrid.CurrentRow.Cells(GetGridColumn26.Name).Value & StringTable.GetString1076() & StringTable.StringAt19931() & ItemsGrid.CurrentRow.Cells(GetGridColumn14.Name).Value _
                               & StringTable.StringAt19932() & ItemsGrid.CurrentRow.Cells(GetGridColumn23.Name).Value & StringTable.StringAt19933() & ItemsGrid.CurrentRow.Cells(GetGridColumn24.Name).Value _
                               & StringTable.GetString1076() & StringTable.GetString8756() & ItemsGrid.CurrentRow.Cells(GetSkuColumn.Name).Value & StringTable.GetString1059() & StringTable.GetString1100() & _currentInvoiceId, True, True, StringTable.EmptyText())

        DetailsPanel.Enabled = True
        EditPanel.Visible = False
        ItemsGrid.Focus()

    End Sub

    Private Sub SaveRecord(ByVal sender As Object, ByVal e As EventArgs)

        Try

            Dim dateBox As mySWTOOL.melraRel.Mydate1.MyDate = DatePicker
            Dim blankText As String = StringTable.EmptyText()

            If dateBox.IsBlankDate(blankText, False) Then
                ' msg to User
                MsgBox(StringTable.GetString8758(), MsgBoxStyle.Information)
                ' set focus on date box
                CType(DatePicker, Control).Focus()
                Exit Sub
            End If

            If GetSearchTextBox.Value() = 0 Then
                MsgBox(StringTable.GetString8759(), MsgBoxStyle.Information, StringTable.GetString1067())
                CType(GetSearchTextBox, Control).Focus()
                Exit Sub
            End If

            If AccountComboBox.Text.Trim = StringTable.EmptyText() Then
                ' msg to User
                MsgBox(StringTable.GetString8760() & IIf(LoanRadioButton.Checked, StringTable.LazyString2053(), StringTable.CachedString527()) & StringTable.GetStringSlot2593(), MsgBoxStyle.Information, StringTable.GetString1067())
                ' set focus on 'fst' Account
                AccountComboBox.Focus()
                Exit Sub
            End If

            If CType(AccountHelpBox, TextBox).Text.Trim = StringTable.EmptyText() Then
                ' msg to User
                MsgBox(StringTable.GetString8760() & IIf(LoanRadioButton.Checked, StringTable.GetString8761(), StringTable.GetString8762()) & StringTable.GetStringSlot2593(), MsgBoxStyle.Information, StringTable.GetString1067())
                ' set focus on 'snD' Account
                CType(AccountHelpBox, Control).Focus()
                Exit Sub
            End If

            If Not (_isEditing) Then
                _offsetX = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19201(), -1)
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19934() & _offsetX & StringTable.GetString1076() & _batchId & StringTable.GetString1076() & _currentInvoiceId & StringTable.InsertSuffix(), True, True, StringTable.EmptyText())
            End If

            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.Text19203() & CType(EntryHelpBox, TextBox).Text.Replace("'", "''") & StringTable.GetString1090() _
                 & DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8767() & _ledgerId, True) & StringTable.GetString1094() _
                 & StringTable.GetString8580() & ItemsGrid.CurrentRow.Cells(StringTable.GetString19751()).Value & StringTable.Text19204() & DatePicker.SetDateInSaveFormat() _
                 & StringTable.GetString8771() & GetSearchTextBox.Value() & StringTable.GetString1076() _
                 & StringTable.GetString1097() & CType(DescriptionTextBox, TextBox).Text.Trim.Replace("'", "''") & StringTable.GetString1059() _
                 & StringTable.GetString1100() & _offsetX, True, True, StringTable.EmptyText())

            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19935() & IIf(LoanRadioButton.Checked, 2, 1) & StringTable.GetString1100() & _offsetX, False, True, StringTable.EmptyText())

            ' add new Data for 'fst' Account
            If AccountComboBox.Text.Length > 100 Then
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19936() & Val(Mid(AccountComboBox.Text, 103).Trim) & StringTable.GetString1100() & _offsetX, False, True, StringTable.EmptyText())
            Else
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19937() & _offsetX, False, True, StringTable.EmptyText())
            End If

            ' add new Data for 'snD' Account
            If CType(AccountHelpBox, TextBox).Text.Trim.Length > 0 Then
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19938() & AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1) & StringTable.GetString1100() & _offsetX, False, True, StringTable.EmptyText())
            Else
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt19939() & _offsetX, False, True, StringTable.EmptyText())
            End If

            ' check the Data in the Table
            LoadRowFromReader(0, Nothing)

            ' i will add 'qty' cell vals  automatically every Time Data Changed
            ' So ,, As the Data changed , It's Time to add cell 'qty' vals
            RecalculateTotals2()

            ResetEditState(sender, e)

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ResetEditState(ByVal sender As Object, ByVal e As EventArgs)

        EntryPanel.Enabled = False
        GetContentPanel.Enabled = True

        GetItemsGrid.Focus()

    End Sub

    Private Sub OnGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        LoadRecordDetails()
    End Sub

    Private Sub OnGridKeyDown3(ByVal sender As Object, ByVal e As KeyEventArgs)
        If GetItemsGrid.Rows.Count > 0 Then
            If e.KeyCode = Keys.Enter Then
                If GetCancelButton.Enabled = True Then
                    e.Handled = True
                    BeginEditRecord(sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub LoadRecordDetails()

        ' this procedure will be fired after every change in grid row
        ' so we have to add view Data according to the row Data

        _offsetX = GetItemsGrid.CurrentRow.Cells(GetPriceColumn.Name).Value

        ' view row Data    
        CType(DatePicker, MaskedTextBox).Text = GetItemsGrid.CurrentRow.Cells(GetItemNameColumn.Name).Value
        CType(GetSearchTextBox, TextBox).Text = GetItemsGrid.CurrentRow.Cells(GetItemCodeColumn.Name).Value
        CType(DescriptionTextBox, TextBox).Text = GetItemsGrid.CurrentRow.Cells(GetQuantityColumn.Name).Value

        Dim command As OleDb.OleDbCommand = Nothing
        Dim reader As OleDb.OleDbDataReader = Nothing
        Try
            command = New OleDb.OleDbCommand(StringTable.StringAt19940() & _offsetX, DataHelpers.ConnectionHolder2.connectionString)

            reader = command.ExecuteReader
            reader.Read()

            If reader.HasRows Then
                ' jrEd
                JournalRadioButton.Checked = IIf(reader(0) <> 2, True, False)

                ' lnEn
                LoanRadioButton.Checked = IIf(reader(0) = 2, True, False)

                ' snD Account
                For i As Integer = 0 To AccountComboBox.Items.Count - 1
                    If Mid(AccountComboBox.Items(i), 103).Trim = reader(1).ToString Then
                        AccountComboBox.SelectedIndex = i
                        Exit For
                    End If
                Next

                AccountHelpBox.SetHelpValue(reader(2))
            Else
                ' empty
                CType(AccountHelpBox, TextBox).Text = StringTable.EmptyText()
                JournalRadioButton.Checked = True
                AccountComboBox.SelectedIndex = -1
            End If

            DataHelpers.CloseObjects(command, reader, Nothing)

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            If Not (IsNothing(reader)) Then reader.Close()
            If Not (IsNothing(command)) Then command.Dispose()
            ' empty
            CType(AccountHelpBox, TextBox).Text = StringTable.EmptyText()
            JournalRadioButton.Checked = True
            AccountComboBox.SelectedIndex = -1
        End Try
    End Sub

    Private Sub SwitchDataSource(ByVal sender As Object, ByVal e As EventArgs)
        If JournalRadioButton.Checked Then
            'jrEd
            Me.AccountCaptionLabel.Text = StringTable.CachedString634()
            Me.SecondAccountLabel.Text = StringTable.StringAt6656()

            ' fill Account values
            Call DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8782() & BalanceTools.Choice27 & StringTable.LazyString1934(), AccountComboBox, New Integer() {100, 5}, False)

            ' view 'snD' Account
            AccountHelpBox.DbTableName = StringTable.HelpTableName()
        Else
            ' lnEn
            Me.AccountCaptionLabel.Text = StringTable.LazyString2100()
            Me.SecondAccountLabel.Text = StringTable.GetString8783()

            ' fill Account values
            Call DataHelpers.FillComboBox(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8782() & BalanceTools.Choice28 & StringTable.LazyString1934(), AccountComboBox, New Integer() {100, 5}, False)

            ' view 'snD' Account
            AccountHelpBox.DbTableName = StringTable.GetString8744()
        End If

        ' cleaning 'snD' Account
        CType(AccountHelpBox, TextBox).Text = StringTable.EmptyText()

        ' add an empty field in the start of the Accounts
        AccountComboBox.Items.Insert(0, StringTable.EmptyText())

        ' view new heading for the 'snD' Account
        AccountHelpBox.DbGridHeadText(0) = Me.SecondAccountLabel.Text
    End Sub

    Private Sub LogKeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
        Call DataHelpers.MoveFocusOnKey(sender, e.KeyCode)
    End Sub

    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As EventArgs)

        Me.Close()

    End Sub

    Private Sub OnFilterClick(ByVal sender As Object, ByVal e As EventArgs)
        LoadRows()
    End Sub

    Private Sub OnFilterChange(ByVal sender As Object, ByVal e As EventArgs)
        LoadRows()
    End Sub

    Private Sub ApplyFilterCondition(ByVal sender As Object, ByVal e As EventArgs)
        AccountHelpBox.DbCondition = StringTable.GetString8608() & _ledgerId & StringTable.GetString8784() & BalanceTools.Choice01
        If AccountComboBox.Text.Length > 100 Then
            AccountHelpBox.DbCondition += StringTable.GetString8785() & Val(Mid(AccountComboBox.Text, 103).Trim)
        End If
    End Sub

    Private Sub OnRecalculateClick(ByVal sender As Object, ByVal e As EventArgs)
        RecalculateTotals2()

    End Sub

    Private Sub ToggleSecondaryOption(ByVal sender As Object, ByVal e As EventArgs)

        GetFlagCheckBox.Visible = GetStatusCheckBox.Checked
        If Not GetStatusCheckBox.Checked Then
            GetFlagCheckBox.Checked = False
        End If

    End Sub

    Private Sub LoadLinkedRecords()

        Try

            Dim command As OleDb.OleDbCommand = Nothing
            Dim reader As OleDb.OleDbDataReader

            command = New OleDb.OleDbCommand(StringTable.GetString19826() & _ledgerId & StringTable.GetString19827() & _pageIndex, DataHelpers.ConnectionHolder2.connectionString)
            reader = command.ExecuteReader

            While reader.Read()
                Call Global.App.Forms2.MainForm.GetDefault().AddFundId(reader(StringTable.IdFieldName()))
            End While

            reader.Close()
            command.Dispose()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
End Namespace
