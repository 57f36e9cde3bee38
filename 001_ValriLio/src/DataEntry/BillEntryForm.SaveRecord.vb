Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class BillEntryForm
    Inherits Form

    Public Function SaveRecord(ByVal fromId As Integer, ByVal toId As Integer, ByVal quantity As Double) As Integer

        Dim newId As Integer = 0
        If ((fromId > 0) And (toId > 0) And (quantity <> 0)) Then
            Try
                Dim fromItem As Integer = fromId
                Dim toItem As Integer = toId

                Dim nextNumber As Integer = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.Ru, True)) + 1
                Dim fromName As String = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1946 & fromItem, True)
                Dim fromCode As String = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1947 & fromItem, True)
                Dim fromUnit As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & fromItem, True)

                Dim toName As String = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1946 & toItem, True)
                Dim toCode As String = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1947 & toItem, True)
                Dim toUnit As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LazyString1948 & toItem, True)


                newId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.RV, -1)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.Rv & newId & StringTable.bT, True, True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.RW & newId & StringTable.Rw & newId & StringTable.RX & DocDateBox.SetDateInSaveFormat & StringTable.Rx & nextNumber & StringTable.rC & toItem & StringTable.ri & fromItem & StringTable.Ry & fromUnit & StringTable.rJ & toUnit & StringTable.GetString1092 & Math.Abs(quantity) & StringTable.Rz & fromName & StringTable.rA & fromCode & StringTable.rj & toName & StringTable.rd & toCode & StringTable.StringAt20027 & newId, True, True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20028 & newId, True, True, StringTable.A)

                BalanceTools.WriteAmountLine(fromItem, BalanceTools.Choice13, BalanceTools.Choice11, Math.Abs(quantity))
                BalanceTools.WriteAmountLine(toItem, BalanceTools.BackupPrefix, BalanceTools.Choice11, Math.Abs(quantity))

                Dim values As Object = Nothing
                values = New Object(9) {}
                values(BalanceTools.AccountColumn) = DocDateBox.SetDateInSaveFormat
                values(BalanceTools.CategoryColumn) = StringTable.A
                values(BalanceTools.Choice56) = fromItem
                values(BalanceTools.AmountColumn) = Math.Abs(quantity)
                values(BalanceTools.Choice55) = nextNumber
                values(BalanceTools.Choice53) = toItem
                values(BalanceTools.Choice57) = StringTable.A
                values(BalanceTools.Choice59) = newId
                BalanceTools.WriteRecord(values, False, BalanceTools.Choice62)
            Catch
                MsgBox(Err.Description, MsgBoxStyle.Information)
            End Try
        End If

        Return newId
    End Function

    Private Sub LoadRecord()
        Try
            If (_currentId > 0) Then
                Dim cbcmh As New OleDb.OleDbCommand(_baseQuery & StringTable.GetString1079 & _currentId, DataHelpers.Db.connectionString)
                Dim cbrdr As OleDb.OleDbDataReader = cbcmh.ExecuteReader
                cbrdr.Read()
                If (cbrdr.HasRows) Then
                    DiscountTypeId = cbrdr(StringTable.StringAt20029)
                    TaxTypeId = cbrdr(StringTable.ResourceString14326)
                    StatusId = cbrdr(StringTable.StringAt20030)
                    PaymentTermId = cbrdr(StringTable.StringAt20031)


                    ReverseMovement(DiscountTypeId)
                    ReverseMovement(TaxTypeId)
                    ReverseMovement(StatusId)
                    ReverseMovement(PaymentTermId)
                End If
                cbcmh.Dispose()
                cbrdr.Close()
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, StringTable.StringAt7261)
        End Try

    End Sub

    Private Sub SaveClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If (IsInputValid() = True) Then
                If (_isBrowseMode = False) Then
                    _currentId = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14291, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20032 & _currentId & StringTable.GetString1076 & Level & StringTable.bT, True, True, StringTable.A)
                    _columnIndex = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.ResourceString14292, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20033 & _columnIndex & StringTable.GetString1076 & _currentId & StringTable.GetString1076 & IIf(Level = LockValue, BalanceTools.Choice09, BalanceTools.Choice10) & StringTable.bT, True, True, StringTable.A)
                Else
                    Me.LoadRecord()
                End If


                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20034 & DocDateBox.SetDateInSaveFormat & StringTable.StringEntry10838 & Me.DocNumberTextBox.Text.Trim.Replace("'", "''") & StringTable.bYm & ReferenceTextBox.Text.Trim.Replace("'", "''") & StringTable.StringAt7357 & ReferenceDateBox.SetDateInSaveFormat & StringTable.StringEntry10839 & (TypeComboBox.SelectedIndex + 1) & StringTable.Ql & TypeComboBox.Text & StringTable.GetString1087 & PageSize & StringTable.LazyString2284 & Me.DescriptionTextBox.Text.Replace("'", "''") & StringTable.StringAt20035 & GroupId & StringTable.StringAt20036 & WarehouseHelpBox.Text.Replace("'", "''") & StringTable.StringAt7348 & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1144 & PageSize, True) & StringTable.GetString1094 & StringTable.QK & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1145 & PageSize, True) & StringTable.GetString1094 & StringTable.StringAt20037 & SearchText & StringTable.StringAt20038 & CategoryId & StringTable.GetString1076 & StringTable.StringAt7379 & ValueBox.Value & StringTable.GetString1092 & QuantityBox.Value & StringTable.StringAt20039 & UnitQuantityBox.Value & StringTable.StringAt20040 & PackQuantityBox.Value & StringTable.GetString1076 & StringTable.StringAt20041 & DeltaQuantityBox.Value & StringTable.StringAt20042 & ExpiredQuantityBox.Value & StringTable.StringAt20043 & PriceBox.Value & StringTable.QW & NoteTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt20044 & IIf(CashRadio.Checked = True, 0, IIf(AccountRadio.Checked = True, 1, 2)) & StringTable.GetString8588 & (PaymentComboBox.SelectedIndex + 1) & StringTable.StringEntry10988 & (DirectionComboBox.SelectedIndex + 1) & StringTable.GetString1076 & StringTable.StringAt20045 & CStr(IIf(CashRadio.Checked = True, CashNameTextBox.Text.Trim, AccountHelpBox.Text.Trim)).Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & _currentId, True, True, StringTable.A)

                Try
                    If (AccountRadio.Checked = True Or (SupplierRadio.Checked = True)) Then
                        _lastHelpValue = AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20046 & DocDateBox.SetDateInSaveFormat & StringTable.qg & Me.DocNumberTextBox.Text.Trim.Replace("'", "''") & StringTable.GetString1087 & PageSize & StringTable.LocalizedText7716 & _lastHelpValue & StringTable.qh & AccountHelpBox.Text.Replace("'", "''") & StringTable.qI & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.qi & _lastHelpValue, True) & StringTable.GetString1094 & StringTable.LocalizedText7717 & DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.LocalizedText7718 & _lastHelpValue, True) & StringTable.LocalizedText7719 & ValueBox.Value & StringTable.GetString1076 & StringTable.qj & Me.DescriptionTextBox.Text.Replace("'", "''") & StringTable.qK & DebitBox.Value & StringTable.qk & CreditBox.Value & StringTable.qL & QuantityBox.Value & StringTable.GetString1076 & StringTable.StringAt20047 & QuantityBox.Value & StringTable.LocalizedText7720 & (PaymentComboBox.SelectedIndex + 1) & StringTable.LocalizedText7721 & PaymentComboBox.Text & StringTable.GetString1094 & StringTable.qP & UnitQuantityBox.Value & StringTable.qp & PackQuantityBox.Value & StringTable.qQ & DeltaQuantityBox.Value & StringTable.LocalizedText7723 & ExpiredQuantityBox.Value & StringTable.GetString1076 & StringTable.qR & DiscountBox.Value & StringTable.qr & TaxBox.Value & StringTable.qS & NetTotalBox.Value & StringTable.A & StringTable.GetString1100 & _currentId, True, True, StringTable.A)
                    End If

                Catch
                    MsgBox(Err.Description)
                End Try

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20048 & FirstSizeBox.Value & StringTable.GetString8592 & SecondSizeBox.Value & StringTable.StringAt20049 & ThirdSizeBox.Value & StringTable.GetString1100 & _currentId, False, True, StringTable.A)

                If (Level = LockValue And (DirectionComboBox.SelectedIndex <> 1)) Then
                    If (TypeComboBox.SelectedIndex = 1) Then
                        DiscountTypeId = SaveRecord(ImportModule.Cv, GroupId, DeltaQuantityBox.Value)
                    Else
                        TaxTypeId = SaveRecord(ImportModule.CW, GroupId, PackQuantityBox.Value)
                        StatusId = SaveRecord(ImportModule.Cw, GroupId, UnitQuantityBox.Value)
                    End If
                    PaymentTermId = SaveRecord(ImportModule.CX, GroupId, ExpiredQuantityBox.Value)
                Else
                    If (TypeComboBox.SelectedIndex = 1) Then
                        DiscountTypeId = Me.SaveRecord(GroupId, ImportModule.Ct, DeltaQuantityBox.Value)
                    Else
                        TaxTypeId = Me.SaveRecord(GroupId, ImportModule.CU, PackQuantityBox.Value)
                        StatusId = Me.SaveRecord(GroupId, ImportModule.Cu, UnitQuantityBox.Value)
                    End If
                    PaymentTermId = Me.SaveRecord(GroupId, ImportModule.CV, ExpiredQuantityBox.Value)
                End If


                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString14452 & DiscountTypeId & StringTable.GetString14453 & TaxTypeId & StringTable.GetString14454 & StatusId & StringTable.GetString14455 & PaymentTermId & StringTable.StringAt20050 & FirstIndex & StringTable.GetString1100 & _currentId, True, True, StringTable.A)

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20051 & Val(CountTextBox.Text) & StringTable.GetString1046 & _currentId, False, True, StringTable.A)
                If (SearchText = StringTable.A) Then
                    Me.LoadGrid()

                    If (_isBrowseMode = True) Then
                        Me.RestoreGridPosition()
                    Else
                        Me.ResetForm(sender, e)
                    End If
                Else
                    Me.Close()
                End If
            End If

        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try

    End Sub

    Private Sub ResetForm(ByVal sender As Object, ByVal e As EventArgs)
        Try
            DataHelpers.ExecuteNonQuery(Me, Nothing)
            _currentRow = RecordsGrid.RowCount
            _columnIndex2 = RecordsGrid.Columns(FirstColumn.Name).Index
            _currentId = 0
            _lastHelpValue = 0
            If (FirstIndex = 0) Then
                PageSize = 0
                CategoryId = 0
                Me.DocNumberTextBox.Text = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.StringAt20052 & Level & StringTable.StringAt20053, True)) + 1
                Me.DocDateBox.SetDateInShowFormat(DataHelpers.agko, False)
            End If
            Me.CodeTextBox.Text = StringTable.A
            Me.NameTextBox.Text = StringTable.A
            Me.PaymentComboBox.SelectedIndex = 1
            Me.TypeComboBox.Enabled = True
            Me.ModeLabel.ForeColor = Color.DarkGreen
            Me.WarehouseHelpBox.SetHelpValue(ImportModule.cA)
            Me.WarehouseHelpBox.SetHelpValue(GroupId)
            Me.TypeComboBox.SelectedIndex = ImportModule.RecordValues(ImportModule.m) - 1
            _isBrowseMode = False
            Me.AddButton.Visible = True
            Me.AddButton.BringToFront()
            Me.UpdateButton.Visible = False
            Me.DocDateBox.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    Private Sub GridSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _isBrowseMode = True
            If Not IsNothing(RecordsGrid.CurrentCell) Then
                _currentRow = RecordsGrid.CurrentCell.RowIndex
                _columnIndex2 = RecordsGrid.CurrentCell.ColumnIndex
            End If
            _currentId = RecordsGrid.CurrentRow.Cells(IdColumn.Name).Value
            Me.LoadRecord2()
            Me.DocDateBox.Focus()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
        End Try

    End Sub

    Private Sub DeleteRecord(ByVal sender As Object, ByVal e As EventArgs)
        Try
            RecordsGrid.Focus()
            If (MsgBox(StringTable.LocalizedText7586, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes) Then
                If (MsgBox(StringTable.CachedText1256, MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, StringTable.CachedText1255) = MsgBoxResult.Yes) Then
                    _currentId = RecordsGrid.CurrentRow.Cells(IdColumn.Name).Value
                    Me.LoadRecord()
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1262 & _currentId, True, True, StringTable.A)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1263 & _currentId, True, True, StringTable.A)
                    _currentRow = RecordsGrid.CurrentRow.Index
                    RecordsGrid.Rows.RemoveAt(_currentRow)
                    Me.UpdateButtonStates()
                End If
            End If
        Catch
        End Try
        RecordsGrid.Focus()
    End Sub

End Class
End Namespace
