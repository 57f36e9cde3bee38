Imports System.ComponentModel
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class DataEntryForm
    Inherits Form

    Private Sub Recalculate(Optional updateRows As Boolean = False)

        If CurrentId > 0 And _isReady Then
            Dim totalAmount, remaining As Double
            totalAmount = 0
            remaining = 0
            Try
                GetErrorTextbox2.Enabled = (GetInfoTextbox.Value = 0)
                totalAmount = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8851() & _cycle & StringTable.StringAt7263() & CurrentId, True)
                If GetInfoTextbox.Value > 0 Then GetErrorTextbox2.Text = Math.Round(totalAmount * (GetInfoTextbox.Value) / 100, 2)
                If ModeCombo.SelectedIndex <> 1 Then
                    If updateRows = True Then
                        remaining = GetErrorTextbox2.Value
                        Dim share, netAmount, taxableAmount, grossAmount, taxAmount As Double
                        Dim taxHalf1, taxHalf2, taxSingle, extraTax, taxRate As Double
                        Dim roundOffs(0 To 3) As Double
                        Dim unitValue As Double
                        unitValue = 0
                        For rowIndex As Integer = 0 To DataGrid2.RowCount - 1
                            Try
                                If Val(DataGrid2(StringTable.CachedText6103(), rowIndex).Value) > 0 Then
                                    taxAmount = 0
                                    taxHalf1 = 0 : taxHalf2 = 0 : extraTax = 0 : taxSingle = 0 : taxRate = 0
                                    share = 0
                                    share = Math.Round((DataGrid2(StringTable.CachedText6103(), rowIndex).Value * GetErrorTextbox2.Value) / totalAmount, 2)
                                    If share > remaining Then
                                        share = remaining
                                        remaining = 0
                                    Else
                                        remaining = remaining - share
                                    End If
                                    netAmount = Math.Round(DataGrid2(StringTable.CachedText6103(), rowIndex).Value - share, 2)

                                    unitValue = DataGrid2(PriceColumn.Index, rowIndex).Value
                                    If DataGrid2(StringTable.CachedText6109(), rowIndex).Value = 1 Then
                                        taxRate = DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value + DataGrid2(StringTable.CachedText6096(), rowIndex).Value
                                        If taxRate > 0 Then
                                            Dim deduction As Double = 0
                                            If DataGrid2(AdjustmentColumn.Index, rowIndex).Value > 0 Then
                                                deduction = (DataGrid2(PriceColumn.Index, rowIndex).Value * (share + DataGrid2(AdjustmentColumn.Index, rowIndex).Value)) / DataGrid2(AmountColumn.Index, rowIndex).Value
                                            Else
                                                deduction = (DataGrid2(PriceColumn.Index, rowIndex).Value * share) / DataGrid2(StringTable.CachedText6103(), rowIndex).Value
                                            End If
                                            taxAmount = netAmount - ((netAmount * 100) / (taxRate + 100))
                                            unitValue = (DataGrid2(PriceColumn.Index, rowIndex).Value * 100) / (taxRate + 100)
                                            If deduction > 0 Then
                                                unitValue = unitValue - ((deduction * 100) / (taxRate + 100))
                                            End If
                                            unitValue = ToolModule.ConvTextToDecimal(unitValue, RateTextbox.DecimalsPlaces, False, False)
                                            If DataGrid2(StringTable.CachedText6096(), rowIndex).Value > 0 Then
                                                If TaxTypeCombo.SelectedIndex = 2 Then
                                                    taxSingle = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / taxRate, SingleTaxTextbox.DecimalsPlaces, False, False)
                                                    extraTax = ToolModule.ConvTextToDecimal(taxAmount - taxSingle, ExtraTaxTextbox.DecimalsPlaces, False, False)
                                                Else
                                                    taxHalf1 = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / (2 * taxRate), HalfTaxTextbox1.DecimalsPlaces, False, False)
                                                    taxHalf2 = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / (2 * taxRate), HalfTaxTextbox2.DecimalsPlaces, False, False)
                                                    extraTax = ToolModule.ConvTextToDecimal(taxAmount - (taxHalf1 + taxHalf2), ExtraTaxTextbox.DecimalsPlaces, False, False)
                                                End If
                                            Else
                                                If TaxTypeCombo.SelectedIndex = 2 Then
                                                    taxSingle = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / taxRate, SingleTaxTextbox.DecimalsPlaces, False, False)
                                                Else
                                                    taxHalf1 = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / (2 * taxRate), HalfTaxTextbox1.DecimalsPlaces, False, False)
                                                    taxHalf2 = ToolModule.ConvTextToDecimal((taxAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / (2 * taxRate), HalfTaxTextbox2.DecimalsPlaces, False, False)
                                                End If
                                            End If
                                        End If
                                        taxableAmount = Math.Round(netAmount - taxAmount, 2)
                                        grossAmount = netAmount
                                    Else
                                        taxAmount = Math.Round((netAmount * DataGrid2(StringTable.LocalizedText7680(), rowIndex).Value) / 100, SingleTaxTextbox.DecimalsPlaces)
                                        If TaxTypeCombo.SelectedIndex = 2 Then
                                            taxSingle = taxAmount
                                        Else
                                            taxHalf1 = Math.Round(taxAmount / 2, HalfTaxTextbox1.DecimalsPlaces)
                                            taxHalf2 = Math.Round(taxAmount / 2, HalfTaxTextbox2.DecimalsPlaces)
                                        End If
                                        extraTax = ToolModule.ConvTextToDecimal((netAmount * DataGrid2(StringTable.CachedText6096(), rowIndex).Value) / 100, ExtraTaxTextbox.DecimalsPlaces, False, False)
                                        taxableAmount = netAmount
                                        grossAmount = netAmount + taxAmount + extraTax
                                    End If
                                    Dim roundDigits As Integer = 0
                                    If Val(DataGrid2(StringTable.CachedText6110(), rowIndex).Value) > 0 Then roundDigits = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.GetString8852() & DataGrid2(StringTable.CachedText6110(), rowIndex).Value), True)
                                    roundDigits = IIf(roundDigits - 1 <= 0, 3, roundDigits)
                                    If TaxTypeCombo.SelectedIndex = 2 Then
                                        roundOffs(0) = DataHelpers.RoundFraction(taxSingle, roundDigits) : taxSingle = taxSingle + roundOffs(0)
                                    Else
                                        roundOffs(1) = DataHelpers.RoundFraction(taxHalf1, roundDigits) : taxHalf1 = taxHalf1 + roundOffs(1)
                                        roundOffs(2) = DataHelpers.RoundFraction(taxHalf2, roundDigits) : taxHalf2 = taxHalf2 + roundOffs(2)
                                    End If
                                    roundOffs(3) = DataHelpers.RoundFraction(extraTax, roundDigits) : extraTax = extraTax + roundOffs(3)

                                    DataGrid2.Rows(rowIndex).Cells(NetPriceColumn.Index).Value = unitValue
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6078()).Value = taxableAmount
                                    DataGrid2.Rows(rowIndex).Cells(TotalColumn.Name).Value = (taxableAmount + share) + DataGrid2.Rows(rowIndex).Cells(AdjustmentColumn.Index).Value
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6083()).Value = grossAmount
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6079()).Value = taxHalf1
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6080()).Value = taxHalf2
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6081()).Value = taxSingle
                                    DataGrid2.Rows(rowIndex).Cells(StringTable.CachedText6082()).Value = extraTax
                                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.GetString8853() & (unitValue & StringTable.GetString8854()) & share & (StringTable.GetString8855()) & netAmount & StringTable.SetClause1() & taxableAmount & StringTable.SetClause2() & grossAmount & StringTable.SetClause3() & taxSingle & StringTable.SetClause4() & taxHalf2 & StringTable.GetString8819() & taxHalf1 & StringTable.LocalizedText7723() & extraTax & StringTable.GetString1046() & DataGrid2(StringTable.CachedText6110(), rowIndex).Value), False, True, StringTable.DefaultCaption())
                                    If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.GetString8856() & (DataGrid2(StringTable.CachedText6110(), rowIndex).Value)), True) <> 4 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.LocalizedText7732() & taxSingle & StringTable.LocalizedText7733() & taxHalf2 & StringTable.LocalizedText7734() & taxHalf1 & StringTable.LocalizedText7735() & extraTax & StringTable.GetString1046() & DataGrid2(StringTable.CachedText6110(), rowIndex).Value), False, True, StringTable.DefaultCaption())
                                    Else
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, CStr(StringTable.GetString8857() & (DataGrid2(StringTable.CachedText6110(), rowIndex).Value)), False, True, StringTable.DefaultCaption())
                                    End If
                                End If
                            Catch ex As Exception
                                MsgBox(Err.Description)
                            End Try
                        Next
                    End If
                Else
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8858() & _cycle & StringTable.StringAt7263() & CurrentId, True, True, StringTable.DefaultCaption())
                End If

                RecalculateTotals()
                _amountA = GetInfoTextbox.Value
                _amountB = GetErrorTextbox2.Value
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End If
    End Sub
    Private Sub HandleAmountChanged(sender As Object, e As EventArgs)
        If CurrentId > 0 Then
            Dim maxAmount As Double = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8851() & _cycle & StringTable.StringAt7263() & CurrentId, True)
            If GetErrorTextbox2.Value > maxAmount Then
                MsgBox(StringTable.GetString8859() & maxAmount & StringTable.GetString8860(), MsgBoxStyle.Information)
                GetErrorTextbox2.Text = 0
            Else
                Recalculate(_amountA <> GetInfoTextbox.Value Or _amountB <> GetErrorTextbox2.Value)
            End If
        End If
    End Sub
    Private Sub HandleCellEnter2(sender As Object, e As DataGridViewCellEventArgs)
        GetActionButton1.Visible = False
        If IsEditMode = True Then
            If e.ColumnIndex = ActionColumn.Index Then GetActionButton1.Visible = True
            If e.RowIndex = DataGrid2.RowCount - 1 Then
                Button9.Enabled = False
            Else
                Button9.Enabled = True
            End If
        End If
    End Sub
    Private Sub HandleGridMouseUp(sender As Object, e As MouseEventArgs)
        Try
            If DataGrid1.CurrentCell.ColumnIndex = DataGrid1.Columns(StringTable.StringAt6433()).Index Then DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1268() & _documentCode & StringTable.GetString8861() & IIf(DataGrid1.CurrentRow.Cells(StringTable.StringAt6433()).Value, False, True) & StringTable.GetString1046() & DataGrid1.CurrentRow.Cells(StringTable.CachedString773()).Value, False, True, StringTable.DefaultCaption())
        Catch
        End Try
    End Sub

End Class


End Namespace
