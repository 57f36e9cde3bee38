Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Class DataEntryForm3
    Inherits System.Windows.Forms.Form

    Public Sub RecalculateAmounts()
        Dim Case1 As Double, Case2 As Double
        If PieceCostCheck.Checked Then
            PieceCostBox.Enabled = True : PieceCostBox.BackColor = Color.White
            CartonCostBox.Enabled = False : CartonCostBox.BackColor = Color.Gainsboro
            If PackQtyBox.Value = 0 Then
                CartonCostBox.Text = 0
            Else
                CartonCostBox.Text = Math.Round(PieceCostBox.Value / PackQtyBox.Value, 2)
            End If
        Else
            CartonCostBox.Enabled = True : CartonCostBox.BackColor = Color.White
            PieceCostBox.Enabled = False : PieceCostBox.BackColor = Color.Gainsboro
            PieceCostBox.Text = Math.Round(CartonCostBox.Value * PackQtyBox.Value, 2)
        End If
        Case1 = PieceCostBox.Value + CbmTotalBox.Value
        Case2 = Val(TaxRateBox.Text)
        CartonAmountBox.Text = 0 : CbmPieceAmountBox.Text = 0 : PieceAmountBox.Text = 0
        If TaxTypeCombo.SelectedIndex = 2 Then
            CartonAmountBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(PieceCostBox.Value * Case2 / 100, CartonAmountBox.DecimalsPlaces, False, False)
            Case1 = Case1 + CartonAmountBox.Value
        Else
            Case2 = Case2 / 2
            CbmPieceAmountBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(PieceCostBox.Value * Case2 / 100, CbmPieceAmountBox.DecimalsPlaces, False, False)
            PieceAmountBox.Text = mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(PieceCostBox.Value * Case2 / 100, PieceAmountBox.DecimalsPlaces, False, False)
            Case1 = Case1 + PieceAmountBox.Value + CbmPieceAmountBox.Value
        End If
        TotalCostBox.Text = Case1
    End Sub

    Private Sub OnValuesChanged(sender As Object, e As EventArgs)
        RecalculateAmounts()
    End Sub

    Private Sub LogKeyDown(sender As Object, e As KeyEventArgs)
        DataHelpers.HandleKeyCode(sender, e.KeyCode)
    End Sub

    Private Sub OnEnterKeyDown(sender As Object, e As KeyEventArgs)
        If EntryGrid.Rows.Count > 0 AndAlso e.KeyCode = Keys.Enter AndAlso EditItemButton.Enabled Then
            e.Handled = True : BeginEdit(sender, e)
        End If
    End Sub

    Private Sub OnRateChanged(sender As Object, e As EventArgs)
        RecalculateAmounts()
    End Sub

    Private Sub SaveRecords()

        Try
            If HasParent Then
                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21465 & CStr(RecordId), True, True, StringTable.EmptyText)
                If CancelButton.Visible Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21466 & CStr(RecordId), False, True, StringTable.EmptyText)
            End If
            Dim Tax As String = EntryDate.SetDateInSaveFormat
            Dim Ref As String = ReferenceBox.Text
            If CurrentMode = AddModeValue Then Tax = AddModeDate.SetDateInSaveFormat : Ref = AddModeReferenceBox.Text
            For i As Integer = 0 To EntryGrid.RowCount - 1
                _currentLineId = Val(EntryGrid.Item(LotColumn.Name, i).Value)
                If _currentLineId > 0 Then
                    Dim UnitPrice As Double = DataHelpers.LookupValue(_currentLineId, Tax)
                    PendingKey = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.ResourceString14294, -1)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21467 & PendingKey & StringTable.GetString1076 & RecordId & StringTable.SqlFragment1, True, True, StringTable.GetString1077 & PendingKey)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21468 & Tax & StringTable.SqlFragment2 & Ref.Replace("'", "''") & StringTable.GetString1087 & _selectedId & StringTable.LocalizedText7716 & _currentLineId & StringTable.SqlFragment3 & Convert.ToString(EntryGrid.Item(QuantityColumn.Name, i).Value).Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString8582 & DataHelpers.LookupField(DataHelpers.ConnectionHolder.connectionString, StringTable.SqlFragment4 & CStr(_currentLineId), True) & StringTable.GetString1094 & StringTable.LocalizedText7717 & DataHelpers.LookupField(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7718 & CStr(_currentLineId), True) & StringTable.LocalizedText7719 & UnitPrice & StringTable.GetString1076 & StringTable.SqlFragment5 & PartDetailBox.Text.Replace("'", "''") & StringTable.SqlFragment6 & EntryGrid.Item(TotalColumn.Name, i).Value & StringTable.SqlFragment7 & EntryGrid.Item(DateColumn.Name, i).Value & StringTable.SqlFragment8 & EntryGrid.Item(StatusColumn.Name, i).Value & StringTable.GetString1076 & StringTable.SqlFragment9 & Val(EntryGrid.Item(TaxColumn.Name, i).Value) & StringTable.SqlFragment10 & EntryGrid.Item(RemarksColumn.Name, i).Value & StringTable.SqlFragment11 & EntryGrid.Item(UnitColumn.Name, i).Value & StringTable.LocalizedText7723 & Val(EntryGrid.Item(DiscountColumn.Name, i).Value) & StringTable.GetString1076 & StringTable.LazyString21469 & EntryGrid.Item(BatchColumn.Name, i).Value & StringTable.GetString1100 & PendingKey, True, True, StringTable.EmptyText)

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21470 & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntryGrid.Item(ExpiryColumn.Name, i).Value) & StringTable.LazyString21471 & Convert.ToString(EntryGrid.Item(SupplierColumn.Name, i).Value).Replace("'", "''") & StringTable.GetString1107 & PendingKey, False, True, StringTable.EmptyText)
                    Try
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21472 & Convert.ToString(EntryGrid.Item(BarcodeColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7780 & Convert.ToString(EntryGrid.Item(WeightColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7781 & Convert.ToString(EntryGrid.Item(VolumeColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7782 & Convert.ToString(EntryGrid.Item(ColorColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7783 & Convert.ToString(EntryGrid.Item(SizeColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7784 & Convert.ToString(EntryGrid.Item(ModelColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7785 & Convert.ToString(EntryGrid.Item(GradeColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7786 & Convert.ToString(EntryGrid.Item(ReferenceColumn.Name, i).Value).Replace("'", "''") & StringTable.LocalizedText7787 & Val(EntryGrid.Item(NoteColumn.Name, i).Value) & StringTable.LocalizedText7788 & Val(EntryGrid.Item(CommentColumn.Name, i).Value) & StringTable.LocalizedText7789 & Val(EntryGrid.Item(OwnerColumn.Name, i).Value) & StringTable.LocalizedText7790 & Val(EntryGrid.Item(RegionColumn.Name, i).Value) & StringTable.LocalizedText7791 & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntryGrid.Item(ZoneColumn.Name, i).Value) & StringTable.LocalizedText7792 & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntryGrid.Item(SectionColumn.Name, i).Value) & StringTable.GetString1135 & PendingKey, False, True, StringTable.EmptyText)
                    Catch
                    End Try
                    Try
                        Select Case CurrentMode
                            Case AdjustmentMode, EditState
                                If Len(EntryGrid.Item(RowColumn.Name, i).Value) > 0 Then
                                    Dim j As Integer = 0
                                    Dim arrSub As String() = Nothing
                                    For Each sub1 As String In Split(EntryGrid.Item(RowColumn.Name, i).Value, StringTable.GetString1076)
                                        arrSub = Split(sub1, StringTable.LazyString1978)

                                        If Len(arrSub(0)) > 0 And Val(arrSub(1)) <> 0 Then
                                            j = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedStringAt18869, -1)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21473 & j & StringTable.GetString1076 & RecordId & StringTable.GetString1076 & PendingKey & StringTable.GetString1076 & _selectedId & StringTable.GetString1076 & _currentLineId & StringTable.SqlFragment1, False, True, StringTable.EmptyText)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString21474 & mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(arrSub(0)) & StringTable.LazyString21475 & arrSub(0) & StringTable.SqlFragment12 & arrSub(1) & StringTable.LazyString21476 & Tax & StringTable.LazyString21477 & Ref.Replace("'", "''") & StringTable.LazyString21478 & PartNumberBox.Text.Trim.Replace("'", "''") & StringTable.LazyString21479 & PartDetailBox.Text.Trim.Replace("'", "''") & StringTable.CachedText1460 & j, False, True, StringTable.EmptyText)
                                        End If
                                    Next
                                End If
                        End Select
                    Catch ex As Exception
                        MsgBox(Err.Description)
                    End Try
                End If
            Next

        Catch
        End Try
    End Sub

    Private Sub OnSaveClicked(sender As Object, e As EventArgs)

        Try
            If PartNumberBox.Text.Trim = StringTable.EmptyText Then
                MsgBox(StringTable.PromptText1, MsgBoxStyle.Information) : PartNumberBox.Focus()
                Return
            End If

            If PackQtyBox.Value = 0 Then
                MsgBox(StringTable.LocalizedText7691, MsgBoxStyle.Information, StringTable.GetString1067) : PackQtyBox.Focus()
                Return
            End If

            Dim j As Integer = 0
            Dim l_nRealIndex As Integer = _currentLineId
            Dim l_cParNum As String = PartNumberBox.Text
            Dim l_nParPackQty As Double = PackQtyBox.Value
            Dim l_nCtnCost As Double = CartonCostBox.Value
            Dim l_nPcsCost As Double = PieceCostBox.Value
            Dim l_nCtnAmt As Double = CartonAmountBox.Value
            Dim l_nPcsAmt As Double = PieceAmountBox.Value
            Dim l_nCbmPcsAmt As Double = CbmPieceAmountBox.Value
            Dim l_nCbmTotal As Double = CbmTotalBox.Value
            Dim l_nTotCost As Double = TotalCostBox.Value

            Dim l_cHeader As String = TextboxFour.Text.Trim
            Dim l_nPerQty As Double = Val(TaxRateBox.Text)
            Dim l_cLabDate As String = StringTable.EmptyText
            Dim l_cRemark1 As String = InputBox13.Text.Trim
            Dim l_cRemark2 As String = InputBox12.Text.Trim
            Dim l_cRemark3 As String = InputBox11.Text.Trim
            Dim l_cRemark4 As String = InputBox10.Text.Trim
            Dim l_cRemark5 As String = InputBox5.Text.Trim
            Dim l_cRemark6 As String = InputBox4.Text.Trim
            Dim l_cRemark7 As String = InputBox3.Text.Trim
            Dim l_cRemark8 As String = InputBox2.Text.Trim
            Dim l_nPOQty As Double = InputBox9.Value
            Dim l_nDOQty As Double = InputBox8.Value
            Dim l_nInvQty As Double = InputBox7.Value
            Dim l_nTRBQty As Double = InputBox6.Value
            Dim l_cOriStartDate As String = IIf(DateInput2.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, DateInput2.Text)
            Dim l_cOriEndDate As String = IIf(DateInput1.IsBlankDate(StringTable.EmptyText, False), StringTable.EmptyText, DateInput1.Text)
            Dim l_cProdRemark As String = StringTable.EmptyText
            Try
                Select Case CurrentMode
                    Case AdjustmentMode, EditState
                        For i As Integer = 0 To _pendingRows.Count - 1
                            l_cProdRemark += IIf(l_cProdRemark.Trim <> StringTable.EmptyText, StringTable.GetString1076, StringTable.EmptyText) & _pendingRows(i)
                        Next
                End Select
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
            If DateField.IsBlankDate(StringTable.EmptyText, False) = False Then l_cLabDate = DateField.Text

            If HasChanges = False Then
                EntryGrid.Rows.Add(1) : j = EntryGrid.Rows.Count - 1
            Else
                j = EntryGrid.CurrentRow.Index
            End If

            EntryGrid.Item(LotColumn.Name, j).Value = l_nRealIndex
            EntryGrid.Item(QuantityColumn.Name, j).Value = l_cParNum
            EntryGrid.Item(TotalColumn.Name, j).Value = l_nParPackQty
            EntryGrid.Item(DateColumn.Name, j).Value = l_nCtnCost
            EntryGrid.Item(StatusColumn.Name, j).Value = l_nPcsCost
            EntryGrid.Item(TaxColumn.Name, j).Value = l_nCtnAmt
            EntryGrid.Item(RemarksColumn.Name, j).Value = l_nPcsAmt
            EntryGrid.Item(UnitColumn.Name, j).Value = l_nCbmPcsAmt
            EntryGrid.Item(DiscountColumn.Name, j).Value = l_nCbmTotal
            EntryGrid.Item(BatchColumn.Name, j).Value = l_nTotCost
            EntryGrid.Item(ExpiryColumn.Name, j).Value = l_cLabDate
            EntryGrid.Item(SupplierColumn.Name, j).Value = l_cHeader
            EntryGrid.Item(PriceColumn.Name, j).Value = l_nPerQty
            Try
                EntryGrid.Item(BarcodeColumn.Name, j).Value = l_cRemark1
                EntryGrid.Item(WeightColumn.Name, j).Value = l_cRemark2
                EntryGrid.Item(VolumeColumn.Name, j).Value = l_cRemark3
                EntryGrid.Item(ColorColumn.Name, j).Value = l_cRemark4
                EntryGrid.Item(SizeColumn.Name, j).Value = l_cRemark5
                EntryGrid.Item(ModelColumn.Name, j).Value = l_cRemark6
                EntryGrid.Item(GradeColumn.Name, j).Value = l_cRemark7
                EntryGrid.Item(ReferenceColumn.Name, j).Value = l_cRemark8
                EntryGrid.Item(NoteColumn.Name, j).Value = l_nPOQty
                EntryGrid.Item(CommentColumn.Name, j).Value = l_nDOQty
                EntryGrid.Item(OwnerColumn.Name, j).Value = l_nInvQty
                EntryGrid.Item(RegionColumn.Name, j).Value = l_nTRBQty
                EntryGrid.Item(ZoneColumn.Name, j).Value = l_cOriStartDate
                EntryGrid.Item(SectionColumn.Name, j).Value = l_cOriEndDate
                EntryGrid.Item(RowColumn.Name, j).Value = l_cProdRemark
            Catch ex As Exception
            End Try

            RecalculateTotals()
            If HasChanges Then
                Call HandleButtonClick(sender, e)
            Else
                ClearSearchFields(sender, e)
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
        End Try
    End Sub

End Class
End Namespace
