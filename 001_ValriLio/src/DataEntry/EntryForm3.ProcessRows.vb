Imports App.Forms
Imports Localization

Namespace DataEntry
Partial Public Class EntryForm3
    Inherits Form

    Private Sub ProcessSelectedRows(sender As Object, e As EventArgs)
        Dim startNumber As Integer = CInt(StartNumberBox.Value)
        Dim entryDate As String = StringTable.EmptyText
        Dim amount As Double = 0
        Dim bookedCount As Integer = 0
        App.Forms2.MainForm.ProgressForm.ShowProgress(StringTable.EmptyText)

        App.Forms2.MainForm.ProgressForm.ProgressBar.Step = 1
        App.Forms2.MainForm.ProgressForm.ProgressBar.Maximum = EntriesGrid.RowCount

        If BookingTypeCombo.SelectedIndex = 3 Then
            If startNumber = 0 Then startNumber = CInt(Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23366, False)) + 1)
            Dim documentNumber As String = StringTable.EmptyText
            Dim accountId As Integer = CInt(AccountBox.HelpValues(AccountBox.HelpValues.Length - 1))
            Dim accountRef As Integer = CInt(DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8840 & accountId, False))
            Dim accountKind As Integer = CInt(DataHelpers.GetValue(DataHelpers.ConnectionHolder.connectionString, StringTable.LocalizedText7725 & accountId, False))
            Dim costCenterId As Integer = 0
            Dim contactField4 As String = ContactBox.HelpValues(4)
            Dim contactField5 As String = ContactBox.HelpValues(5)
            Dim accountName As String = AccountBox.HelpValues(1)
            Dim record As Object = Nothing
            If CostCenterBox.Text.Trim <> StringTable.EmptyText Then costCenterId = CInt(CostCenterBox.HelpValues(CostCenterBox.HelpValues.Length - 1))
            Dim quantity As Double = 1
            Dim grossInput As Double = 0

            ' Für Mwst-Ausweis
            Dim taxRate1 As Double
            Dim taxRate2 As Double
            Dim singleRate As Double
            Dim totalRate As Double
            Dim originalGross As Double
            Dim netAmount As Double
            Dim netFromGross As Double
            Dim grossAmount As Double
            Dim taxAmount1 As Double
            Dim taxAmount2 As Double
            Dim singleTax As Double
            Dim roundingDiff As Double
            Dim taxTotal As Double

            If TaxModeCombo.SelectedIndex = 1 Then
                taxRate1 = Math.Round(Val(TaxRateBox.Text) / 2, 3)
                taxRate2 = Math.Round(Val(TaxRateBox.Text) / 2, 3)
                totalRate = taxRate1 + taxRate2
            Else
                singleRate = Val(TaxRateBox.Text)
                totalRate = singleRate
            End If

            For row As Integer = 0 To EntriesGrid.RowCount - 1
                If CBool(EntriesGrid(SelectGridColumn.Name, row).Value) = True Then
                    amount = Val(EntriesGrid(AmountGridColumn.Name, row).Value)
                    entryDate = mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntriesGrid(DateGridColumn.Name, row).Value)
                    If amount > 0 And entryDate <> StringTable.EmptyText Then
                        bookedCount += 1
                        If ImportModule.RecordValues(ImportModule.NumberWidthIndex) > 0 Then
                            documentNumber = DataHelpers.PadNumber(CStr(startNumber + row), CInt(ImportModule.RecordValues(ImportModule.NumberWidthIndex)), "0"c)
                        Else
                            documentNumber = CStr(startNumber + row)
                        End If

                        grossInput = amount
                        netFromGross = grossInput
                        netAmount = amount
                        grossAmount = amount
                        originalGross = amount
                        taxTotal = 0
                        If GrossNetCombo.SelectedIndex = 0 Then ' brutto
                            ' Nettoberechnung, wenn Brutto angeklickt:
                            ' Aufbaunettowert = bruttowert *100/(mwstSatz + 100)
                            ' Mwst = Bruttowert - nettowert
                            roundingDiff = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(DataHelpers.RoundFraction(grossAmount, 0), 2, False, False))
                            grossAmount = grossAmount + roundingDiff

                            If totalRate > 0 Then
                                taxTotal = grossAmount - grossAmount * 100 / (totalRate + 100)
                                If TaxModeCombo.SelectedIndex = 2 Then
                                    singleTax = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(taxTotal * singleRate / totalRate, 2, False, False))
                                    netAmount = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(grossAmount - singleTax, 2, False, False))
                                Else
                                    taxAmount2 = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(taxTotal * taxRate2 / totalRate, 2, False, False))
                                    taxAmount1 = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(taxTotal * taxRate1 / totalRate, 2, False, False))
                                    netAmount = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(grossAmount - taxAmount1 - taxAmount2, 2, False, False))
                                End If
                            End If
                        Else
                            If TaxModeCombo.SelectedIndex = 1 Then
                                taxAmount1 = Math.Round(netAmount * taxRate1 / 100, 2)
                                taxAmount2 = Math.Round(netAmount * taxRate2 / 100, 2)
                                singleTax = 0
                            Else
                                taxAmount1 = 0
                                taxAmount2 = 0
                                singleTax = Math.Round(netAmount * singleRate / 100, 2)
                            End If
                            grossAmount = Math.Round(netAmount + taxAmount1 + taxAmount2 + singleTax, 2) ' bruttoBetrag

                            roundingDiff = CDbl(mySWTOOL.melraRel.ToolModule.ConvTextToDecimal(DataHelpers.RoundFraction(grossAmount, 0), 2, False, False))
                            grossAmount = grossAmount + roundingDiff
                        End If

                        originalGross = Math.Round(originalGross, 2)
                        netAmount = Math.Round(netAmount, 2)
                        grossAmount = Math.Round(grossAmount, 2)
                        If GrossNetCombo.SelectedIndex = 0 Then netFromGross = Math.Round(grossInput * 100 / (totalRate + 100), 2)

                        _pageIndex = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1269, -1)

                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23367 & _pageIndex & StringTable.StringEntry10803, False, True, StringTable.GetString1077 & _pageIndex)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23368 & documentNumber & StringTable.SqlFragment01 & entryDate & StringTable.LookupString23369 & entryDate & StringTable.SqlFragment02 & _currentHelpValue &
                            StringTable.LookupString23370 & CategoryBox.HelpValues(CategoryBox.HelpValues.Length - 2) & StringTable.SqlFragment03 & _currentItemId & StringTable.StringAt7344 & costCenterId &
                            StringTable.StringAt7345 & EscapeSqlText(CategoryBox.Text) & StringTable.SqlFragment04 & EscapeSqlText(ContactBox.Text) & StringTable.StringAt7346 & EscapeSqlText(ReferenceNumberBox.Text.Trim) & StringTable.StringAt7348 & contactField5 &
                            StringTable.StringEntry10990 & contactField4 & StringTable.StringAt7347 & CostCenterBox.Text & StringTable.SqlFragment05 & EscapeSqlText(TermsBox.Text) & StringTable.StringEntry10839 & TaxModeCombo.SelectedIndex &
                            StringTable.SqlFragment06 & TaxModeCombo.Text & StringTable.LookupString23371 & PaymentCombo.SelectedIndex + 1 & StringTable.StringAt7353 & PaymentCombo.Text & StringTable.LookupString23372 & netAmount &
                            StringTable.LookupString23373 & netAmount & StringTable.SqlFragment07 & taxAmount2 & StringTable.SqlFragment08 & taxAmount1 & StringTable.SqlFragment09 & singleTax & StringTable.SqlFragment10 & roundingDiff &
                            StringTable.GetString1092 & grossAmount & StringTable.GetString14438 & grossAmount & StringTable.StringEntry10993 & grossAmount & StringTable.LookupString23374 & EscapeSqlText(RemarkBox.Text) &
                            StringTable.SqlFragment11 & EscapeSqlText(NoteBox.Text.Trim) & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText)

                        If PostPaymentCheck.Checked And ImportModule.RecordValues(ImportModule.PaymentAccountIndex) > 0 Then
                            Dim paymentId As Integer = CInt(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt7270 & _pageIndex, True))
                            If paymentId = 0 Then
                                paymentId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1138, -1)
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1139 & paymentId & StringTable.GetString1076 & ImportModule.RecordValues(ImportModule.PaymentAccountIndex) & StringTable.GetString1076 & BalanceTools.Choice01 & StringTable.SqlFragment40, False, True, StringTable.GetString1077 & paymentId)
                            End If
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1140 & entryDate & StringTable.GetString1085 & entryDate & StringTable.GetString1086 & documentNumber & StringTable.GetString1087 & _currentItemId &
                                StringTable.GetString1088 & _parentItemId & StringTable.GetString1089 & EscapeSqlText(ContactBox.Text) & StringTable.LocalizedText7538 & grossAmount & StringTable.GetString1092 & grossAmount &
                                StringTable.LocalizedText7539 & EscapeSqlText(NoteBox.Text.Trim) & StringTable.GetString1107 & paymentId, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1143 & mySWTOOL.melraRel.ToolModule.GetMon(entryDate, True) & StringTable.GetString1100 & paymentId, False, True, StringTable.EmptyText)

                            BalanceTools.WriteAmountLine(_currentItemId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), grossAmount)
                            BalanceTools.WriteAmountLine(CInt(ImportModule.RecordValues(ImportModule.PaymentAccountIndex)), CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), grossAmount)

                            record = New Object(9) {}
                            record(BalanceTools.AccountColumn) = entryDate
                            record(BalanceTools.CategoryColumn) = StringTable.EmptyText
                            record(BalanceTools.Choice56) = ImportModule.RecordValues(ImportModule.PaymentAccountIndex)
                            record(BalanceTools.AmountColumn) = grossAmount
                            record(BalanceTools.Choice55) = documentNumber
                            record(BalanceTools.Choice53) = _currentItemId
                            record(BalanceTools.Choice57) = NoteBox.Text.Trim
                            record(BalanceTools.Choice59) = paymentId
                            BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice61))

                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23375 & grossAmount & StringTable.StringAt20575 & EscapeSqlText(ReferenceBox.Text.Trim) & StringTable.StringAt7404 & EscapeSqlText(CommentBox.Text) & StringTable.LookupString23376 & paymentId & StringTable.GetString1046 & _pageIndex, False, True, StringTable.EmptyText)
                        End If

                        Dim taxEntryId As Integer = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment12, -1)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment13 & taxEntryId & StringTable.GetString1076 & BalanceTools.Choice81 & StringTable.GetString1076 & BalanceTools.Choice10 & StringTable.GetString1076 & _pageIndex & StringTable.SqlFragment40, False, True, StringTable.GetString1077 & taxEntryId)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment14 & entryDate & StringTable.SqlFragment15 & documentNumber & StringTable.GetString1087 & _currentItemId & StringTable.StringAt7344 & costCenterId &
                            StringTable.LocalizedText7716 & accountId & StringTable.SqlFragment16 & EscapeSqlText(AccountBox.Text.Trim) & StringTable.LookupString23377 & accountRef & StringTable.LookupString23378 & accountName &
                            StringTable.GetString8583 & EscapeSqlText(TaxCodeBox.Text) & StringTable.LocalizedText7719 & Val(TaxRateBox.Text) & StringTable.LazyString2284 & EscapeSqlText(ContactBox.Text) & StringTable.SqlFragment17 & quantity &
                            StringTable.SqlFragment18 & grossInput & StringTable.SqlFragment19 & originalGross & StringTable.LookupString23379 & originalGross & StringTable.LocalizedText7720 & GrossNetCombo.SelectedIndex + 1 &
                            StringTable.LocalizedText7721 & GrossNetCombo.Text & StringTable.LookupString23380 & taxRate2 & StringTable.SqlFragment20 & taxRate1 & StringTable.SqlFragment21 & singleRate &
                            StringTable.GetString9025 & taxAmount2 & StringTable.SqlFragment22 & taxAmount1 & StringTable.SqlFragment23 & singleTax & StringTable.LookupString23381 & netFromGross &
                            StringTable.SqlFragment24 & netAmount & StringTable.SqlFragment25 & grossAmount & StringTable.LookupString23382 & netFromGross & StringTable.LocalizedText7760 & netAmount &
                            StringTable.GetString8855 & originalGross & StringTable.LocalizedText7761 & grossAmount & StringTable.LookupString23383 & taxAmount1 & StringTable.LocalizedText7756 & taxAmount2 &
                            StringTable.LocalizedText7757 & singleTax & StringTable.LookupString23384 & originalGross & StringTable.GetString1100 & taxEntryId, False, True, StringTable.EmptyText)
                        Select Case accountKind
                            Case 2
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7726 & netAmount & StringTable.GetString1100 & taxEntryId, False, True, StringTable.EmptyText)
                            Case 3
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7727 & netAmount & StringTable.GetString1100 & taxEntryId, False, True, StringTable.EmptyText)
                            Case 4
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7728 & netAmount & StringTable.GetString1100 & taxEntryId, False, True, StringTable.EmptyText)
                            Case Else
                                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LocalizedText7729 & taxEntryId, False, True, StringTable.EmptyText)
                        End Select

                        ImportModule.ApplyAdjustment(accountId, quantity, CInt(BalanceTools.Choice11), CInt(BalanceTools.Choice10), Nothing)

                        BalanceTools.WriteAmountLine(_currentItemId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), grossAmount)
                        BalanceTools.WriteAmountLine(_currentHelpValue, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), netAmount + roundingDiff)
                        If TaxModeCombo.SelectedIndex = 2 Then
                            BalanceTools.WriteAmountLine(CInt(ImportModule.SingleTaxAccount), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), singleTax)
                        Else
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccount1), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), taxAmount1)
                            BalanceTools.WriteAmountLine(CInt(ImportModule.TaxAccount2), CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), taxAmount2)
                        End If

                        record = New Object(9) {}
                        record(BalanceTools.AccountColumn) = entryDate
                        record(BalanceTools.CategoryColumn) = entryDate
                        record(BalanceTools.AmountColumn) = netAmount + roundingDiff
                        record(BalanceTools.Choice55) = documentNumber
                        record(BalanceTools.Choice57) = NoteBox.Text.Trim
                        record(BalanceTools.Choice59) = _pageIndex
                        record(BalanceTools.Choice56) = _currentItemId
                        record(BalanceTools.Choice53) = _currentHelpValue
                        BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice75))

                        If TaxModeCombo.SelectedIndex = 2 Then
                            If singleTax > 0 Then
                                record(BalanceTools.Choice53) = ImportModule.SingleTaxAccount
                                record(BalanceTools.AmountColumn) = singleTax
                                BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice75))
                            End If
                        Else
                            If taxAmount1 > 0 Then
                                record(BalanceTools.Choice53) = ImportModule.TaxAccount1
                                record(BalanceTools.AmountColumn) = taxAmount1
                                BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice75))
                            End If
                            If taxAmount2 > 0 Then
                                record(BalanceTools.Choice53) = ImportModule.TaxAccount2
                                record(BalanceTools.AmountColumn) = taxAmount2
                                BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice75))
                            End If
                        End If
                    End If
                End If
                App.Forms2.MainForm.ProgressForm.StepProgress()
            Next
            If PostPaymentCheck.Checked Then DataHelpers.CommitSequence(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8744, StringTable.EmptyText)
            DataHelpers.CommitSequence(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedText1269, StringTable.EmptyText)
            DataHelpers.CommitSequence(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment12, StringTable.EmptyText)
        Else
            If _recordTotal = 0 Then
                If startNumber = 0 Then
                    Dim lastNumber As Integer = CInt(Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment26, False)))
                    If lastNumber = 0 And Val(DataHelpers.TargetObject(DataHelpers.FirstNumberKey)) > 0 Then
                        startNumber = CInt(DataHelpers.TargetObject(DataHelpers.StartNumberKey))
                    Else
                        startNumber = lastNumber + 1
                    End If
                End If

                For row As Integer = 0 To EntriesGrid.RowCount - 1
                    If CBool(EntriesGrid(SelectGridColumn.Name, row).Value) = True Then
                        amount = Val(EntriesGrid(AmountGridColumn.Name, row).Value)
                        entryDate = mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntriesGrid(DateGridColumn.Name, row).Value)
                        If amount > 0 And entryDate <> StringTable.EmptyText Then
                            bookedCount += 1
                            _pageIndex = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment27, -1)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment28 & _pageIndex & StringTable.SqlFragment40, False, True, StringTable.GetString1077 & _pageIndex)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment29 & _pageIndex & StringTable.SqlFragment30 & _pageIndex & StringTable.SqlFragment01 & entryDate & StringTable.SqlFragment31 & startNumber + row &
                                StringTable.SqlFragment32 & _currentItemId & StringTable.SqlFragment33 & _currentHelpValue & StringTable.SqlFragment34 & CategoryBox.HelpValues(CategoryBox.HelpValues.Length - 2) &
                                StringTable.SqlFragment35 & _parentItemId & StringTable.GetString1092 & amount & StringTable.SqlFragment36 & EscapeSqlText(CategoryBox.Text) & StringTable.SqlFragment37 & CategoryBox.HelpValues(1) &
                                StringTable.SqlFragment38 & EscapeSqlText(ContactBox.Text) & StringTable.SqlFragment39 & ContactBox.HelpValues(1) & StringTable.SqlFragment11 & EscapeSqlText(NoteBox.Text.Trim) & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.StringAt20028 & _pageIndex, False, True, StringTable.EmptyText)

                            BalanceTools.WriteAmountLine(_currentHelpValue, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                            BalanceTools.WriteAmountLine(_currentItemId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)
                            Dim record As Object = Nothing
                            record = New Object(9) {}
                            record(BalanceTools.AccountColumn) = entryDate
                            record(BalanceTools.CategoryColumn) = StringTable.EmptyText
                            record(BalanceTools.Choice56) = _currentHelpValue
                            record(BalanceTools.AmountColumn) = amount
                            record(BalanceTools.Choice55) = startNumber + row
                            record(BalanceTools.Choice53) = _currentItemId
                            record(BalanceTools.Choice57) = NoteBox.Text.Trim
                            record(BalanceTools.Choice59) = _pageIndex
                            BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice62))

                        End If
                    End If
                    App.Forms2.MainForm.ProgressForm.StepProgress()
                Next
                DataHelpers.CommitSequence(DataHelpers.ConnectionHolder2.connectionString, StringTable.SqlFragment27, StringTable.EmptyText)
            Else
                If startNumber = 0 Then
                    If _recordTotal = BalanceTools.Choice01 Then
                        Dim lastNumber As Integer = CInt(Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2173 & BalanceTools.Choice01, True)))
                        If lastNumber = 0 And Val(DataHelpers.TargetObject(DataHelpers.StartNumberKey)) > 0 Then
                            startNumber = CInt(DataHelpers.TargetObject(DataHelpers.StartNumberKey))
                        Else
                            startNumber = lastNumber + 1
                        End If
                    Else
                        startNumber = 1
                    End If
                End If

                For row As Integer = 0 To EntriesGrid.RowCount - 1
                    If CBool(EntriesGrid(SelectGridColumn.Name, row).Value) = True Then
                        amount = Val(EntriesGrid(AmountGridColumn.Name, row).Value)
                        entryDate = mySWTOOL.melraRel.ToolModule.SetDateInSaveFormat(EntriesGrid(DateGridColumn.Name, row).Value)
                        If amount > 0 And entryDate <> StringTable.EmptyText Then
                            bookedCount += 1
                            _pageIndex = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1138, -1)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1139 & _pageIndex & StringTable.GetString1076 & _currentHelpValue & StringTable.GetString1076 & _recordTotal & StringTable.SqlFragment40, False, True, StringTable.GetString1077 & _pageIndex)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1140 & entryDate & StringTable.GetString1086 & startNumber + row & StringTable.LazyString2138 & _currentHelpValue &
                                StringTable.SqlFragment03 & _currentItemId & StringTable.GetString1088 & _parentItemId & StringTable.GetString1089 & EscapeSqlText(ContactBox.Text) & StringTable.GetString1090 & ContactBox.HelpValues(1) &
                                StringTable.GetString1091 & amount & StringTable.GetString1092 & IIf(_recordTotal = BalanceTools.Choice02, -1, 1) * amount & StringTable.GetString1076 & StringTable.GetString1097 &
                                EscapeSqlText(NoteBox.Text.Trim) & StringTable.GetString1059 & StringTable.GetString1100 & _pageIndex, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23385 & _pageIndex, False, True, StringTable.EmptyText)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1143 & mySWTOOL.melraRel.ToolModule.GetMon(entryDate, True) & StringTable.GetString1100 & _pageIndex, False, True, StringTable.EmptyText)
                            Dim record As Object
                            Try
                                Dim existingText As String = CStr(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2141 & _pageIndex, False))
                                If existingText.Trim = StringTable.EmptyText Then
                                    Dim counter As Integer = CInt(Val(DataHelpers.GetValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2142 & entryDate & StringTable.GetString1124 & _recordTotal, True)) + 1)
                                    Dim serial As String = UCase(MonthName(mySWTOOL.melraRel.ToolModule.GetMon(entryDate, True), True)) & StringTable.GetString1125 & mySWTOOL.melraRel.ToolModule.GetDay(entryDate, True) & StringTable.GetString1125 & DataHelpers.PadNumber(CStr(counter), 2, "0"c)
                                    DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString2148 & serial & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText)
                                End If
                            Catch

                            End Try

                            If _recordTotal = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(_currentItemId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                                BalanceTools.WriteAmountLine(_currentHelpValue, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)
                            Else
                                BalanceTools.WriteAmountLine(_currentItemId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)
                                BalanceTools.WriteAmountLine(_currentHelpValue, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                            End If

                            record = Nothing
                            record = New Object(9) {}
                            record(BalanceTools.AccountColumn) = entryDate
                            record(BalanceTools.CategoryColumn) = StringTable.EmptyText
                            record(BalanceTools.Choice56) = IIf(_recordTotal = BalanceTools.Choice02, _currentItemId, _currentHelpValue)
                            record(BalanceTools.AmountColumn) = amount
                            record(BalanceTools.Choice55) = startNumber + row
                            record(BalanceTools.Choice53) = IIf(_recordTotal = BalanceTools.Choice02, _currentHelpValue, _currentItemId)
                            record(BalanceTools.Choice57) = NoteBox.Text.Trim
                            record(BalanceTools.Choice59) = _pageIndex
                            BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice61))

                        End If
                    End If
                    App.Forms2.MainForm.ProgressForm.StepProgress()
                Next
                DataHelpers.CommitSequence(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString8744, StringTable.EmptyText)
            End If
        End If
        App.Forms2.MainForm.ProgressForm.Close()
        MsgBox(StringTable.StringAt12511 & bookedCount & StringTable.LookupString23386, MsgBoxStyle.Information)
        OnBackClick(sender, e)
    End Sub

    Private Shared Function EscapeSqlText(value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
End Class
End Namespace
