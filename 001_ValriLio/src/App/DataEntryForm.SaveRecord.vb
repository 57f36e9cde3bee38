Imports mySWTOOL.melraRel
Imports App.Forms
Imports App.Forms.DataHelpers
Imports DataEntry
Imports Localization.StringTable

Namespace App
    Partial Public Class DataEntryForm
        Inherits Form

        Private Function SaveRecord() As Boolean
            Dim ob1 As Integer
            Dim cdk As String
            Dim M3, M4, M5, M6 As Double
            Dim M3m, M4m, M5m, M6m As Double
            Dim M3t, M4t, M5t, M6t As Double
            Dim M3v, M4v, M5v, M6v As Double
            Dim m3st, m4st, m5st, m6st As Double
            Dim ciu, id1a123, id11213, id112133 As Integer
            Dim itemId1, itemId2, itemId3, itemId4, itemId5 As Integer
            Dim itemRate1, itemRate2, itemRate3, itemRate4, itemRate5 As Double
            Dim itemAmount1, itemAmount2, itemAmount3, itemAmount4, itemAmount5 As Double
            Dim itemAccount1, itemAccount2, itemAccount3, itemAccount4, itemAccount5 As Integer
            Try
                If ValidateEntry() = True Then
                    Try
                        If CurrentMode = AdminRole Then
                            Dim money111222 As Double
                            money111222 = Val(GetValue(Db.connectionString, StringAt7336() & _documentCode & StringAt7337() & RecordId & StringAt7338() & CurrentId, True))
                            money111222 = money111222 + Textbox2.Value
                            If money111222 > 5000000 Then
                                MsgBox(StringAt7339() & money111222 & StringAt7340(), MsgBoxStyle.Information, GetString849())
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                    If _editingExisting = False Then
                        If IsDirty = False Then
                            CurrentId = GetNewId(Db.connectionString, _documentCode, -1)
                            RunSql(Db.connectionString, GetText3705() & _documentCode & StringAt7341() & CurrentId & GetString1076() & _currentUser & GetString1076() & _viewMode & StringAt7342() & CType(Textbox1, TextBox).Text.Trim.Replace("'", "''") & GetString1129(), False, True, GetString1077() & CurrentId)
                            IsDirty = True
                        End If
                    Else
                        RecalculateCurrentRow()
                        _editingExisting = True
                    End If

                    ob1 = 0
                    If CType(AccountHelpBox, TextBox).Text.Trim <> DefaultText() Then
                        ob1 = AccountHelpBox.HelpValues(AccountHelpBox.HelpValues.Length - 1)
                    End If
                    cdk = GetMaskedBox1.Text.Trim
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7343() & DatePicker1.SetDateInSaveFormat() & UpdateFieldText1() & CType(Textbox1, TextBox).Text.Trim.Replace("'", "''") & UpdateFieldText2() & _comboIndex & UpdateFieldText3() & RecordId & StringAt7344() & HelpIndex & StringAt7345() & CType(ProductHelpBox, TextBox).Text.Replace("'", "''") & UpdateFieldText4() & CType(GetQuantityTextbox, TextBox).Text.Replace("'", "''") & StringAt7346() & SerialTextbox.Text.Trim.Replace("'", "''") & StringAt7347() & CType(BankAccountTextbox, TextBox).Text.Replace("'", "''") & StringAt7348() & Convert.ToString(GetValue(DataConnection.connectionString, GetString1144() & RecordId, True)).Replace("'", "''") & GetString1094() & UpdateFieldText5() & Convert.ToString(GetValue(DataConnection.connectionString, GetString1145() & RecordId, True)).Replace("'", "''") & GetString1094() & UpdateFieldText6() & StaffBox.Text.Replace("'", "''") & GetString1094() & UpdateFieldText7() & SaleTypeCombo.SelectedIndex & UpdateFieldText8() & SaleTypeCombo.Text & GetString1094() & StringAt7349() & ob1 & StringAt7350() & CType(AccountHelpBox, TextBox).Text.Replace("'", "''") & StringAt7351() & StatusCombo.SelectedIndex & GetString1076() & StringAt7352() & (PaymentCombo.SelectedIndex + 1) & StringAt7353() & PaymentCombo.Text & StringAt7354() & CType(ReceiptTextbox, TextBox).Text.Replace("'", "''") & GetString1094() & StringAt7355() & (SettlementCombo.SelectedIndex + 1) & StringAt7356() & CType(RemarkTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7357() & ReceiveDate.SetDateInSaveFormat() & GetString1094() & UpdateFieldText9() & CType(Textbox5, TextBox).Text.Trim.Replace("'", "''") & UpdateFieldText10() & DueDate.SetDateInSaveFormat() & StringAt7358() & ContractDate.SetDateInSaveFormat() & StringAt7359() & RateBox.Value & GetString1076() & StringAt7360() & CType(BankNameTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7361() & TransferDate.SetDateInSaveFormat() & StringAt7362() & CType(TransferNoteTextbox, TextBox).Text.Replace("'", "''") & GetString1094() & UpdateFieldText11() & Textbox7.Value & UpdateFieldText12() & Textbox6.Value & UpdateFieldText13() & PaidAmountBox.Value & UpdateFieldText14() & FeeAmountBox.Value & UpdateFieldText15() & VatAmountBox.Value & GetString1076() & UpdateFieldText16() & DiscountAmountBox.Value & StringAt7363() & ShippingAmountBox.Value & StringAt7364() & ExtraAmountBox.Value & GetString1092() & Textbox2.Value & UpdateFieldText17() & CType(Textbox3, TextBox).Text.Trim.Replace("'", "''") & GetString1094() & StringAt7365() & IIf(TransferCheckBox.Checked, GetString1018(), GetString1102()) & StringAt7366() & _helpTagC & StringAt7367() & CType(ContactTextbox, TextBox).Text.Replace("'", "''") & StringAt7368() & cdk.Replace("'", "''") & GetString1094() & StringAt7369() & CType(AddressTextbox, TextBox).Text.Replace("'", "''") & StringAt7370() & PhoneTextbox.Text.Trim.Replace("'", "''") & StringAt7371() & CType(EmailTextbox, TextBox).Text.Trim.Replace("'", "''") & GetString1094() & StringAt7372() & TaxCodeTextbox.Text.Trim.Replace("'", "''") & StringAt7373() & CompanyTextbox.Text.Trim.Replace("'", "''") & StringAt7374() & CType(RepresentativeTextbox, TextBox).Text.Trim.Replace("'", "''") & GetString1094() & StringAt7375() & InvoiceNoTextbox.Text.Trim.Replace("'", "''") & StringAt7376() & InvoiceDate.SetDateInSaveFormat() & StringAt7377() & CType(InvoiceSerialTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7378() & InvoiceTypeCombo.Text & GetString1094() & StringAt7379() & InvoiceAmountBox.Value & GetCachedString2900() & CType(InvoiceNoteTextbox, TextBox).Text.Replace("'", "''") & StringAt7380() & ToolModule.SetDateInSaveFormat(CType(DeliveryDate, MaskedTextBox).Text) & GetString1059() & GetString1100() & CurrentId, True, True, DefaultText())
                    If _viewMode = 1 And _documentCode = CachedText1269() Then
                        Try
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7381() & Val(CType(Textbox1, TextBox).Text) & GetString1100() & CurrentId, False, True, DefaultText())
                        Catch

                        End Try

                    End If

                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7382() & CType(GetReferenceBox, TextBox).Text.Trim.Replace("'", "''") & GetString1107() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7383() & ToolModule.GetMon(CType(DatePicker1, MaskedTextBox).Text, False) & StringAt7384() & ProductHelpBox.HelpValues(ProductHelpBox.HelpValues.Length - 2) & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7385() & ProductHelpBox.HelpValues(ProductHelpBox.HelpValues.Length - 2) & StringAt7386() & AltIndex & GetString1100() & CurrentId, True, True, DefaultText())
                    If PaymentCombo.SelectedIndex = 2 Or PaymentCombo.SelectedIndex = 3 Then
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7387() & IIf(InvoiceTypeCombo.SelectedIndex = 1, GetStringSlot2373(), GetCachedString2705()) & GetString1107() & CurrentId, False, True, DefaultText())
                    End If

                    Dim ccm As Double
                    Try
                        ccm = 0
                        If DepositAmountBox.Value > 0 Then
                            If SettlementCombo.SelectedIndex = 2 Then
                                ccm = DepositAmountBox.Value
                            ElseIf SettlementCombo.SelectedIndex = 3 OrElse SettlementCombo.SelectedIndex = 4 Then
                                ccm = DepositAmountBox.Value * -1
                            End If
                        End If
                        If GetEntryTextbox.Value > 0 And SettlementCombo.SelectedIndex = 4 Then
                            ccm = ccm + GetEntryTextbox.Value
                        End If
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7388() & (Textbox2.Value + ccm) & GetString1046() & CurrentId, False, True, DefaultText())
                    Catch

                    End Try

                    Try
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7389() & Convert.ToString(GetValue(DataConnection.connectionString, StringAt7390() & RecordId, False)).Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                    Catch

                    End Try

                    ciu = 0
                    Try
                        If RunCounter < 2020 Then
                        Else
                            If CType(GetHelpBox2, TextBox).Text.Trim <> DefaultText() Then
                                ciu = Val(GetHelpBox2.HelpValues(GetHelpBox2.HelpValues.Length - 1))
                            End If
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7391() & GetNameTextbox2.Value & StringAt7392() & GetEntryTextbox.Value & StringAt7393() & ciu & StringAt7394() & GetCategoryCombo3.Text & StringAt7395() & GetSelectionCombo.Text & CachedText1460() & CurrentId, False, True, DefaultText())
                        End If
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7396() & CType(GetNoteTextbox, TextBox).Text.Trim.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                    Catch

                    End Try

                    Try
                        If CurrentMode = ModeSummary Then
                            Dim amountboosun As Double
                            Dim amounttrutien As Double

                            amounttrutien = CDbl(GetValue(Db.connectionString, StringAt7397() & _cycle & StringAt7263() & CurrentId, False))
                            amountboosun = CDbl(GetValue(Db.connectionString, StringAt7398() & _cycle & StringAt7263() & CurrentId, False))
                            Dim amountthanhtoan As Double = CDbl(GetValue(Db.connectionString, StringAt7399() & _cycle & StringAt7263() & CurrentId, False))
                            RunSql(Db.connectionString, StringAt7400() & amounttrutien & StringAt7401() & amountboosun & StringAt7402() & amountthanhtoan & GetString1046() & CurrentId, False, True, DefaultText())
                            RunSql(Db.connectionString, StringAt7403() & CType(ReceiverTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7404() & CType(ReceiverPhoneTextbox, TextBox).Text.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                            RunSql(Db.connectionString, StringAt7405() & CType(GetNoteTextbox2, TextBox).Text.Trim.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                        ElseIf CurrentMode = AdminRole Or ((SourceOption1.Checked Or SourceOption2.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense)) Then
                            M3 = CDbl(GetValue(Db.connectionString, StringAt7262() & _cycle & StringAt7263() & CurrentId, False))
                            M4 = CDbl(GetValue(Db.connectionString, StringAt7265() & _cycle & StringAt7263() & CurrentId, False))
                            M5 = CDbl(GetValue(Db.connectionString, StringAt7266() & _cycle & StringAt7263() & CurrentId, False))
                            M6 = CDbl(GetValue(Db.connectionString, StringAt7267() & _cycle & StringAt7263() & CurrentId, False))
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7406() & M3 & StringAt7407() & M4 & StringAt7408() & M5 & StringAt7409() & M6 & GetString1046() & CurrentId, False, True, DefaultText())
                            If CurrentMode = AdminRole Then
                                RunSql(Db.connectionString, StringAt7410() & CType(ReceiverTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7404() & CType(ReceiverPhoneTextbox, TextBox).Text.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                                RunSql(Db.connectionString, StringAt7411() & CType(GetNoteTextbox2, TextBox).Text.Trim.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                                RunSql(Db.connectionString, StringAt7412() & IIf(Val(GetComboBox5.Text) = RunCounter, 0, Val(GetComboBox5.Text)) & GetString1100() & CurrentId, False, True, DefaultText())
                            End If
                        End If
                    Catch

                    End Try

                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7413() & IIf(BankTransferCheck.Checked, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                    Try
                        Try
                            Db.command = New OleDb.OleDbCommand(GetCachedString2947() & _documentCode & GetString1046() & CurrentId, Db.connectionString)
                            Db.reader = Db.command.ExecuteReader
                            Db.reader.Read()
                            If Db.reader.HasRows Then
                                Try
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7414() & Db.reader(StringAt7415()) - (Db.reader(StringAt6503()) + Db.reader(DecodedText3409()) + Db.reader(StringAt7416())) & GetString1100() & CurrentId, False, True, DefaultText())
                                Catch
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7414() & Db.reader(StringAt7415()) - (Db.reader(StringAt6503()) + Db.reader(DecodedText3409())) & GetString1100() & CurrentId, False, True, DefaultText())
                                End Try
                            End If
                            CloseReader(Db.command, Db.reader, Nothing)
                        Catch

                        End Try
                    Catch ex As Exception

                    End Try
                    If CurrentMode = ModeSummary Then
                        If Val(GetValue(Db.connectionString, StringAt7417() & CurrentId, True)) = 1 Then RunSql(Db.connectionString, StringAt7418() & CurrentId, False, True, DefaultText())
                    ElseIf CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                        Try
                            If CType(LinkedHelpBox, TextBox).Text.Trim <> DefaultText() Then
                                If SourceOption2.Checked = True Then
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7419() & LinkedHelpBox.HelpValues(LinkedHelpBox.HelpValues.Length - 1) & StringAt7420() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7421() & IIf(SerialTextbox.Text.Trim <> DefaultText(), OptionText(), DecodedText3103()) & GetString1107() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7422() & LinkedHelpBox.HelpValues(0) & StringAt7423() & LinkedHelpBox.HelpValues(1) & StringAt7424() & IIf(SerialTextbox.Text.Trim <> DefaultText(), OptionText(), DecodedText3103()) & StringAt7425() & LinkedHelpBox.HelpValues(2) & GetString1100() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7426() & LinkedHelpBox.HelpValues(6) & GetString1100() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, StringAt7427() & CurrentId & GetString1100() & LinkedHelpBox.HelpValues(LinkedHelpBox.HelpValues.Length - 1), False, True, DefaultText())
                                Else
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7419() & LinkedHelpBox.HelpValues(LinkedHelpBox.HelpValues.Length - 1) & StringAt7428() & IIf(SourceOption1.Checked, CachedText1210(), CachedText1437()) & CachedText1460() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7421() & LinkedHelpBox.HelpValues(5) & GetString1107() & CurrentId, True, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7422() & LinkedHelpBox.HelpValues(0) & StringAt7423() & LinkedHelpBox.HelpValues(1) & StringAt7429() & LinkedHelpBox.HelpValues(8) & StringAt7430() & LinkedHelpBox.HelpValues(5) & StringAt7425() & LinkedHelpBox.HelpValues(2) & GetString1100() & CurrentId, False, True, DefaultText())
                                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7426() & LinkedHelpBox.HelpValues(6) & GetString1100() & CurrentId, False, True, DefaultText())
                                End If
                            Else
                                RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7431() & IIf(SourceOption1.Checked, CachedText1210(), IIf(SourceOption2.Checked, CachedText1434(), CachedText1437())) & CachedText1460() & CurrentId, False, True, DefaultText())
                            End If
                        Catch

                        End Try

                        RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7432() & IIf(Val(GetComboBox3.Text) = RunCounter, 0, Val(GetComboBox3.Text)) & GetString1100() & CurrentId, False, True, DefaultText())
                        Try
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7433() & IIf(GetEnabledCheckBox.Checked, 1, 0) & GetString1046() & CurrentId, False, True, DefaultText())
                            If _isDirty Or GetEnabledCheckBox.Checked = True Then
                                RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7422() & CType(WarrantyTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7423() & WarrantyDate.SetDateInSaveFormat() & StringAt7429() & (WarrantyCombo.SelectedIndex + 1) & StringAt7430() & WarrantyNoteTextbox.Text & StringAt7425() & WarrantyAmountBox.Value & GetString1100() & CurrentId, False, True, DefaultText())
                            End If
                        Catch

                        End Try

                    End If
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7434() & (SortCombo.SelectedIndex + 1) & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7435() & ChannelCombo.SelectedIndex & GetString1100() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7436() & CommissionBox.Value & StringAt7437() & DepositAmountBox.Value & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7438() & GetCategoryCombo.SelectedIndex & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7439() & IIf(GetActiveCheckBox.Checked, 1, 0) & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7440() & GetTextbox6.Value & GetString1100() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7441() & GetDescriptionTextbox.Value & StringAt7442() & GetDefaultTextbox.Value & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7443() & GetSourceCombo.SelectedIndex & StringAt7444() & GetGroupCombo.SelectedIndex & StringAt7445() & GetSortCombo.SelectedIndex & StringAt7446() & GetFilterCombo.SelectedIndex & StringAt7447() & GetOwnerCombo.SelectedIndex & GetString1100() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7448() & CType(GetWarningTextbox, TextBox).Text.Trim.Replace("'", "''") & StringAt7449() & GetInfoTextbox.Value & StringAt7450() & GetErrorTextbox2.Value & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7451() & IIf(HideDetails, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7452() & IIf(HighlightEmptySecond, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7453() & IIf(_discountByAmount, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())

                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7454() & CType(SupportTextbox, TextBox).Text.Replace("'", "''") & LocalizedText7455() & ToolModule.SetDateInSaveFormat(CType(SupportDate, MaskedTextBox).Text) & CachedText1460() & CurrentId, False, True, DefaultText())
                    If CurrentMode = ModeSummary Then
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7456() & IIf(HighlightEmptyThird, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                        If HighlightEmptyThird Then
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7457() & CType(GetTextBox15b, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7458() & CType(GetTextBox1, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7459() & CType(GetTextBox20b, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7460() & CType(GetTextBox19b, TextBox).Text.Trim.Replace("'", "''") & GetString1109() & CType(GetTextBox2, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7461() & CType(GetTextBox21b, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7462() & CType(GetTextBox18b, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7463() & GetTextBox17b.Value & LocalizedText7464() & CType(GetTextBox16b, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7465() & CType(GetTextBox3, TextBox).Text.Replace("'", "''") & GetString1107() & CurrentId, False, True, DefaultText())
                        End If

                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7466() & IIf(HighlightEmptyFourth, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                        If HighlightEmptyFourth Then
                            RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7467() & GetEndDate.SetDateInSaveFormat() & GetString1109() & GetStartDate.SetDateInSaveFormat() & CachedText1460() & CurrentId, False, True, DefaultText())
                        End If
                        Try
                            If Textbox2.Value > 50000 And (InvoiceTypeCombo.Text = OptionText() Or PaymentCombo.SelectedIndex = 2) Then
                                RunSql(Db.connectionString, LocalizedText7468() & CurrentId, False, True, DefaultText())
                            Else
                                RunSql(Db.connectionString, LocalizedText7469() & CurrentId, False, True, DefaultText())
                            End If
                        Catch

                        End Try

                    End If
                    id1a123 = 0
                    If CType(GetHelpBox1, TextBox).Text.Trim <> DefaultText() Then
                        id1a123 = Val(GetHelpBox1.HelpValues(GetHelpBox1.HelpValues.Length - 1))
                    End If
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7470() & id1a123 & GetString1046() & CurrentId, False, True, DefaultText())
                    id11213 = 0
                    If CType(GetSecondaryHelpBox, TextBox).Text.Trim <> DefaultText() Then
                        id11213 = Val(GetSecondaryHelpBox.HelpValues(GetSecondaryHelpBox.HelpValues.Length - 1))
                    End If
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7471() & id11213 & GetString1046() & CurrentId, False, True, DefaultText())
                    id112133 = 0
                    If CType(SupportHelpBox, TextBox).Text.Trim <> DefaultText() Then
                        id112133 = SupportHelpBox.HelpValues(SupportHelpBox.HelpValues.Length - 1)
                    End If
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7472() & id112133 & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7473() & Val(PercentTextbox.Text) & GetString1046() & CurrentId, False, True, DefaultText())
                    RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7474() & IIf(GetActiveCheckBox2.Checked, GetString1018(), GetString1102()) & CachedText1460() & CurrentId, False, True, DefaultText())
                    If HighlightEmptyThird Then
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7475() & CType(GetCodeBox, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7476() & CType(GetNameBox, TextBox).Text.Trim.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                    Else
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7475() & CType(GetAmountTextbox2, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7476() & CType(GetSearchTextbox, TextBox).Text.Trim.Replace("'", "''") & CachedText1460() & CurrentId, False, True, DefaultText())
                    End If
                    Try
                        If CType(GetHelpBox05, TextBox).Text.Trim <> DefaultText() Then
                            itemId1 = GetHelpBox05.HelpValues(GetHelpBox05.HelpValues.Length - 1)
                            itemAccount1 = GetHelpBox05.HelpValues(GetHelpBox05.HelpValues.Length - 2)
                            itemRate1 = GetTextbox12.Value
                            itemAmount1 = Math.Abs(GetTextBox07.Value)
                        End If
                        If CType(GetHelpBox04, TextBox).Text.Trim <> DefaultText() Then
                            itemId2 = GetHelpBox04.HelpValues(GetHelpBox04.HelpValues.Length - 1)
                            itemAccount2 = GetHelpBox04.HelpValues(GetHelpBox04.HelpValues.Length - 2)
                            itemRate2 = GetTextbox11.Value
                            itemAmount2 = Math.Abs(GetTextBox06.Value)
                        End If
                        If CType(GetHelpBox03, TextBox).Text.Trim <> DefaultText() Then
                            itemId3 = GetHelpBox03.HelpValues(GetHelpBox03.HelpValues.Length - 1)
                            itemAccount3 = GetHelpBox03.HelpValues(GetHelpBox03.HelpValues.Length - 2)
                            itemRate3 = GetTextbox10.Value
                            itemAmount3 = Math.Abs(GetTextBox05.Value)
                        End If
                        If CType(GetHelpBox02, TextBox).Text.Trim <> DefaultText() Then
                            itemId4 = GetHelpBox02.HelpValues(GetHelpBox02.HelpValues.Length - 1)
                            itemAccount4 = GetHelpBox02.HelpValues(GetHelpBox02.HelpValues.Length - 2)
                            itemRate4 = GetTextbox9.Value
                            itemAmount4 = Math.Abs(GetTextBox04.Value)
                        End If
                        If CType(GetHelpBox01, TextBox).Text.Trim <> DefaultText() Then
                            itemId5 = GetHelpBox01.HelpValues(GetHelpBox01.HelpValues.Length - 1)
                            itemAccount5 = GetHelpBox01.HelpValues(GetHelpBox01.HelpValues.Length - 2)
                            itemRate5 = GetTextbox8.Value
                            itemAmount5 = Math.Abs(GetTextBox03.Value)
                        End If
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7477() & itemId1 & LocalizedText7478() & itemRate1 & LocalizedText7479() & GetTextBox07.Value & LocalizedText7480() & GetTextbox25.Value & LocalizedText7481() & GetTextBox02.Value & LocalizedText7482() & GetTextbox26.Value & LocalizedText7483() & itemId2 & LocalizedText7484() & itemRate2 & LocalizedText7485() & GetTextBox06.Value & LocalizedText7486() & GetTextbox22.Value & LocalizedText7487() & GetTextbox24.Value & LocalizedText7488() & GetTextbox23.Value & LocalizedText7489() & itemId3 & LocalizedText7490() & itemRate3 & LocalizedText7491() & GetTextBox05.Value & LocalizedText7492() & GetTextbox19.Value & LocalizedText7493() & GetTextbox21.Value & LocalizedText7494() & GetTextbox20.Value & LocalizedText7495() & itemId4 & LocalizedText7496() & itemRate4 & LocalizedText7497() & GetTextBox04.Value & LocalizedText7498() & GetTextbox16.Value & LocalizedText7499() & GetTextbox18.Value & LocalizedText7500() & GetTextbox17.Value & LocalizedText7501() & itemId5 & LocalizedText7502() & itemRate5 & LocalizedText7503() & GetTextBox03.Value & LocalizedText7504() & GetTextbox13.Value & LocalizedText7505() & GetTextbox15.Value & LocalizedText7506() & GetTextbox14.Value & GetString1100() & CurrentId, True, True, DefaultText())
                    Catch
                    End Try

                    Try
                        Dim at1x As Double
                        at1x = 0
                        at1x = at1x + IIf(CType(GetHelpBox05, TextBox).Text.Trim <> DefaultText() And itemRate1 > 0, itemAmount1, 0)
                        at1x = at1x + IIf(CType(GetHelpBox04, TextBox).Text.Trim <> DefaultText() And itemRate2 > 0, itemAmount2, 0)
                        at1x = at1x + IIf(CType(GetHelpBox03, TextBox).Text.Trim <> DefaultText() And itemRate3 > 0, itemAmount3, 0)
                        at1x = at1x + IIf(CType(GetHelpBox02, TextBox).Text.Trim <> DefaultText() And itemRate4 > 0, itemAmount4, 0)
                        at1x = at1x + IIf(CType(GetHelpBox01, TextBox).Text.Trim <> DefaultText() And itemRate5 > 0, itemAmount5, 0)
                        Dim at2x As Double = 0
                        at2x = at2x + itemAmount1
                        at2x = at2x + itemAmount2
                        at2x = at2x + itemAmount3
                        at2x = at2x + itemAmount4
                        at2x = at2x + itemAmount5
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7507() & at1x & LocalizedText7508() & at2x & GetString1046() & CurrentId, False, True, DefaultText())
                    Catch
                    End Try
                    If IncludeMatches = True Then
                        Dim ojk As Integer = 0
                        If CType(MatchHelpBox, TextBox).Text.Trim <> DefaultText() Then
                            ojk = MatchHelpBox.HelpValues(MatchHelpBox.HelpValues.Length - 1)
                        End If
                        RunSql(Db.connectionString, LocalizedText7509() & ojk & LocalizedText7510() & CType(MatchNameTextbox, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7511() & MatchDate.SetDateInSaveFormat() & LocalizedText7512() & MatchStatusCombo.SelectedIndex & LocalizedText7513() & MatchStatusCombo.Text.Trim & LocalizedText7514() & CType(MatchContentTextbox, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7515() & MatchPayDate.SetDateInSaveFormat() & LocalizedText7516() & CType(MatchNoteTextbox, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7517() & MatchRefTextbox.Text & CachedText1460() & CurrentId, False, True, DefaultText())
                    End If
                    Dim bl As Double
                    Dim px As Double
                    Dim pb As Double
                    Try
                        If CurrentMode = ModeSummary Then
                            bl = CDbl(GetValue(Db.connectionString, StringAt7397() & _cycle & StringAt7263() & CurrentId, False))
                            px = CDbl(GetValue(Db.connectionString, StringAt7398() & _cycle & StringAt7263() & CurrentId, False))
                            pb = CDbl(GetValue(Db.connectionString, StringAt7399() & _cycle & StringAt7263() & CurrentId, False))
                            RunSql(Db.connectionString, StringAt7400() & bl & StringAt7401() & px & StringAt7402() & pb & GetString1046() & CurrentId, False, True, DefaultText())
                        ElseIf CurrentMode = AdminRole Or ((SourceOption1.Checked Or SourceOption2.Checked) And (CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense)) Then
                            Try
                                M3 = Val(GetValue(Db.connectionString, StringAt7262() & _cycle & StringAt7263() & CurrentId, False))
                                M4 = Val(GetValue(Db.connectionString, StringAt7265() & _cycle & StringAt7263() & CurrentId, False))
                                M5 = Val(GetValue(Db.connectionString, StringAt7266() & _cycle & StringAt7263() & CurrentId, False))
                                M6 = Val(GetValue(Db.connectionString, StringAt7267() & _cycle & StringAt7263() & CurrentId, False))

                                M3m = Val(GetValue(Db.connectionString, StringAt7262() & _cycle & StringAt7263() & CurrentId & LocalizedText7518(), False))
                                M4m = Val(GetValue(Db.connectionString, StringAt7265() & _cycle & StringAt7263() & CurrentId & LocalizedText7518(), False))
                                M5m = Val(GetValue(Db.connectionString, StringAt7266() & _cycle & StringAt7263() & CurrentId & LocalizedText7518(), False))
                                M6m = Val(GetValue(Db.connectionString, StringAt7267() & _cycle & StringAt7263() & CurrentId & LocalizedText7518(), False))

                                M3t = Val(GetValue(Db.connectionString, StringAt7262() & _cycle & StringAt7263() & CurrentId & LocalizedText7519(), False))
                                M4t = Val(GetValue(Db.connectionString, StringAt7265() & _cycle & StringAt7263() & CurrentId & LocalizedText7519(), False))
                                M5t = Val(GetValue(Db.connectionString, StringAt7266() & _cycle & StringAt7263() & CurrentId & LocalizedText7519(), False))
                                M6t = Val(GetValue(Db.connectionString, StringAt7267() & _cycle & StringAt7263() & CurrentId & LocalizedText7519(), False))

                                M3v = Val(GetValue(Db.connectionString, StringAt7262() & _cycle & StringAt7263() & CurrentId & LocalizedText7520(), False))
                                M4v = Val(GetValue(Db.connectionString, StringAt7265() & _cycle & StringAt7263() & CurrentId & LocalizedText7520(), False))
                                M5v = Val(GetValue(Db.connectionString, StringAt7266() & _cycle & StringAt7263() & CurrentId & LocalizedText7520(), False))
                                M6v = Val(GetValue(Db.connectionString, StringAt7267() & _cycle & StringAt7263() & CurrentId & LocalizedText7520(), False))

                                m3st = M3 - (M3m + M3t + M3v)
                                m4st = M4 - (M4m + M4t + M4v)
                                m5st = M5 - (M5m + M5t + M5v)
                                m6st = M6 - (M6m + M6t + M6v)

                                RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7521() & M3m & LocalizedText7522() & M4m & LocalizedText7523() & M5m & LocalizedText7524() & M6m & GetString1046() & CurrentId, False, True, DefaultText())
                                RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7525() & M3t & LocalizedText7526() & M4t & LocalizedText7527() & M5t & LocalizedText7528() & M6t & GetString1046() & CurrentId, False, True, DefaultText())
                                RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7529() & M3v & LocalizedText7530() & M4v & LocalizedText7531() & M5v & LocalizedText7532() & M6v & GetString1046() & CurrentId, False, True, DefaultText())
                                RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7533() & m3st & LocalizedText7534() & m4st & LocalizedText7535() & m5st & LocalizedText7536() & m6st & GetString1046() & CurrentId, False, True, DefaultText())

                                RunSql(Db.connectionString, CachedText1268() & _documentCode & StringAt7406() & M3 & StringAt7407() & M4 & StringAt7408() & M5 & StringAt7409() & M6 & GetString1046() & CurrentId, False, True, DefaultText())
                            Catch

                            End Try

                        End If
                    Catch

                    End Try

                    Dim Mtp As Object = Nothing
                    If CurrentMode = ModeSummary Then
                        Dim jtt As Integer
                        jtt = CType(ImportModule.RecordValues(ImportModule.PaymentAccountKey), Integer)
                        Dim idformpayinkhach As Integer = 0
                        If PayNowCheck.Checked = True And jtt > 0 Then
                            idformpayinkhach = GetValue(Db.connectionString, StringAt7270() & CurrentId, True)
                            If idformpayinkhach = 0 Then
                                idformpayinkhach = GetNewId(Db.connectionString, GetString1138(), -1)
                                RunSql(Db.connectionString, GetString1139() & idformpayinkhach & GetString1076() & jtt & GetString1076() & BalanceTools.Choice01 & ClosingText(), True, True, GetString1077() & idformpayinkhach)
                            End If
                            RunSql(Db.connectionString, GetString1140() & DatePicker1.SetDateInSaveFormat() & GetString1085() & DatePicker1.SetDateInSaveFormat() & LocalizedText7537() & CType(Textbox1, TextBox).Text.Replace("'", "''") & GetString1087() & RecordId & GetString1088() & AltIndex & GetString1089() & CType(GetQuantityTextbox, TextBox).Text.Replace("'", "''") & LocalizedText7538() & Textbox2.Value & GetString1092() & Textbox2.Value & LocalizedText7539() & CType(Textbox3, TextBox).Text.Trim.Replace("'", "''") & GetString1107() & idformpayinkhach, True, True, DefaultText())
                            RunSql(Db.connectionString, GetString1143() & ToolModule.GetMon(CType(DatePicker1, MaskedTextBox).Text, False) & GetString1100() & idformpayinkhach, False, True, DefaultText())

                            BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, Textbox2.Value)
                            BalanceTools.WriteAmountLine(jtt, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                            Mtp = New Object(9) {}

                            Mtp(BalanceTools.AccountColumn) = DatePicker1.SetDateInSaveFormat()
                            Mtp(BalanceTools.CategoryColumn) = DefaultText()
                            Mtp(BalanceTools.Choice56) = jtt
                            Mtp(BalanceTools.AmountColumn) = Textbox2.Value
                            Mtp(BalanceTools.Choice55) = CType(Textbox1, TextBox).Text.Trim
                            Mtp(BalanceTools.Choice53) = RecordId
                            Mtp(BalanceTools.Choice57) = CType(Textbox3, TextBox).Text.Trim
                            Mtp(BalanceTools.Choice59) = idformpayinkhach
                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice61)
                            If ImportModule.RecordValues(ImportModule.CashModeKey) = GetString1018() Then
                                RunSql(Db.connectionString, LocalizedText7540() & _firstTypeValue & LocalizedText7541() & Textbox2.Value & LocalizedText7542() & CurrentId, False, True, DefaultText())
                                CurrentId2 = GetNewId(Db.connectionString, LocalizedText7543(), -1)
                                RunSql(Db.connectionString, LocalizedText7544() & CurrentId2 & GetString1076() & ParentId & GetString1076() & CurrentId & LocalizedText7545() & jtt & GetString1076() & idformpayinkhach & LocalizedText7546(), True, True, GetString1077() & CurrentId2)
                                RunSql(Db.connectionString, LocalizedText7547() & CType(ReceiverTextbox, TextBox).Text.Replace("'", "''") & LocalizedText7548() & DatePicker1.SetDateInSaveFormat() & LocalizedText7549() & Textbox2.Value & LocalizedText7550() & CurrentId2, False, True, DefaultText())
                                RunSql(Db.connectionString, LocalizedText7551() & CType(Textbox1, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7552() & CType(DatePicker1, MaskedTextBox).Text & GetString1107() & CurrentId2, False, True, DefaultText())
                            End If
                        End If
                        RunSql(Db.connectionString, LocalizedText7553() & idformpayinkhach & GetString1046() & CurrentId, False, True, DefaultText())
                    ElseIf CurrentMode = AdminRole Then
                        Dim jtt As Integer
                        jtt = CType(ImportModule.RecordValues(ImportModule.PaymentAccountKey), Integer)
                        Dim idformpayinkhach As Integer = 0
                        If PayNowCheck.Checked = True And jtt > 0 Then
                            idformpayinkhach = GetValue(Db.connectionString, LocalizedText7554() & CurrentId, True)
                            If idformpayinkhach = 0 Then
                                idformpayinkhach = GetNewId(Db.connectionString, GetString1138(), -1)
                                RunSql(Db.connectionString, GetString1139() & idformpayinkhach & GetString1076() & jtt & GetString1076() & BalanceTools.Choice02 & ClosingText(), True, True, GetString1077() & idformpayinkhach)
                            End If

                            RunSql(Db.connectionString, GetString1140() & DatePicker1.SetDateInSaveFormat() & GetString1085() & DatePicker1.SetDateInSaveFormat() & LocalizedText7537() & CType(Textbox1, TextBox).Text.Replace("'", "''") & GetString1087() & RecordId & GetString1088() & AltIndex & GetString1089() & CType(GetQuantityTextbox, TextBox).Text.Replace("'", "''") & LocalizedText7555() & Textbox2.Value & GetString1092() & -Textbox2.Value & LocalizedText7539() & CType(Textbox3, TextBox).Text.Trim.Replace("'", "''") & GetString1107() & idformpayinkhach, True, True, DefaultText())
                            RunSql(Db.connectionString, GetString1143() & ToolModule.GetMon(CType(DatePicker1, MaskedTextBox).Text, False) & GetString1100() & idformpayinkhach, False, True, DefaultText())

                            BalanceTools.WriteAmountLine(jtt, BalanceTools.BackupPrefix, BalanceTools.Choice11, Textbox2.Value)
                            BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                            Mtp = New Object(9) {}

                            Mtp(BalanceTools.AccountColumn) = DatePicker1.SetDateInSaveFormat()
                            Mtp(BalanceTools.CategoryColumn) = DefaultText()
                            Mtp(BalanceTools.Choice56) = RecordId
                            Mtp(BalanceTools.AmountColumn) = Textbox2.Value
                            Mtp(BalanceTools.Choice55) = CType(Textbox1, TextBox).Text.Trim
                            Mtp(BalanceTools.Choice53) = jtt
                            Mtp(BalanceTools.Choice57) = CType(Textbox3, TextBox).Text.Trim
                            Mtp(BalanceTools.Choice59) = idformpayinkhach
                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice61)
                            If ImportModule.RecordValues(ImportModule.CashModeKey) = GetString1018() Then
                                RunSql(Db.connectionString, LocalizedText7556() & _firstTypeValue & LocalizedText7541() & Textbox2.Value & LocalizedText7542() & CurrentId, False, True, DefaultText())
                                CurrentId2 = GetNewId(Db.connectionString, LocalizedText7543(), -1)
                                RunSql(Db.connectionString, LocalizedText7544() & CurrentId2 & GetString1076() & ParentId & GetString1076() & CurrentId & LocalizedText7545() & jtt & GetString1076() & idformpayinkhach & LocalizedText7546(), True, True, GetString1077() & CurrentId2)
                                RunSql(Db.connectionString, LocalizedText7547() & CType(ReceiverTextbox, TextBox).Text.Replace("'", "''") & LocalizedText7548() & DatePicker1.SetDateInSaveFormat() & LocalizedText7549() & Textbox2.Value & LocalizedText7550() & CurrentId2, False, True, DefaultText())
                                RunSql(Db.connectionString, LocalizedText7551() & CType(Textbox1, TextBox).Text.Trim.Replace("'", "''") & LocalizedText7552() & CType(DatePicker1, MaskedTextBox).Text & GetString1107() & CurrentId2, False, True, DefaultText())
                            End If

                        End If
                        RunSql(Db.connectionString, LocalizedText7557() & idformpayinkhach & GetString1046() & CurrentId, False, True, DefaultText())
                    End If

                    If CurrentMode = AdminRole Then
                        RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7558() & CurrentId, False, True, DefaultText())
                    End If
                    Mtp = New Object(9) {}
                    Mtp(BalanceTools.AccountColumn) = DatePicker1.SetDateInSaveFormat()
                    Mtp(BalanceTools.CategoryColumn) = Mtp(BalanceTools.AccountColumn)
                    Mtp(BalanceTools.Choice55) = CType(Textbox1, TextBox).Text.Trim
                    Mtp(BalanceTools.Choice57) = CType(Textbox3, TextBox).Text.Trim
                    Mtp(BalanceTools.Choice59) = CurrentId
                    Select Case CurrentMode
                        Case ModeSummary
                            If SettlementCombo.SelectedIndex = 2 Then
                                If DepositAmountBox.Value > 0 And id11213 > 0 Then
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, DepositAmountBox.Value)
                                    BalanceTools.WriteAmountLine(id11213, BalanceTools.BackupPrefix, BalanceTools.Choice11, DepositAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = RecordId
                                    Mtp(BalanceTools.Choice53) = id11213
                                    Mtp(BalanceTools.AmountColumn) = DepositAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                            ElseIf SettlementCombo.SelectedIndex = 3 Or SettlementCombo.SelectedIndex = 4 Then
                                If DepositAmountBox.Value > 0 And id11213 > 0 Then
                                    BalanceTools.WriteAmountLine(id11213, BalanceTools.Choice13, BalanceTools.Choice11, DepositAmountBox.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DepositAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = id11213
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = DepositAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                                If GetEntryTextbox.Value > 0 And ciu > 0 And SettlementCombo.SelectedIndex = 4 Then
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, GetEntryTextbox.Value)
                                    BalanceTools.WriteAmountLine(ciu, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetEntryTextbox.Value)
                                    Mtp(BalanceTools.Choice56) = RecordId
                                    Mtp(BalanceTools.Choice53) = ciu
                                    Mtp(BalanceTools.AmountColumn) = GetEntryTextbox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                            End If

                        Case AdminRole
                            Try
                                RunSql(Db.connectionString, LocalizedText7559() & GetCategoryCombo3.Text & GetString1135() & CurrentId, False, True, DefaultText())
                            Catch ex As Exception

                            End Try

                            If SettlementCombo.SelectedIndex = 2 Then
                                If DepositAmountBox.Value > 0 And id11213 > 0 Then
                                    BalanceTools.WriteAmountLine(id11213, BalanceTools.Choice13, BalanceTools.Choice11, DepositAmountBox.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, DepositAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = id11213
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = DepositAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                End If
                            ElseIf SettlementCombo.SelectedIndex = 3 Or SettlementCombo.SelectedIndex = 4 Then
                                If DepositAmountBox.Value > 0 And id11213 > 0 Then
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, DepositAmountBox.Value)
                                    BalanceTools.WriteAmountLine(id11213, BalanceTools.BackupPrefix, BalanceTools.Choice11, DepositAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = RecordId
                                    Mtp(BalanceTools.Choice53) = id11213
                                    Mtp(BalanceTools.AmountColumn) = DepositAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    If GetValue(Db.connectionString, CachedText1309() & RecordId, False) = CachedText1310() Then
                                        Dim ghongchu As String = GetCategoryCombo3.Text
                                        Try
                                            Dim x As String
                                            Dim m As Integer
                                            Dim t As Integer
                                            x = GetValue(DataConnection.connectionString, LazyString2008() & RecordId, False)
                                            t = GetValue(Db.connectionString, LocalizedText7560() & _documentCode & GetString1046() & CurrentId, False)
                                            If ghongchu = DefaultText() Then
                                                m = GetValue(DataConnection.connectionString, LocalizedText7561() & RecordId, False)
                                                ghongchu = GetValue(_connectionHolder.connectionString, LocalizedText7562() & m, False)
                                            End If
                                            If t = 0 Then
                                                t = GetNewId(Db.connectionString, NewIdQuery(), -1)
                                                RunSql(Db.connectionString, LocalizedText7563() & t & LocalizedText7564(), True, True, GetString1077() & t)
                                            End If
                                            RunSql(Db.connectionString, EntryFieldText1() & CType(GetQuantityTextbox, TextBox).Text.Replace("'", "''") & EntryFieldText2() & x & EntryFieldText3() & RecordId & EntryFieldText4() & ghongchu & EntryFieldText5() & Textbox2.Value & EntryFieldText6() & DatePicker1.SetDateInSaveFormat() & EntryFieldText7() & DepositAmountBox.Value & GetString1046() & t, False, True, DefaultText())
                                            RunSql(Db.connectionString, CachedText1268() & _documentCode & LocalizedText7565() & t & GetString1046() & CurrentId, False, True, DefaultText())
                                        Catch

                                        End Try
                                    End If
                                End If
                                If GetEntryTextbox.Value > 0 And ciu > 0 And SettlementCombo.SelectedIndex = 4 Then
                                    BalanceTools.WriteAmountLine(ciu, BalanceTools.Choice13, BalanceTools.Choice11, GetEntryTextbox.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetEntryTextbox.Value)
                                    Mtp(BalanceTools.Choice56) = ciu
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = GetEntryTextbox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                End If
                            End If
                    End Select
                    Select Case CurrentMode
                        Case ModeSummary, CategoryTransfer
                            If ImportModule.RecordValues(ImportModule.AutoPostKey) = GetString1018() Then
                                BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                                BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.BackupPrefix, BalanceTools.Choice11, Textbox2.Value)
                                Mtp(BalanceTools.Choice56) = RecordId
                                Mtp(BalanceTools.Choice53) = _comboIndex
                                Mtp(BalanceTools.AmountColumn) = Textbox2.Value
                                BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                            Else
                                Dim truKH_IDvay_1 As Double = 0
                                Try
                                    If CType(GetHelpBox05, TextBox).Text.Trim <> DefaultText() And itemAccount1 = 0 And GetTextBox07.Value <> 0 Then truKH_IDvay_1 = truKH_IDvay_1 + GetTextBox07.Value
                                    If CType(GetHelpBox04, TextBox).Text.Trim <> DefaultText() And itemAccount2 = 0 And GetTextBox06.Value <> 0 Then truKH_IDvay_1 = truKH_IDvay_1 + GetTextBox06.Value
                                    If CType(GetHelpBox03, TextBox).Text.Trim <> DefaultText() And itemAccount3 = 0 And GetTextBox05.Value <> 0 Then truKH_IDvay_1 = truKH_IDvay_1 + GetTextBox05.Value
                                    If CType(GetHelpBox02, TextBox).Text.Trim <> DefaultText() And itemAccount4 = 0 And GetTextBox04.Value <> 0 Then truKH_IDvay_1 = truKH_IDvay_1 + GetTextBox04.Value
                                    If CType(GetHelpBox01, TextBox).Text.Trim <> DefaultText() And itemAccount5 = 0 And GetTextBox03.Value <> 0 Then truKH_IDvay_1 = truKH_IDvay_1 + GetTextBox03.Value
                                Catch

                                End Try
                                truKH_IDvay_1 = truKH_IDvay_1 + ExtraAmountBox.Value
                                If (SourceOption1.Checked Or SourceOption2.Checked) And CurrentMode = CategoryTransfer Then
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.BackupPrefix, BalanceTools.Choice11, PaidAmountBox.Value + truKH_IDvay_1 + (m3st + m4st + m5st + m6st))
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DiscountAmountBox.Value - m3st)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice11, VatAmountBox.Value - m4st)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice11, FeeAmountBox.Value - m5st)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice11, ShippingAmountBox.Value - m6st)
                                    Mtp(BalanceTools.Choice56) = RecordId
                                    Mtp(BalanceTools.Choice53) = _comboIndex
                                    Mtp(BalanceTools.AmountColumn) = PaidAmountBox.Value + truKH_IDvay_1 + (m3st + m4st + m5st + m6st)
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        If DiscountAmountBox.Value - m3st > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount1
                                            Mtp(BalanceTools.AmountColumn) = DiscountAmountBox.Value - m3st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                    Else
                                        If VatAmountBox.Value - m4st > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount2
                                            Mtp(BalanceTools.AmountColumn) = VatAmountBox.Value - m4st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                        If FeeAmountBox.Value - m5st > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount3
                                            Mtp(BalanceTools.AmountColumn) = FeeAmountBox.Value - m5st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                    End If
                                    If ShippingAmountBox.Value - m6st > 0 Then
                                        Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount4
                                        Mtp(BalanceTools.AmountColumn) = ShippingAmountBox.Value - m6st
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                    End If
                                Else
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.BackupPrefix, BalanceTools.Choice11, PaidAmountBox.Value + truKH_IDvay_1)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice11, DiscountAmountBox.Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice11, VatAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice11, FeeAmountBox.Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice11, ShippingAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = RecordId
                                    Mtp(BalanceTools.Choice53) = _comboIndex
                                    Mtp(BalanceTools.AmountColumn) = PaidAmountBox.Value + truKH_IDvay_1
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        If DiscountAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount1
                                            Mtp(BalanceTools.AmountColumn) = DiscountAmountBox.Value
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                    Else
                                        If VatAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount2
                                            Mtp(BalanceTools.AmountColumn) = VatAmountBox.Value
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                        If FeeAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount3
                                            Mtp(BalanceTools.AmountColumn) = FeeAmountBox.Value
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                        End If
                                    End If
                                    If ShippingAmountBox.Value > 0 Then
                                        Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount4
                                        Mtp(BalanceTools.AmountColumn) = ShippingAmountBox.Value
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                    End If
                                End If
                                If itemAccount1 > 0 And GetTextBox07.Value <> 0 Then
                                    If GetTextBox07.Value > 0 Then
                                        BalanceTools.WriteAmountLine(itemAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount1)
                                        Mtp(BalanceTools.Choice56) = RecordId
                                        Mtp(BalanceTools.Choice53) = itemAccount1
                                    Else
                                        BalanceTools.WriteAmountLine(itemAccount1, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount1)
                                        Mtp(BalanceTools.Choice56) = itemAccount1
                                        Mtp(BalanceTools.Choice53) = RecordId
                                    End If
                                    Mtp(BalanceTools.AmountColumn) = itemAmount1
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                                If itemAccount2 > 0 And GetTextBox06.Value <> 0 Then
                                    If GetTextBox06.Value > 0 Then
                                        BalanceTools.WriteAmountLine(itemAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount2)
                                        Mtp(BalanceTools.Choice56) = RecordId
                                        Mtp(BalanceTools.Choice53) = itemAccount2
                                    Else
                                        BalanceTools.WriteAmountLine(itemAccount2, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount2)
                                        Mtp(BalanceTools.Choice56) = itemAccount2
                                        Mtp(BalanceTools.Choice53) = RecordId
                                    End If
                                    Mtp(BalanceTools.AmountColumn) = itemAmount2
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                                If itemAccount3 > 0 And GetTextBox05.Value <> 0 Then
                                    If GetTextBox05.Value > 0 Then
                                        BalanceTools.WriteAmountLine(itemAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount3)
                                        Mtp(BalanceTools.Choice56) = RecordId
                                        Mtp(BalanceTools.Choice53) = itemAccount3
                                    Else
                                        BalanceTools.WriteAmountLine(itemAccount3, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount3)
                                        Mtp(BalanceTools.Choice56) = itemAccount3
                                        Mtp(BalanceTools.Choice53) = RecordId
                                    End If
                                    Mtp(BalanceTools.AmountColumn) = itemAmount3
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                                If itemAccount4 > 0 And GetTextBox04.Value <> 0 Then
                                    If GetTextBox04.Value > 0 Then
                                        BalanceTools.WriteAmountLine(itemAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount4)
                                        Mtp(BalanceTools.Choice56) = RecordId
                                        Mtp(BalanceTools.Choice53) = itemAccount4
                                    Else
                                        BalanceTools.WriteAmountLine(itemAccount4, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount4)
                                        Mtp(BalanceTools.Choice56) = itemAccount4
                                        Mtp(BalanceTools.Choice53) = RecordId
                                    End If
                                    Mtp(BalanceTools.AmountColumn) = itemAmount4
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                                If itemAccount5 > 0 And GetTextBox03.Value <> 0 Then
                                    If GetTextBox03.Value > 0 Then
                                        BalanceTools.WriteAmountLine(itemAccount5, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount5)
                                        Mtp(BalanceTools.Choice56) = RecordId
                                        Mtp(BalanceTools.Choice53) = itemAccount5
                                    Else
                                        BalanceTools.WriteAmountLine(itemAccount5, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount5)
                                        Mtp(BalanceTools.Choice56) = itemAccount5
                                        Mtp(BalanceTools.Choice53) = RecordId
                                    End If
                                    Mtp(BalanceTools.AmountColumn) = itemAmount5
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice75)
                                End If
                            End If
                        Case AdminRole, CategoryExpense
                            If ImportModule.RecordValues(ImportModule.AutoPostKey) = GetString1018() Then
                                If CurrentMode = AdminRole And SettlementCombo.SelectedIndex = 1 Then
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, PaidAmountBox.Value + ExtraAmountBox.Value)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.BackupPrefix, BalanceTools.Choice11, DiscountAmountBox.Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.BackupPrefix, BalanceTools.Choice11, VatAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.BackupPrefix, BalanceTools.Choice11, FeeAmountBox.Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.BackupPrefix, BalanceTools.Choice11, ShippingAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = _comboIndex
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = PaidAmountBox.Value + ExtraAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        If DiscountAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = DiscountAmountBox.Value
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount5
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    Else
                                        If VatAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = VatAmountBox.Value
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount6
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                        If FeeAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = FeeAmountBox.Value
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount7
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    End If
                                    If ShippingAmountBox.Value > 0 Then
                                        Mtp(BalanceTools.AmountColumn) = ShippingAmountBox.Value
                                        Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount8
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                Else
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.Choice13, BalanceTools.Choice11, Textbox2.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, Textbox2.Value)
                                    Mtp(BalanceTools.Choice56) = _comboIndex
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = Textbox2.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                End If
                            Else
                                If CurrentMode = AdminRole And SettlementCombo.SelectedIndex = 1 Then
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.Choice13, BalanceTools.Choice11, PaidAmountBox.Value)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, PaidAmountBox.Value)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount9, BalanceTools.Choice13, BalanceTools.Choice11, DiscountAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount5, BalanceTools.BackupPrefix, BalanceTools.Choice11, DiscountAmountBox.Value)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount10, BalanceTools.Choice13, BalanceTools.Choice11, VatAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount11, BalanceTools.Choice13, BalanceTools.Choice11, FeeAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount6, BalanceTools.BackupPrefix, BalanceTools.Choice11, VatAmountBox.Value)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount7, BalanceTools.BackupPrefix, BalanceTools.Choice11, FeeAmountBox.Value)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount12, BalanceTools.Choice13, BalanceTools.Choice11, ShippingAmountBox.Value)
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount8, BalanceTools.BackupPrefix, BalanceTools.Choice11, ShippingAmountBox.Value)
                                    Mtp(BalanceTools.Choice56) = _comboIndex
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.AmountColumn) = PaidAmountBox.Value
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        If DiscountAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = DiscountAmountBox.Value
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount9
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount5
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    Else
                                        If VatAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = VatAmountBox.Value
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount10
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount6
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                        If FeeAmountBox.Value > 0 Then
                                            Mtp(BalanceTools.AmountColumn) = FeeAmountBox.Value
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount11
                                            Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount7
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    End If
                                    If ShippingAmountBox.Value > 0 Then
                                        Mtp(BalanceTools.AmountColumn) = ShippingAmountBox.Value
                                        Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount12
                                        Mtp(BalanceTools.Choice53) = ImportModule.LedgerAccount8
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                Else
                                    Dim truKH_IDvay_2 As Double = 0
                                    Try
                                        If CType(GetHelpBox05, TextBox).Text.Trim <> DefaultText() And itemAccount1 = 0 And GetTextBox07.Value <> 0 Then truKH_IDvay_2 = truKH_IDvay_2 + GetTextBox07.Value
                                        If CType(GetHelpBox04, TextBox).Text.Trim <> DefaultText() And itemAccount2 = 0 And GetTextBox06.Value <> 0 Then truKH_IDvay_2 = truKH_IDvay_2 + GetTextBox06.Value
                                        If CType(GetHelpBox03, TextBox).Text.Trim <> DefaultText() And itemAccount3 = 0 And GetTextBox05.Value <> 0 Then truKH_IDvay_2 = truKH_IDvay_2 + GetTextBox05.Value
                                        If CType(GetHelpBox02, TextBox).Text.Trim <> DefaultText() And itemAccount4 = 0 And GetTextBox04.Value <> 0 Then truKH_IDvay_2 = truKH_IDvay_2 + GetTextBox04.Value
                                        If CType(GetHelpBox01, TextBox).Text.Trim <> DefaultText() And itemAccount5 = 0 And GetTextBox03.Value <> 0 Then truKH_IDvay_2 = truKH_IDvay_2 + GetTextBox03.Value
                                    Catch

                                    End Try
                                    truKH_IDvay_2 = truKH_IDvay_2 + ExtraAmountBox.Value
                                    BalanceTools.WriteAmountLine(_comboIndex, BalanceTools.Choice13, BalanceTools.Choice11, PaidAmountBox.Value + truKH_IDvay_2 + (m3st + m4st + m5st + m6st))
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount9, BalanceTools.Choice13, BalanceTools.Choice11, DiscountAmountBox.Value - m3st)
                                    Else
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount10, BalanceTools.Choice13, BalanceTools.Choice11, VatAmountBox.Value - m4st)
                                        BalanceTools.WriteAmountLine(ImportModule.LedgerAccount11, BalanceTools.Choice13, BalanceTools.Choice11, FeeAmountBox.Value - m5st)
                                    End If
                                    BalanceTools.WriteAmountLine(ImportModule.LedgerAccount12, BalanceTools.Choice13, BalanceTools.Choice11, ShippingAmountBox.Value - m6st)
                                    BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, Textbox2.Value)
                                    Mtp(BalanceTools.Choice53) = RecordId
                                    Mtp(BalanceTools.Choice56) = _comboIndex
                                    Mtp(BalanceTools.AmountColumn) = PaidAmountBox.Value + truKH_IDvay_2 + (m3st + m4st + m5st + m6st)
                                    BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    If SaleTypeCombo.SelectedIndex = 2 Then
                                        If DiscountAmountBox.Value - m3st > 0 Then
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount9
                                            Mtp(BalanceTools.AmountColumn) = DiscountAmountBox.Value - m3st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    Else
                                        If VatAmountBox.Value - m4st > 0 Then
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount10
                                            Mtp(BalanceTools.AmountColumn) = VatAmountBox.Value - m4st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                        If FeeAmountBox.Value - m5st > 0 Then
                                            Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount11
                                            Mtp(BalanceTools.AmountColumn) = FeeAmountBox.Value - m5st
                                            BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                        End If
                                    End If
                                    If ShippingAmountBox.Value - m6st > 0 Then
                                        Mtp(BalanceTools.Choice56) = ImportModule.LedgerAccount12
                                        Mtp(BalanceTools.AmountColumn) = ShippingAmountBox.Value - m6st
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                    If itemAccount1 > 0 Then
                                        If GetTextBox07.Value > 0 Then
                                            BalanceTools.WriteAmountLine(itemAccount1, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount1)
                                            Mtp(BalanceTools.Choice56) = itemAccount1
                                            Mtp(BalanceTools.Choice53) = RecordId
                                        Else
                                            BalanceTools.WriteAmountLine(itemAccount1, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount1)
                                            Mtp(BalanceTools.Choice56) = RecordId
                                            Mtp(BalanceTools.Choice53) = itemAccount1
                                        End If
                                        Mtp(BalanceTools.AmountColumn) = itemAmount1
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                    If itemAccount2 > 0 Then
                                        If GetTextBox06.Value > 0 Then
                                            BalanceTools.WriteAmountLine(itemAccount2, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount2)
                                            Mtp(BalanceTools.Choice56) = itemAccount2
                                            Mtp(BalanceTools.Choice53) = RecordId
                                        Else
                                            BalanceTools.WriteAmountLine(itemAccount2, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount2)
                                            Mtp(BalanceTools.Choice56) = RecordId
                                            Mtp(BalanceTools.Choice53) = itemAccount2
                                        End If
                                        Mtp(BalanceTools.AmountColumn) = itemAmount2
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                    If itemAccount3 > 0 Then
                                        If GetTextBox05.Value > 0 Then
                                            BalanceTools.WriteAmountLine(itemAccount3, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount3)
                                            Mtp(BalanceTools.Choice56) = itemAccount3
                                            Mtp(BalanceTools.Choice53) = RecordId
                                        Else
                                            BalanceTools.WriteAmountLine(itemAccount3, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount3)
                                            Mtp(BalanceTools.Choice56) = RecordId
                                            Mtp(BalanceTools.Choice53) = itemAccount3
                                        End If
                                        Mtp(BalanceTools.AmountColumn) = itemAmount3
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                    If itemAccount4 > 0 Then
                                        If GetTextBox04.Value > 0 Then
                                            BalanceTools.WriteAmountLine(itemAccount4, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount4)
                                            Mtp(BalanceTools.Choice56) = itemAccount4
                                            Mtp(BalanceTools.Choice53) = RecordId
                                        Else
                                            BalanceTools.WriteAmountLine(itemAccount4, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount4)
                                            Mtp(BalanceTools.Choice56) = RecordId
                                            Mtp(BalanceTools.Choice53) = itemAccount4
                                        End If
                                        Mtp(BalanceTools.AmountColumn) = itemAmount4
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                    If itemAccount5 > 0 Then
                                        If GetTextBox03.Value > 0 Then
                                            BalanceTools.WriteAmountLine(itemAccount5, BalanceTools.Choice13, BalanceTools.Choice11, itemAmount5)
                                            Mtp(BalanceTools.Choice56) = itemAccount5
                                            Mtp(BalanceTools.Choice53) = RecordId
                                        Else
                                            BalanceTools.WriteAmountLine(itemAccount5, BalanceTools.BackupPrefix, BalanceTools.Choice11, itemAmount5)
                                            Mtp(BalanceTools.Choice56) = RecordId
                                            Mtp(BalanceTools.Choice53) = itemAccount5
                                        End If
                                        Mtp(BalanceTools.AmountColumn) = itemAmount5
                                        BalanceTools.WriteRecord(Mtp, False, BalanceTools.Choice74)
                                    End If
                                End If
                            End If
                    End Select
                    If CurrentMode = AdminRole Or CurrentMode = ModeSummary Or (CurrentMode = CategoryExpense And (SourceOption1.Checked Or SourceOption2.Checked)) Or (CurrentMode = CategoryTransfer And ReturnCheck.Checked) Then
                        If GetDefaultTextbox.Value > 0 And id1a123 > 0 And HelpIndex > 0 Then
                            BalanceTools.WriteAmountLine(HelpIndex, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetDefaultTextbox.Value)
                            BalanceTools.WriteAmountLine(id1a123, BalanceTools.Choice13, BalanceTools.Choice11, GetDefaultTextbox.Value)
                            Mtp(BalanceTools.Choice56) = id1a123
                            Mtp(BalanceTools.Choice53) = HelpIndex
                            Mtp(BalanceTools.AmountColumn) = GetDefaultTextbox.Value
                            Mtp(BalanceTools.Choice57) = GetDefaultTextbox.Value
                            BalanceTools.WriteRecord(Mtp, False, IIf(CurrentMode = AdminRole Or CurrentMode = CategoryExpense, BalanceTools.Choice74, BalanceTools.Choice75))
                        End If
                    ElseIf (CurrentMode = CategoryExpense And ReturnCheck.Checked) Or (CurrentMode = CategoryTransfer And (SourceOption1.Checked Or SourceOption2.Checked)) Then
                        If GetDefaultTextbox.Value > 0 And id1a123 > 0 And HelpIndex > 0 Then
                            BalanceTools.WriteAmountLine(id1a123, BalanceTools.BackupPrefix, BalanceTools.Choice11, GetDefaultTextbox.Value)
                            BalanceTools.WriteAmountLine(HelpIndex, BalanceTools.Choice13, BalanceTools.Choice11, GetDefaultTextbox.Value)
                            Mtp(BalanceTools.Choice56) = HelpIndex
                            Mtp(BalanceTools.Choice53) = id1a123
                            Mtp(BalanceTools.AmountColumn) = GetDefaultTextbox.Value
                            Mtp(BalanceTools.Choice57) = GetDefaultTextbox.Value
                            BalanceTools.WriteRecord(Mtp, False, IIf(CurrentMode = AdminRole Or CurrentMode = CategoryExpense, BalanceTools.Choice74, BalanceTools.Choice75))
                        End If
                    End If
                    If IsEditMode Then SaveAllRows()
                    Return True
                End If
            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Information, GetString1156())
            End Try
            Return False
        End Function

    End Class
End Namespace
