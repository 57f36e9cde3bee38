Imports System.Data.OleDb
Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace DataEntry
    Partial Public Class LedgerForm
        Inherits System.Windows.Forms.Form

        Private Sub SaveButtonClick(sender As Object, e As System.EventArgs)
            Try
                If ValidateEntry() Then
                    If _isBusy Then
                        ' Cập nhật giao dịch
                        RecalculateCurrentRow()
                    Else
                        ' Tạo mới giao dịch với số báo cáo mới (chỉ khi không update)
                        _currentRecordId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8639(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10835() & _currentRecordId & StringTable.GetString1076() & LegacyValue & StringTable.GetString1076() & OffsetX & StringTable.InsertEndText(), True, True, StringTable.GetString1077() & _currentRecordId)
                    End If

                    ' Lưu các trị giá tiền
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10837() & DateBox.SetDateInSaveFormat() & StringTable.StringEntry10838() & VoucherNoBox.Text.Trim().Replace("'", "''") & StringTable.StringEntry10839() & TaxTypeCombo.SelectedIndex + 1 & StringTable.UpdatePartA() & TaxTypeCombo.Text & StringTable.StringAt20569() & OffsetY & StringTable.StringEntry10841() & PartyBox.Text.Replace("'", "''") & StringTable.GetString1087() & OffsetZ & StringTable.LazyString2284() & InvoiceNoBox.Text.Replace("'", "''") & StringTable.StringAt7348() & Convert.ToString(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1144() & OffsetZ, True)).Replace("'", "''") & StringTable.GetString1094() & StringTable.UpdatePartB() & Convert.ToString(DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString1145() & OffsetZ, True)).Replace("'", "''") & StringTable.GetString1094() & StringTable.StringAt20037() & Code & StringTable.LocalizedText7719() & RateBox.Value() & StringTable.GetString1092() & TaxableValueBox.Value() & StringTable.StringAt20039() & SgstBox.Value() & StringTable.StringAt20040() & CgstBox.Value() & StringTable.GetString1076() & StringTable.StringAt20041() & IgstBox.Value() & StringTable.StringAt20042() & CessBox.Value() & StringTable.StringAt20043() & TotalBox.Value() & StringTable.UpdatePartC() & NarrationBox.Text.Trim().Replace("'", "''") & StringTable.GetString1059() & StringTable.GetString1100() & _currentRecordId, True, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20570() & EntryTypeCombo.SelectedIndex + 1 & StringTable.GetString1100() & _currentRecordId, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20571() & IIf(GetGstCreditCheck.Checked, 1, 0) & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())
                    Dim rowValues As Object = Nothing
                    Dim partyId As Integer = OffsetZ
                    Dim linkedId As Integer = 0

                    If LinkedEntryCheck.Checked And partyId > 0 Then
                        linkedId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20564() & _currentRecordId, True)
                        If linkedId = 0 Then
                            linkedId = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1138(), -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1139() & linkedId & StringTable.GetString1076() & partyId & StringTable.GetString1076() & BalanceTools.Choice02 & StringTable.InsertEndText(), True, True, StringTable.GetString1077() & linkedId)
                        End If

                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1140() & DateBox.SetDateInSaveFormat() & StringTable.GetString1085() & DateBox.SetDateInSaveFormat() & StringTable.LocalizedText7537() & VoucherNoBox.Text.Replace("'", "''") & StringTable.GetString1087() & OffsetY & StringTable.GetString1088() & PartyBox.HelpValues(PartyBox.HelpValues.Length - 2) & StringTable.GetString1089() & PartyBox.Text.Replace("'", "''") & StringTable.GetString1090() & Convert.ToString(PartyBox.HelpValues(1)).Replace("'", "''") & StringTable.GetString1091() & IIf(AdjustTypeCombo.SelectedIndex = 0, TotalBox.Value(), TaxableValueBox.Value()) & StringTable.GetString1092() & -IIf(AdjustTypeCombo.SelectedIndex = 0, TotalBox.Value(), TaxableValueBox.Value()) & StringTable.StringAt20572() & StringTable.StringAt20573() & NarrationBox.Text.Trim().Replace("'", "''") & StringTable.GetString1059() & StringTable.GetString1100() & linkedId, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1143() & ToolModule.GetMon(DateBox.Text, False) & StringTable.GetString1100() & linkedId, False, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20574() & linkedId & StringTable.StringAt20575() & ReferenceBox.Text.Trim().Replace("'", "''") & StringTable.StringAt7404() & ReferenceNoteBox.Text.Replace("'", "''") & StringTable.CachedText1460() & _currentRecordId, False, True, StringTable.EmptyText())
                    Else
                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20576() & _currentRecordId, False, True, StringTable.EmptyText())
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20577() & CategoryCombo.SelectedIndex + 1 & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20578() & UledButton.Text.Replace("'", "''") & StringTable.StringAt20579() & DetailLabel.Text.Replace("'", "''") & StringTable.StringAt20580() & ModeCombo.SelectedIndex & StringTable.GetString8933() & ExtraAmountBox.Value() & StringTable.GetString8934() & ExtraModeCombo.SelectedIndex & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20581() & StatusCombo.SelectedIndex & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20582() & ToolModule.GetMon(DateBox.Text, False) & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringEntry10852() & _currentRecordId, False, True, StringTable.EmptyText())
                    Dim PPn As Integer = 0 'thuế pnhập
                    If TaxAccountBox.Text.Trim <> StringTable.EmptyText() Then
                        PPn = Val(TaxAccountBox.HelpValues(TaxAccountBox.HelpValues.Length - 1))
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20583() & TaxBaseBox.Value() & StringTable.StringAt7437() & GetTdsBox.Value() & StringTable.StringAt20584() & PPn & StringTable.StringAt7394() & TaxRemarkBox.Text.Replace("'", "''") & StringTable.GetString1135() & _currentRecordId, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20585() & AdjustTypeCombo.SelectedIndex & StringTable.StringAt20586() & AdjustValueBox.Value() & StringTable.GetString1100() & _currentRecordId, True, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20587() & GetAddLessBox.Value() & StringTable.GetString1100() & _currentRecordId, False, True, StringTable.EmptyText())

                    If OffsetX = 0 Then
                        If ImportModule.RecordValues(CInt(ImportModule.MaterialFlagIndex)) = StringTable.GetString1018() Then
                            rowValues = New Object(9) {}
                            rowValues(BalanceTools.AccountColumn) = DateBox.SetDateInSaveFormat()
                            rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                            rowValues(BalanceTools.Choice55) = VoucherNoBox.Text.Trim
                            rowValues(BalanceTools.Choice57) = NarrationBox.Text.Trim
                            rowValues(BalanceTools.Choice59) = _currentRecordId
                            rowValues(BalanceTools.Choice56) = OffsetY
                            rowValues(BalanceTools.Choice53) = OffsetZ
                            If EntryTypeCombo.SelectedIndex = 1 Then
                                If GetGstCreditCheck.Checked Then
                                    BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TaxableValueBox.Value())
                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TaxableValueBox.Value())
                                    rowValues(BalanceTools.AmountColumn) = TaxableValueBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                Else
                                    BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TotalBox.Value())
                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value())
                                    If TaxTypeCombo.SelectedIndex = 1 Then
                                        BalanceTools.WriteAmountLine(ImportModule.IgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, IgstBox.Value())
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.CgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, CgstBox.Value())
                                        BalanceTools.WriteAmountLine(ImportModule.SgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, SgstBox.Value())
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.CessOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, CessBox.Value())
                                    rowValues(BalanceTools.AmountColumn) = TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    If TaxTypeCombo.SelectedIndex = 1 Then
                                        If IgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.AmountColumn) = IgstBox.Value()
                                            rowValues(BalanceTools.Choice53) = ImportModule.IgstOutputAccount
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                    Else
                                        If CgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.AmountColumn) = CgstBox.Value()
                                            rowValues(BalanceTools.Choice53) = ImportModule.CgstOutputAccount
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                        If SgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.AmountColumn) = SgstBox.Value()
                                            rowValues(BalanceTools.Choice53) = ImportModule.SgstOutputAccount
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                    End If
                                    If CessBox.Value() > 0 Then
                                        rowValues(BalanceTools.AmountColumn) = CessBox.Value()
                                        rowValues(BalanceTools.Choice53) = ImportModule.CessOutputAccount
                                        BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    End If
                                End If
                            Else
                                BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TotalBox.Value())
                                BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TotalBox.Value())
                                rowValues(BalanceTools.AmountColumn) = TotalBox.Value()
                                BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                            End If
                        Else
                            If EntryTypeCombo.SelectedIndex = 1 Then
                                BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value())
                                BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value())

                                If TaxTypeCombo.SelectedIndex = 1 Then
                                    BalanceTools.WriteAmountLine(ImportModule.IgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, IgstBox.Value())
                                    BalanceTools.WriteAmountLine(ImportModule.IgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, IgstBox.Value())
                                Else
                                    BalanceTools.WriteAmountLine(ImportModule.CgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CgstBox.Value())
                                    BalanceTools.WriteAmountLine(ImportModule.CgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, CgstBox.Value())

                                    BalanceTools.WriteAmountLine(ImportModule.SgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, SgstBox.Value())
                                    BalanceTools.WriteAmountLine(ImportModule.SgstOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, SgstBox.Value())
                                End If
                                BalanceTools.WriteAmountLine(ImportModule.CessInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CessBox.Value())
                                BalanceTools.WriteAmountLine(ImportModule.CessOutputAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, CessBox.Value())

                                rowValues = New Object(9) {}
                                rowValues(BalanceTools.AccountColumn) = DateBox.SetDateInSaveFormat()
                                rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                                rowValues(BalanceTools.Choice55) = VoucherNoBox.Text.Trim
                                rowValues(BalanceTools.Choice57) = NarrationBox.Text.Trim
                                rowValues(BalanceTools.Choice59) = _currentRecordId
                                rowValues(BalanceTools.Choice56) = OffsetY
                                rowValues(BalanceTools.Choice53) = OffsetZ
                                rowValues(BalanceTools.AmountColumn) = TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value()
                                BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                If TaxTypeCombo.SelectedIndex = 1 Then
                                    If IgstBox.Value() > 0 Then
                                        rowValues(BalanceTools.AmountColumn) = IgstBox.Value()
                                        rowValues(BalanceTools.Choice56) = ImportModule.IgstInputAccount
                                        rowValues(BalanceTools.Choice53) = ImportModule.IgstOutputAccount
                                        BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    End If
                                Else
                                    If CgstBox.Value() > 0 Then
                                        rowValues(BalanceTools.AmountColumn) = CgstBox.Value()
                                        rowValues(BalanceTools.Choice56) = ImportModule.CgstInputAccount
                                        rowValues(BalanceTools.Choice53) = ImportModule.CgstOutputAccount
                                        BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    End If
                                    If SgstBox.Value() > 0 Then
                                        rowValues(BalanceTools.AmountColumn) = SgstBox.Value()
                                        rowValues(BalanceTools.Choice56) = ImportModule.SgstInputAccount
                                        rowValues(BalanceTools.Choice53) = ImportModule.SgstOutputAccount
                                        BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    End If
                                End If
                                If CessBox.Value() > 0 Then
                                    rowValues(BalanceTools.AmountColumn) = CessBox.Value()
                                    rowValues(BalanceTools.Choice56) = ImportModule.CessInputAccount
                                    rowValues(BalanceTools.Choice53) = ImportModule.CessOutputAccount
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                End If

                            Else
                                If CategoryCombo.SelectedIndex = 3 Then
                                    BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TotalBox.Value())
                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TotalBox.Value())
                                    rowValues = New Object(9) {}
                                    rowValues(BalanceTools.AccountColumn) = DateBox.SetDateInSaveFormat()
                                    rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                                    rowValues(BalanceTools.Choice55) = VoucherNoBox.Text.Trim
                                    rowValues(BalanceTools.Choice57) = NarrationBox.Text.Trim
                                    rowValues(BalanceTools.Choice59) = _currentRecordId
                                    rowValues(BalanceTools.Choice56) = OffsetY
                                    rowValues(BalanceTools.Choice53) = OffsetZ
                                    rowValues(BalanceTools.AmountColumn) = TotalBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                Else
                                    BalanceTools.WriteAmountLine(OffsetY, BalanceTools.Choice13, BalanceTools.Choice11, TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value())
                                    If TaxTypeCombo.SelectedIndex = 1 Then
                                        BalanceTools.WriteAmountLine(ImportModule.IgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, IgstBox.Value())
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.CgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CgstBox.Value())
                                        BalanceTools.WriteAmountLine(ImportModule.SgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, SgstBox.Value())
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.CessInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CessBox.Value())

                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, TotalBox.Value())

                                    rowValues = New Object(9) {}
                                    rowValues(BalanceTools.AccountColumn) = DateBox.SetDateInSaveFormat()
                                    rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                                    rowValues(BalanceTools.Choice55) = VoucherNoBox.Text.Trim
                                    rowValues(BalanceTools.Choice57) = NarrationBox.Text.Trim
                                    rowValues(BalanceTools.Choice59) = _currentRecordId
                                    rowValues(BalanceTools.Choice56) = OffsetY
                                    rowValues(BalanceTools.Choice53) = OffsetZ
                                    rowValues(BalanceTools.AmountColumn) = TaxableValueBox.Value() + ExtraAmountBox.Value() + GetAddLessBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    If TaxTypeCombo.SelectedIndex = 1 Then
                                        If IgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.Choice56) = ImportModule.IgstInputAccount
                                            rowValues(BalanceTools.AmountColumn) = IgstBox.Value()
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                    Else
                                        If CgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.Choice56) = ImportModule.CgstInputAccount
                                            rowValues(BalanceTools.AmountColumn) = CgstBox.Value()
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                        If SgstBox.Value() > 0 Then
                                            rowValues(BalanceTools.Choice56) = ImportModule.SgstInputAccount
                                            rowValues(BalanceTools.AmountColumn) = SgstBox.Value()
                                            BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                        End If
                                    End If
                                    If CessBox.Value() > 0 Then
                                        rowValues(BalanceTools.Choice56) = ImportModule.CessInputAccount
                                        rowValues(BalanceTools.AmountColumn) = CessBox.Value()
                                        BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                    End If
                                End If
                            End If
                        End If
                        If GetTdsBox.Value() > 0 And PPn > 0 Then
                            If EntryTypeCombo.SelectedIndex = 2 Then
                                BalanceTools.WriteAmountLine(PPn, BalanceTools.Choice13, BalanceTools.Choice11, GetTdsBox.Value())
                                BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTdsBox.Value())
                                rowValues(BalanceTools.Choice56) = PPn
                                rowValues(BalanceTools.Choice53) = OffsetZ
                                rowValues(BalanceTools.AmountColumn) = GetTdsBox.Value()
                                BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                            ElseIf EntryTypeCombo.SelectedIndex = 1 Or EntryTypeCombo.SelectedIndex = 3 Then
                                If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1309() & OffsetZ, False) = StringTable.CachedText1310() Then
                                    Dim s As String = TaxRemarkBox.Text

                                    Try
                                        Dim MauHD As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2008() & OffsetZ, False)
                                        Dim IDHD As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20567() & _currentRecordId, False)
                                        If s = StringTable.EmptyText() Then
                                            Dim IDCV As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7561() & OffsetZ, False)
                                            s = DataHelpers.ExecuteNonQuery(_dataHelper.connectionString, StringTable.LocalizedText7562() & IDCV, False)
                                        End If
                                        If IDHD = 0 Then
                                            IDHD = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewInvoiceIdQuery(), -1)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7563() & IDHD & StringTable.GetString14430(), True, True, StringTable.GetString1077() & IDHD)
                                        End If
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InvoiceUpdatePart1() & InvoiceNoBox.Text.Replace("'", "''") & StringTable.InvoiceUpdatePart2() & MauHD.Replace("'", "''") & StringTable.InvoiceUpdatePart3() & OffsetZ & StringTable.InvoiceUpdatePart4() & s.Replace("'", "''") & StringTable.InvoiceUpdatePart5() & TotalBox.Value() & StringTable.InvoiceUpdatePart6() & DateBox.SetDateInSaveFormat() & StringTable.InvoiceUpdatePart7() & GetTdsBox.Value() & StringTable.GetString1046() & IDHD, False, True, StringTable.EmptyText())
                                        DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14431() & IDHD & StringTable.GetString1046() & _currentRecordId, False, True, StringTable.EmptyText())
                                    Catch
                                    End Try
                                End If
                                BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.Choice13, BalanceTools.Choice11, GetTdsBox.Value())
                                BalanceTools.WriteAmountLine(PPn, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTdsBox.Value())
                                rowValues(BalanceTools.Choice56) = OffsetZ
                                rowValues(BalanceTools.Choice53) = PPn
                                rowValues(BalanceTools.AmountColumn) = GetTdsBox.Value()
                                BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                            End If
                        End If
                        If ImportModule.RecordValues(CInt(ImportModule.PaymentFlagIndex)) = StringTable.GetString1018() And Not LinkedEntryCheck.Checked Then
                            If PaidAmountBox.Value() = 0 Then PaidAmountBox.Text = TotalBox.Text
                            If Not _isBusy Then PaymentNoteBox.Text = StringTable.StringAt20588() & DateBox.Text & StringTable.StringAt20589() & VoucherNoBox.Text.Trim()
                            SaveButton.Enabled = False
                            PaymentPanel.Visible = True
                            PaymentPanel.BringToFront()
                            PaymentFocusBox.Focus()
                        Else
                            If _isBusy Then
                                LoadRows()
                                ShowSearchMode()
                            Else
                                FillGridRow(0, Nothing)
                                If Not KeepPartyCheck.Checked Then
                                    DataHelpers.ClearFormInputs(Me, Nothing)
                                    DetailLabel.Text = StringTable.EmptyText()
                                    UledButton.Text = StringTable.EmptyText()
                                    DateBox.Focus()
                                Else
                                    TaxableValueBox.Text = StringTable.EmptyText()
                                    IgstBox.Text = StringTable.EmptyText()
                                    CgstBox.Text = StringTable.EmptyText()
                                    SgstBox.Text = StringTable.EmptyText()
                                    CessBox.Text = StringTable.EmptyText()
                                    TotalBox.Text = StringTable.EmptyText()
                                    GetAddLessBox.Text = StringTable.EmptyText()
                                    NarrationBox.Text = StringTable.EmptyText()
                                    RateBox.Focus()
                                End If
                            End If
                        End If
                    Else
                        If ImportModule.RecordValues(CInt(ImportModule.MaterialFlagIndex)) <> StringTable.GetString1018() Then
                            If TaxTypeCombo.SelectedIndex = 1 Then
                                BalanceTools.WriteAmountLine(OffsetY, BalanceTools.BackupPrefix, BalanceTools.Choice11, IgstBox.Value() + CessBox.Value())
                                BalanceTools.WriteAmountLine(ImportModule.IgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, IgstBox.Value())
                            Else
                                BalanceTools.WriteAmountLine(OffsetY, BalanceTools.BackupPrefix, BalanceTools.Choice11, CgstBox.Value() + SgstBox.Value() + CessBox.Value())
                                BalanceTools.WriteAmountLine(ImportModule.CgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CgstBox.Value())
                                BalanceTools.WriteAmountLine(ImportModule.SgstInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, SgstBox.Value())
                            End If
                            BalanceTools.WriteAmountLine(ImportModule.CessInputAccount, BalanceTools.Choice13, BalanceTools.Choice11, CessBox.Value())
                            rowValues = New Object(9) {}
                            rowValues(BalanceTools.AccountColumn) = DateBox.SetDateInSaveFormat()
                            rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                            rowValues(BalanceTools.Choice55) = VoucherNoBox.Text.Trim
                            rowValues(BalanceTools.Choice57) = NarrationBox.Text.Trim
                            rowValues(BalanceTools.Choice59) = _currentRecordId
                            rowValues(BalanceTools.Choice53) = OffsetY
                            If TaxTypeCombo.SelectedIndex = 1 Then
                                If IgstBox.Value() > 0 Then
                                    rowValues(BalanceTools.Choice56) = ImportModule.IgstInputAccount
                                    rowValues(BalanceTools.AmountColumn) = IgstBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                End If
                            Else
                                If CgstBox.Value() > 0 Then
                                    rowValues(BalanceTools.Choice56) = ImportModule.CgstInputAccount
                                    rowValues(BalanceTools.AmountColumn) = CgstBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                End If
                                If SgstBox.Value() > 0 Then
                                    rowValues(BalanceTools.Choice56) = ImportModule.SgstInputAccount
                                    rowValues(BalanceTools.AmountColumn) = SgstBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                End If
                            End If
                            If CessBox.Value() > 0 Then
                                rowValues(BalanceTools.Choice56) = ImportModule.CessInputAccount
                                rowValues(BalanceTools.AmountColumn) = CessBox.Value()
                                BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                            End If
                            If GetTdsBox.Value() > 0 And PPn > 0 Then
                                If EntryTypeCombo.SelectedIndex = 2 Then
                                    BalanceTools.WriteAmountLine(PPn, BalanceTools.Choice13, BalanceTools.Choice11, GetTdsBox.Value())
                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTdsBox.Value())
                                    rowValues(BalanceTools.Choice56) = PPn
                                    rowValues(BalanceTools.Choice53) = OffsetZ
                                    rowValues(BalanceTools.AmountColumn) = GetTdsBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                ElseIf EntryTypeCombo.SelectedIndex = 1 Or EntryTypeCombo.SelectedIndex = 3 Then
                                    If DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1309() & OffsetZ, False) = StringTable.CachedText1310() Then
                                        Dim s As String = TaxRemarkBox.Text

                                        Try
                                            Dim MauHD As String = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LazyString2008() & OffsetZ, False)
                                            Dim IDHD As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20567() & _currentRecordId, False)
                                            If s = StringTable.EmptyText() Then
                                                Dim IDCV As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7561() & OffsetZ, False)
                                                s = DataHelpers.ExecuteNonQuery(DataHelpers.DbSession.connectionString, StringTable.LocalizedText7562() & IDCV, False)
                                            End If
                                            If IDHD = 0 Then
                                                IDHD = DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewInvoiceIdQuery(), -1)
                                                DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7563() & IDHD & StringTable.GetString14430(), True, True, StringTable.GetString1077() & IDHD)
                                            End If
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InvoiceUpdatePart1() & InvoiceNoBox.Text.Replace("'", "''") & StringTable.InvoiceUpdatePart2() & MauHD.Replace("'", "''") & StringTable.InvoiceUpdatePart3() & OffsetZ & StringTable.InvoiceUpdatePart4() & s.Replace("'", "''") & StringTable.InvoiceUpdatePart5() & TotalBox.Value() & StringTable.InvoiceUpdatePart6() & DateBox.SetDateInSaveFormat() & StringTable.InvoiceUpdatePart7() & GetTdsBox.Value() & StringTable.GetString1046() & IDHD, False, True, StringTable.EmptyText())
                                            DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString14431() & IDHD & StringTable.GetString1046() & _currentRecordId, False, True, StringTable.EmptyText())
                                        Catch
                                        End Try
                                    End If
                                    BalanceTools.WriteAmountLine(OffsetZ, BalanceTools.Choice13, BalanceTools.Choice11, GetTdsBox.Value())
                                    BalanceTools.WriteAmountLine(PPn, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetTdsBox.Value())
                                    rowValues(BalanceTools.Choice56) = OffsetZ
                                    rowValues(BalanceTools.Choice53) = PPn
                                    rowValues(BalanceTools.AmountColumn) = GetTdsBox.Value()
                                    BalanceTools.WriteRecord(rowValues, False, BalanceTools.Choice76)
                                End If
                            End If
                        End If

                        Me.Close()

                    End If
                End If

            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156())
            End Try
        End Sub
    End Class
End Namespace
