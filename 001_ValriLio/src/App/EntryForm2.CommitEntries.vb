Imports System.Data.OleDb
Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub SaveEntries(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If GetDescriptionTextBox.Value > 0 Then
                Slot1Id = GetMemoHelpBox.HelpValues(6)
            Else
                Slot1Id = 0
            End If
            If GetUnitTextBox.Value > 0 Then
                Slot2Id = GetFilterHelpBox.HelpValues(6)
            Else
                Slot2Id = 0
            End If
            If GetCountTextBox.Value > 0 Then
                Slot3Id = GetCodeHelpBox.HelpValues(6)
            Else
                Slot3Id = 0
            End If
            If GetSerialTextBox.Value > 0 Then
                Slot4Id = GetPathHelpBox.HelpValues(6)
            Else
                Slot4Id = 0
            End If
            If GetRemarkTextBox.Value > 0 Then
                Slot5Id = GetValueHelpBox.HelpValues(6)
            Else
                Slot5Id = 0
            End If
            If GetValueTextBox.Value > 0 Then
                Slot6Id = GetNameHelpBox.HelpValues(6)
            Else
                Slot6Id = 0
            End If
            If GetAddressTextBox.Value > 0 Then
                Slot7Id = GetNameHelpBox2.HelpValues(6)
            Else
                Slot7Id = 0
            End If
        Catch
            MsgBox(Err.Description, vbCritical)
            Exit Sub
        End Try

        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2206() & Slot1Id _
            & StringTable.ItemSqlPart01() & Slot2Id _
            & StringTable.ItemSqlPart02() & Slot3Id _
            & StringTable.ItemSqlPart03() & Slot4Id _
            & StringTable.ItemSqlPart04() & Slot5Id _
            & StringTable.ItemSqlPart05() & Slot6Id _
            & StringTable.ItemSqlPart06() & GetTextItem47.Value _
            & StringTable.ItemSqlPart07() & GetTextItem46.Value _
            & StringTable.ItemSqlPart08() & GetTextItem45.Value _
            & StringTable.ItemSqlPart09() & GetTextItem44.Value _
            & StringTable.ItemSqlPart10() & GetTextItem43.Value _
            & StringTable.ItemSqlPart11() & GetTextItem42.Value _
            & StringTable.ItemSqlPart12() & GetDescriptionTextBox.Value _
            & StringTable.ItemSqlPart13() & GetUnitTextBox.Value _
            & StringTable.ItemSqlPart14() & GetCountTextBox.Value _
            & StringTable.ItemSqlPart15() & GetSerialTextBox.Value _
            & StringTable.ItemSqlPart16() & GetRemarkTextBox.Value _
            & StringTable.ItemSqlPart17() & GetValueTextBox.Value _
            & StringTable.ItemSqlPart18() & GetMemoTextBox.Value _
            & StringTable.ItemSqlPart19() & GetVendorTextBox.Value _
            & StringTable.ItemSqlPart20() & GetTotalTextBox.Value _
            & StringTable.ItemSqlPart21() & GetReferenceTextBox.Value _
            & StringTable.ItemSqlPart22() & GetOwnerTextBox.Value _
            & StringTable.ItemSqlPart23() & GetPathTextBox.Value _
            & StringTable.ItemSqlPart24() & GetSecondTextBox.Value _
            & StringTable.ItemSqlPart25() & GetTagTextBox.Value _
            & StringTable.ItemSqlPart26() & GetReceiptTextBox.Value _
            & StringTable.ItemSqlPart27() & GetDateTextBox.Value _
            & StringTable.ItemSqlPart28() & GetLabelTextBox.Value _
            & StringTable.ItemSqlPart29() & GetSearchTextBox.Value _
            & StringTable.ItemSqlPart30() & GetLimitTextBox.Value _
            & StringTable.ItemSqlPart31() & GetRateTextBox.Value _
            & StringTable.ItemSqlPart32() & GetNameTextBox.Value _
            & StringTable.ItemSqlPart33() & GetFilterTextBox.Value _
            & StringTable.ItemSqlPart34() & GetQuantityTextBox.Value _
            & StringTable.ItemSqlPart35() & GetAmountTextBox.Value _
            & StringTable.ItemSqlPart36() & GetCodeTextBox.Value _
            & StringTable.ItemSqlPart37() & GetTextItem55.Value _
            & StringTable.ItemSqlPart38() & GetTextItem52.Value _
            & StringTable.ItemSqlPart39() & GetTextItem51.Value _
            & StringTable.ItemSqlPart40() & GetTextItem50.Value _
            & StringTable.ItemSqlPart41() & GetTextItem49.Value _
            & StringTable.ItemSqlPart42() & GetTextItem48.Value _
            & StringTable.ItemSqlPart43() & IIf(GetFirstCheckBox.Checked, 1, 0) _
            & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2207() & GetFirstComboBox.SelectedIndex & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2208() & IIf(GetSecondCheckBox.Checked, 1, 0) & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2209() & GetDatePicker.SetDateInSaveFormat & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.MediaSqlPart01() & Slot7Id _
            & StringTable.MediaSqlPart02() & GetValueTextBox2.Value _
            & StringTable.MediaSqlPart03() & GetNameTextBox2.Value _
            & StringTable.MediaSqlPart04() & GetCodeTextBox2.Value _
            & StringTable.MediaSqlPart05() & GetAddressTextBox.Value _
            & StringTable.MediaSqlPart06() & GetPhoneTextBox.Value _
            & StringTable.MediaSqlPart07() & GetEmailTextBox.Value _
            & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())

    End Sub
    Private Sub ConfirmAndCommitRow(ByVal sender As Object, ByVal e As EventArgs)
        If GetCancelButton2.Enabled Then
            If MsgBox(StringTable.ConfirmUpdateRowText(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SaveEntries(sender, e)
            End If
        End If
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2208() & IIf(GetSecondCheckBox.Checked, 1, 0) & StringTable.GetString1100() & BatchNumber, True, True, StringTable.EmptyString())
        Try
            EntryGrid.Rows(EntryGrid.CurrentRow.Index).Cells(GetBillVerifyColumn.Name).Value = IIf(GetSecondCheckBox.Checked, 1, 0)
            If DataHelpers.AutoCopyRows Then
                ColorRows(EntryGrid.CurrentRow.Index)
            End If
        Catch
        End Try

        GetPanelItem41.Visible = False
        DetailsPanel.Enabled = True
        DetailsPanel.Focus()
    End Sub

    Private Sub WriteCalculationRecord(ByVal nrw As Integer, ByVal numerw As String, ByVal nid As Integer, ByVal skd As String, ByVal cenaz As Double, ByVal magny As String, Optional ByVal ilosc As Double = 1, Optional ByVal ilosc_racz As Double = -1, Optional ByVal upust As Double = 0)
        ilosc_racz = IIf(ilosc_racz = -1, cenaz, ilosc_racz)
        Dim nwy As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.NextNumberSql(), -1)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StockInsertSql() & nwy & StringTable.GetString1076() & BalanceTools.Choice81 & StringTable.GetString1076() & BalanceTools.Choice10 & StringTable.GetString1076() & nrw & StringTable.StockInsertSqlEnd(), True, True, StringTable.GetString1077() & nwy)
        Dim innwyc As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.TaxTypeSql() & CurrentId, True)
        Dim netAmount As Double = ilosc * ilosc_racz
        netAmount -= upust
        Dim taxRate As Double = 0
        Dim taxAmount As Double = 0
        Dim centralRate, centralAmount, stateRate, stateAmount, interstateRate, interstateAmount As Double
        If DataHelpers.SettingsStore(DataHelpers.RegionKey) = StringTable.ExemptRegionCode() Or DataHelpers.SettingsStore(DataHelpers.RegionKey) = StringTable.GetString1018() Then
            centralRate = 0
            centralAmount = 0
            stateRate = 0
            stateAmount = 0
            interstateRate = 0
            interstateAmount = 0
        Else
            taxRate = 18
            taxAmount = Math.Round(netAmount * taxRate / 100, 2, MidpointRounding.ToEven)
            If innwyc.Trim.ToUpper = StringTable.LocalTaxType() Then
                centralRate = 9
                centralAmount = Math.Round(netAmount * centralRate / 100, 2, MidpointRounding.ToEven)
                stateRate = 9
                stateAmount = Math.Round(netAmount * stateRate / 100, 2, MidpointRounding.ToEven)
                interstateRate = 0
                interstateAmount = 0
            Else
                centralRate = 0
                centralAmount = 0
                stateRate = 0
                stateAmount = 0
                interstateRate = 18
                interstateAmount = Math.Round(netAmount * interstateRate / 100, 2, MidpointRounding.ToEven)
            End If
        End If
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CalcSqlPart01() & DatePicker.SetDateInSaveFormat _
            & StringTable.CalcSqlPart02() & SqlText(numerw) _
            & StringTable.GetString1087() & CurrentId _
            & StringTable.CalcSqlPart03() & nid _
            & StringTable.CalcSqlPart04() & SqlText(skd) _
            & StringTable.CalcSqlPart05() & DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.ItemLookupSql() & nid, True) _
            & StringTable.GetString1094() & StringTable.CalcSqlPart06() _
            & StringTable.CalcSqlPart07() & SqlText(GetDocumentTextbox.Text) _
            & StringTable.CalcSqlPart08() & ilosc _
            & StringTable.CalcSqlPart09() & ilosc_racz _
            & StringTable.CalcSqlPart10() & netAmount _
            & StringTable.GetString1076() & StringTable.CalcSqlPart11() & 0 _
            & StringTable.CalcSqlPart12() & 0 _
            & StringTable.CalcSqlPart13() & netAmount _
            & StringTable.CalcSqlPart14() & StringTable.CalcSqlPart15() & centralRate _
            & StringTable.CalcSqlPart16() & stateRate _
            & StringTable.CalcSqlPart17() & interstateRate _
            & StringTable.CalcSqlPart18() & StringTable.CalcSqlPart19() & centralAmount _
            & StringTable.CalcSqlPart20() & stateAmount _
            & StringTable.CalcSqlPart21() & interstateAmount _
            & StringTable.CalcSqlPart22() & StringTable.CalcSqlPart23() & taxRate _
            & StringTable.CalcSqlPart24() & netAmount _
            & StringTable.CalcSqlPart25() & (netAmount + taxAmount) _
            & StringTable.EmptyString() & StringTable.GetString1100() & nwy, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CalcUpdateSql1() & SqlText(magny) & StringTable.CachedText1460() & nwy, False, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CalcUpdateSql2() & nwy, False, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CalcUpdateSql3() & nwy, False, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CalcUpdateSql4() & upust & StringTable.GetString1100() & nwy, True, True, StringTable.EmptyString())
        DataEntry.ImportModule.ApplyAdjustment(nid, ilosc, CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice81), Nothing)
    End Sub

    Private Sub ApplyRowColor(ByVal rowIndex As Integer)
        Select Case CInt(Val(EntryGrid.Rows(rowIndex).Cells(GetTaxTypeColumn.Name).Value.ToString.Trim))
            Case 3
                EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Style.BackColor = GetSecondRadioButton.BackColor
            Case 2
                EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Style.BackColor = GetThirdRadioButton.BackColor
            Case 1
                EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Style.BackColor = GetFourthRadioButton.BackColor
            Case Else
                EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Style.BackColor = GetFirstRadioButton.BackColor
        End Select
    End Sub

    Private Sub OnClearClick(ByVal sender As Object, ByVal e As EventArgs)
        ColorRows(-1)
    End Sub

    Private Sub ApplyFirstRateOption(ByVal sender As Object, ByVal e As EventArgs)
        Dim wsspt As Double = 0
        _memoText = StringTable.EmptyString()
        If GetCheckBox10.Checked Then
            Dim Odp As MsgBoxResult = MsgBox(StringTable.FirstRatePrompt(), MsgBoxStyle.YesNoCancel)
            If Odp = MsgBoxResult.Yes Then
                wsspt = 8900
                _memoText = StringTable.RateOptionYes()
            ElseIf Odp = MsgBoxResult.No Then
                wsspt = 4900
                _memoText = StringTable.RateOptionNo()
            ElseIf Odp = MsgBoxResult.Cancel Then
                wsspt = 3900
                _memoText = StringTable.RateOptionCancel()
            End If
        End If
        GetCountTextBox.Text = CStr(wsspt)
        GetTextItem45.Text = _memoText
        RecalculateTotals()
    End Sub

    Private Sub ApplySecondRateOption(ByVal sender As Object, ByVal e As EventArgs)
        Dim wsspt As Double = 0
        _memoText = StringTable.EmptyString()
        If GetCheckBox8.Checked Then
            Dim Odp As MsgBoxResult = MsgBox(StringTable.SecondRatePrompt(), MsgBoxStyle.YesNoCancel)
            If Odp = MsgBoxResult.Yes Then
                wsspt = 9900
                _memoText = StringTable.RateOptionYes()
            ElseIf Odp = MsgBoxResult.No Then
                wsspt = 6900
                _memoText = StringTable.RateOptionNo()
            End If
        End If

        GetSerialTextBox.Text = CStr(wsspt)
        GetTextItem44.Text = _memoText
        RecalculateTotals()
    End Sub

    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs)
        RecalculateTotals()
    End Sub

    Private Sub RecalculateTotals()
        Dim idmm As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.TaxTypeSql() & CurrentId, True)
        GetMemoTextBox.Text = CalculateTaxAmount(GetDescriptionTextBox.Value, idmm)
        GetVendorTextBox.Text = CalculateTaxAmount(GetUnitTextBox.Value, idmm)
        GetTotalTextBox.Text = CalculateTaxAmount(GetCountTextBox.Value, idmm)
        GetReferenceTextBox.Text = CalculateTaxAmount(GetSerialTextBox.Value, idmm)
        GetOwnerTextBox.Text = CalculateTaxAmount(GetRemarkTextBox.Value, idmm)
        GetPathTextBox.Text = CalculateTaxAmount(GetValueTextBox.Value, idmm)
        GetPhoneTextBox.Text = CalculateTaxAmount(GetAddressTextBox.Value, idmm)
        GetLimitTextBox.Text = GetDescriptionTextBox.Value + GetUnitTextBox.Value + GetCountTextBox.Value + GetSerialTextBox.Value + GetRemarkTextBox.Value + GetValueTextBox.Value
        GetCodeTextBox.Text = GetLimitTextBox.Value - GetRateTextBox.Value
        GetTextItem55.Text = CalculateTaxAmount(GetCodeTextBox.Value, idmm)

        Select Case GetFirstComboBox.SelectedIndex
            Case 0 :
            Case Else
                Dim wleo As Double = GetCodeTextBox.Value + GetTextItem55.Value - GetNameTextBox.Value + GetFilterTextBox.Value
                GetQuantityTextBox.Text = ToolModule.ConvTextToDecimal(Forms2.MainForm.GetInstance().ConversionValues(wleo, GetFirstComboBox.SelectedIndex), GetQuantityTextBox.DecimalsPlaces, False, False)
        End Select

        GetAmountTextBox.Text = GetCodeTextBox.Value + GetTextItem55.Value - GetNameTextBox.Value + GetFilterTextBox.Value + GetQuantityTextBox.Value
    End Sub

    Private Sub LoadRecord()
        Try
            GetStylishButtonThree.Visible = False
            If GetDocumentTextbox.Text.Trim <> StringTable.EmptyString() Then
                If CurrentId > 0 And CurrentCount = BalanceTools.Choice29 Then
                    GetStylishButtonThree.Visible = True
                    Dim RSw As OleDbCommand = Nothing
                    Dim Rw As OleDbDataReader = Nothing

                    RSw = New OleDbCommand(StringTable.LoadRecordSql() & CurrentId, DataHelpers.ConnectionHolder.connectionString)
                    Rw = RSw.ExecuteReader
                    Rw.Read()
                    If Rw.HasRows Then
                        GetFourthTextBox.Text = Rw.Item(StringTable.RecordField01()).ToString
                        GetSecondComboBox.Text = Rw.Item(StringTable.RecordField02()).ToString
                        GetFifthTextBox.Text = Rw.Item(StringTable.RecordField03()).ToString
                        GetThirdComboBox.Text = Rw.Item(StringTable.RecordField04()).ToString
                        GetFourthComboBox.Text = Rw.Item(StringTable.RecordField05()).ToString
                        GetThirdTextBox.Text = Rw.Item(StringTable.RecordField06()).ToString
                        GetSixthTextBox.Text = Rw.Item(StringTable.RecordField07()).ToString
                        GetSeventhTextBox.Text = Rw.Item(StringTable.CachedText1478()).ToString
                        GetEighthTextBox.Text = Rw.Item(StringTable.RecordField08()).ToString
                        GetNinthTextBox.Text = Rw.Item(StringTable.RecordField09()).ToString
                        GetTenthTextBox.Text = Rw.Item(StringTable.RecordField10()).ToString
                        GetEleventhTextBox.Text = Rw.Item(StringTable.RecordField11()).ToString
                        GetFifthComboBox.Text = Rw.Item(StringTable.RecordField12()).ToString
                    End If
                    Dim xRSw As OleDbConnection = Nothing
                    DataHelpers.DisposeObjects(RSw, Rw, xRSw)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description, vbCritical)
        End Try
    End Sub

    Private Sub CommitAndClose(ByVal sender As Object, ByVal e As EventArgs)
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.RecordUpdateSql01() & SqlText(GetFourthTextBox.Text) _
            & StringTable.RecordUpdateSql02() & SqlText(GetSecondComboBox.Text.Trim) _
            & StringTable.RecordUpdateSql03() & SqlText(GetFifthTextBox.Text.Trim) _
            & StringTable.RecordUpdateSql04() & SqlText(GetThirdComboBox.Text.Trim) _
            & StringTable.RecordUpdateSql05() & SqlText(GetFourthComboBox.Text.Trim) _
            & StringTable.RecordUpdateSql06() & SqlText(GetThirdTextBox.Text.Trim) _
            & StringTable.RecordUpdateSql07() & SqlText(GetSixthTextBox.Text) _
            & StringTable.RecordUpdateSql08() & SqlText(GetSeventhTextBox.Text.Trim) _
            & StringTable.RecordUpdateSql09() & SqlText(GetEighthTextBox.Text.Trim) _
            & StringTable.RecordUpdateSql10() & SqlText(GetNinthTextBox.Text.Trim) _
            & StringTable.GetString1135() & CurrentId, True, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.RecordUpdateSql11() & SqlText(GetFifthComboBox.Text) _
            & StringTable.GetString1135() & CurrentId, False, True, StringTable.EmptyString())
        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.RecordUpdateSql12() & SqlText(GetTenthTextBox.Text) _
            & StringTable.RecordUpdateSql13() & SqlText(GetEleventhTextBox.Text) _
            & StringTable.CachedText1460() & CurrentId, True, True, StringTable.EmptyString())
        MsgBox(StringTable.RecordSavedText1() & GetDocumentTextbox.Text & StringTable.RecordSavedText2(), vbInformation)
        CloseSidePanel(sender, e)
    End Sub

    Private Function SqlText(ByVal s As String) As String
        Return If(s Is Nothing, s, s.Replace("'", "''"))
    End Function
End Class
End Namespace
