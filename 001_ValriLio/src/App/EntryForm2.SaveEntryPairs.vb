Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class EntryForm2
    Inherits Form

    Private Sub SaveEntries()
        Try
            If ViewMode = BalanceTools.Choice02 Then
                Dim amount As Double = 0
                Dim outgoingBookingId As Integer = 0
                Dim incomingBookingId As Integer = 0
                Dim sourceId As Integer = 0
                Dim sourceCount As Integer = 0
                Dim sourceName As String = StringTable.EmptyText()
                Dim sourceRemark As String = StringTable.EmptyText()
                Dim targetId As Integer = 0
                Dim targetCount As Integer = 0
                Dim targetName As String = StringTable.EmptyText()
                Dim targetRemark As String = StringTable.EmptyText()
                Dim linkId As Integer = 0
                Dim linkName As String = StringTable.EmptyText()

                If (GetLimitTextBox2().Value <> 0) Or (GetTransferAmountTextBox().Value <> 0) Then
                    linkName = CStr(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.SelectNameSql() & CurrentId, True))
                    linkId = CInt(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2324() & BatchNumber, True))

                    If linkId = 0 Then
                        linkId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.LinkIdSql(), -1)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertLinkSql() & linkId & StringTable.InsertEndSql(), True, True, StringTable.GetString1077() & linkId)

                    End If

                    If linkId > 0 Then
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2325() & linkId, False, True, StringTable.EmptyText())

                    End If

                End If

                Dim bookingNumber As Integer = CInt(Val(DataHelpers.LookupScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LastNumberSql(), True)))

                If (bookingNumber = 0) And (Val(DataHelpers.TargetObject(DataHelpers.UseStartNumberKey)) > 0) Then
                    bookingNumber = CInt(DataHelpers.TargetObject(DataHelpers.StartNumberKey))

                Else
                    bookingNumber += 1

                End If

                If GetOptionBRadio().Checked Then
                    'Buchung Ausgang
                    If ((GetDateHelpBox().Text <> StringTable.EmptyText()) And (GetLimitTextBox2().Value <> 0) Or (GetLimitHelpBox().Text <> StringTable.EmptyText()) And (GetSecondAmountTextBox().Value <> 0) Or (GetEndHelpBox().Text <> StringTable.EmptyText()) And (GetThirdAmountTextBox().Value <> 0)) Or (GetStartHelpBox().Text <> StringTable.EmptyText()) And (GetSummaryTextBox().Value <> 0) Then
                        amount = GetLimitTextBox2().Value + GetSecondAmountTextBox().Value + GetThirdAmountTextBox().Value + GetSummaryTextBox().Value

                        If amount > 0 Then
                            sourceName = GetValueTextbox().Text
                            sourceRemark = Remark
                            sourceCount = CurrentCount
                            sourceId = CurrentId

                            outgoingBookingId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.BookingIdSql(), -1)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertBookingSql() & outgoingBookingId & StringTable.InsertEndSql(), True, True, StringTable.GetString1077() & outgoingBookingId)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateBookingSql() & outgoingBookingId & StringTable.IdFieldSql() & outgoingBookingId & StringTable.DateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.NumberFieldSql() & bookingNumber & StringTable.CreditAccountFieldSql() & sourceId & StringTable.EmployeeFieldSql() & sourceCount & StringTable.CreditAmountFieldSql() & amount & StringTable.CostCenterFieldSql() & Replace(sourceName, "'", "''") & StringTable.CostCenterTextFieldSql() & Replace(sourceRemark, "'", "''") & StringTable.CreditTextFieldSql() & Replace(ReferenceTextBox.Text.Trim(), "'", "''") & StringTable.BookingWhereSql() & outgoingBookingId, True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateAccountLinkSql() & BatchNumber & StringTable.GetString1100() & outgoingBookingId, False, True, StringTable.EmptyText())

                            BalanceTools.WriteAmountLine(sourceId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                            SaveEntryPair(GetValueTextbox(), GetDateHelpBox(), GetLimitTextBox2().Value, outgoingBookingId, CInt(BalanceTools.BackupPrefix), bookingNumber)

                            SaveEntryPair(GetValueTextbox(), GetLimitHelpBox(), GetSecondAmountTextBox().Value, outgoingBookingId, CInt(BalanceTools.BackupPrefix), bookingNumber)

                            SaveEntryPair(GetValueTextbox(), GetEndHelpBox(), GetThirdAmountTextBox().Value, outgoingBookingId, CInt(BalanceTools.BackupPrefix), bookingNumber)

                            SaveEntryPair(GetValueTextbox(), GetStartHelpBox(), GetSummaryTextBox().Value, outgoingBookingId, CInt(BalanceTools.BackupPrefix), bookingNumber)

                        End If

                    End If

                    'Buchung Eingang
                    If (GetTitleHelpBox().Text <> StringTable.EmptyText()) And (GetIncomeAmountTextBox().Value <> 0) Or (GetDescriptionHelpBox().Text <> StringTable.EmptyText()) And (GetSecondIncomeAmountTextBox().Value <> 0) Then
                        amount = GetIncomeAmountTextBox().Value + GetSecondIncomeAmountTextBox().Value

                        If amount > 0 Then
                            targetName = GetValueTextbox().Text
                            targetRemark = Remark
                            targetCount = CurrentCount
                            targetId = CurrentId

                            incomingBookingId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.BookingIdSql(), -1)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertBookingSql() & incomingBookingId & StringTable.InsertEndSql(), True, True, StringTable.GetString1077() & incomingBookingId)
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateBookingSql() & incomingBookingId & StringTable.IdFieldSql() & incomingBookingId & StringTable.DateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.NumberFieldSql() & bookingNumber & StringTable.DebitAccountFieldSql() & targetId & StringTable.DebitEmployeeFieldSql() & targetCount & StringTable.GetString1092() & amount & StringTable.DebitCostCenterFieldSql() & targetName & StringTable.DebitCostCenterTextFieldSql() & targetRemark & StringTable.DebitTextFieldSql() & ReferenceTextBox.Text.Trim() & StringTable.DebitBookingWhereSql() & incomingBookingId, True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateAccountLinkSql() & BatchNumber & StringTable.GetString1100() & incomingBookingId, False, True, StringTable.EmptyText())

                            BalanceTools.WriteAmountLine(targetId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)
                            SaveEntryPair(GetValueTextbox(), GetTitleHelpBox(), GetIncomeAmountTextBox().Value, incomingBookingId, CInt(BalanceTools.Choice13), bookingNumber)

                            SaveEntryPair(GetValueTextbox(), GetDescriptionHelpBox(), GetSecondIncomeAmountTextBox().Value, incomingBookingId, CInt(BalanceTools.Choice13), bookingNumber)

                        End If

                    End If

                    If linkId > 0 Then
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateLinkSql() & Replace(GetValueTextbox().Text, "'", "''") & StringTable.LinkNameFieldSql() & Replace(linkName, "'", "''") & StringTable.LinkIdFieldSql() & CurrentId & StringTable.LinkNoteFieldSql() & Replace(GetNoteTextBox().Text, "'", "''") & StringTable.LinkValueFieldSql() & GetTotalTextBox2().Value & StringTable.LinkDateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.LinkAmountFieldSql() & GetLimitTextBox2().Value & StringTable.GetString1046() & linkId, False, True, StringTable.EmptyText())

                    End If
                ElseIf GetOptionCRadio().Checked Then
                    'Buchung Abgleich
                    amount = GetTransferAmountTextBox().Value

                    If (GetTransferHelpBox().Text <> StringTable.EmptyText()) And (amount > 0) Then
                        sourceName = GetValueTextbox().Text
                        sourceRemark = Remark
                        sourceCount = CurrentCount
                        sourceId = CurrentId

                        targetName = GetTransferHelpBox().Text
                        targetRemark = GetTransferHelpBox().HelpValues(1)
                        targetCount = CInt(GetTransferHelpBox().HelpValues(GetTransferHelpBox().DbFieldNames.Length - 2))
                        targetId = CInt(GetTransferHelpBox().HelpValues(GetTransferHelpBox().DbFieldNames.Length - 1))

                        outgoingBookingId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.BookingIdSql(), -1)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertBookingSql() & outgoingBookingId & StringTable.InsertEndSql(), True, True, StringTable.GetString1077() & outgoingBookingId)
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateBookingSql() & outgoingBookingId & StringTable.IdFieldSql() & outgoingBookingId & StringTable.DateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.NumberFieldSql() & bookingNumber & StringTable.DebitAccountFieldSql() & targetId & StringTable.CreditAccountField2Sql() & sourceId & StringTable.EmployeeFieldSql() & sourceCount & StringTable.CreditEmployeeFieldSql() & targetCount & StringTable.GetString1092() & amount & StringTable.CostCenterFieldSql() & sourceName & StringTable.CostCenterTextFieldSql() & sourceRemark & StringTable.TransferCostCenterFieldSql() & targetName & StringTable.DebitCostCenterTextFieldSql() & targetRemark & StringTable.DebitTextFieldSql() & ReferenceTextBox.Text.Trim() & StringTable.TransferWhereSql() & outgoingBookingId, True, True, StringTable.EmptyText())
                        DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateAccountLinkSql() & BatchNumber & StringTable.GetString1100() & outgoingBookingId, False, True, StringTable.EmptyText())

                        BalanceTools.WriteAmountLine(sourceId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                        BalanceTools.WriteAmountLine(targetId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)

                        Dim recordValues As Object = Nothing
                        recordValues = New Object(9) {}
                        recordValues(BalanceTools.AccountColumn) = DatePicker.SetDateInSaveFormat()
                        recordValues(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                        recordValues(BalanceTools.Choice56) = sourceId
                        recordValues(BalanceTools.AmountColumn) = amount
                        recordValues(BalanceTools.Choice55) = bookingNumber
                        recordValues(BalanceTools.Choice53) = targetId
                        recordValues(BalanceTools.Choice57) = ReferenceTextBox.Text.Trim()
                        recordValues(BalanceTools.Choice59) = outgoingBookingId
                        BalanceTools.WriteRecord(recordValues, False, CInt(BalanceTools.Choice62))

                        If linkId > 0 Then
                            DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdateLinkSql() & Replace(GetValueTextbox().Text, "'", "''") & StringTable.LinkNameFieldSql() & Replace(linkName, "'", "''") & StringTable.LinkIdFieldSql() & CurrentId & StringTable.LinkNoteFieldSql() & Replace(GetTransferNoteTextBox().Text, "'", "''") & StringTable.LinkValueFieldSql() & GetTransferTotalTextBox().Value & StringTable.LinkDateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.LinkAmountFieldSql() & GetTransferAmountTextBox().Value & StringTable.GetString1046() & linkId, False, True, StringTable.EmptyText())

                        End If

                    End If

                End If

                'Zahlung
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2326() & IIf(GetOptionBRadio().Checked, 1, IIf(GetOptionCRadio().Checked, 2, 0)) & StringTable.PaymentTransferFieldSql() & Val(GetTransferHelpBox().HelpValues(GetTransferHelpBox().HelpValues.Length - 1)) & StringTable.PaymentAccount1FieldSql() & Val(GetDateHelpBox().HelpValues(GetDateHelpBox().HelpValues.Length - 1)) & StringTable.PaymentAccount2FieldSql() & Val(GetLimitHelpBox().HelpValues(GetLimitHelpBox().HelpValues.Length - 1)) & StringTable.PaymentAccount3FieldSql() & Val(GetEndHelpBox().HelpValues(GetEndHelpBox().HelpValues.Length - 1)) & StringTable.PaymentAccount4FieldSql() & Val(GetStartHelpBox().HelpValues(GetStartHelpBox().HelpValues.Length - 1)) & StringTable.PaymentTotalFieldSql() & GetTotalTextBox2().Value & StringTable.PaymentAmount1FieldSql() & GetLimitTextBox2().Value & StringTable.PaymentAmount2FieldSql() & GetSecondAmountTextBox().Value & StringTable.PaymentAmount3FieldSql() & GetThirdAmountTextBox().Value & StringTable.PaymentAmount4FieldSql() & GetSummaryTextBox().Value & StringTable.PaymentStartFieldSql() & GetStartTextBox().Value & StringTable.PaymentTransferTotalFieldSql() & GetTransferTotalTextBox().Value & StringTable.PaymentTransferAmountFieldSql() & GetTransferAmountTextBox().Value & StringTable.PaymentFeeFieldSql() & GetTransferFeeTextBox().Value & StringTable.PaymentTransferNoteFieldSql() & Replace(GetTransferNoteTextBox().Text, "'", "''") & StringTable.PaymentIncomeAccount1FieldSql() & Val(GetTitleHelpBox().HelpValues(GetTitleHelpBox().HelpValues.Length - 1)) & StringTable.PaymentIncomeAccount2FieldSql() & Val(GetDescriptionHelpBox().HelpValues(GetDescriptionHelpBox().HelpValues.Length - 1)) & StringTable.PaymentIncome1FieldSql() & GetIncomeAmountTextBox().Value & StringTable.PaymentIncome2FieldSql() & GetSecondIncomeAmountTextBox().Value & StringTable.PaymentCreditBookingFieldSql() & outgoingBookingId & StringTable.PaymentDebitBookingFieldSql() & incomingBookingId & StringTable.GetString1100() & BatchNumber, False, True, StringTable.EmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2327() & linkId & StringTable.GetString1100() & BatchNumber, False, True, StringTable.EmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2328() & Replace(GetNoteTextBox().Text, "'", "''") & StringTable.GetString1107() & BatchNumber, False, True, StringTable.EmptyText())
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetStringSlot2329() & GetPaidAmountTextBox().Value & StringTable.GetString1100() & BatchNumber, False, True, StringTable.EmptyText())

            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)

        End Try

    End Sub

    Private Function SaveEntryPair(ByVal sourceBox As MyHelpTextBox.MyHelpBox, ByVal targetBox As MyHelpTextBox.MyHelpBox, ByVal amount As Double, ByVal bookingId As Integer, ByVal side As Integer, ByVal bookingNumber As Integer) As Integer
        Try
            If (targetBox.Text.Trim <> StringTable.EmptyText()) And (amount > 0) Then
                Dim pairId As Integer = 0
                Dim firstId As Integer = 0
                Dim firstCount As Integer = 0
                Dim firstName As String = StringTable.EmptyText()
                Dim firstRemark As String = StringTable.EmptyText()
                Dim secondId As Integer = 0
                Dim secondCount As Integer = 0
                Dim secondName As String = StringTable.EmptyText()
                Dim secondRemark As String = StringTable.EmptyText()

                If side = BalanceTools.BackupPrefix Then
                    firstName = sourceBox.Text
                    firstRemark = sourceBox.HelpValues(1)
                    firstCount = CInt(sourceBox.HelpValues(sourceBox.DbFieldNames.Length - 2))
                    firstId = CInt(sourceBox.HelpValues(sourceBox.DbFieldNames.Length - 1))

                    secondName = targetBox.Text
                    secondRemark = targetBox.HelpValues(1)
                    secondCount = CInt(targetBox.HelpValues(targetBox.DbFieldNames.Length - 2))
                    secondId = CInt(targetBox.HelpValues(targetBox.DbFieldNames.Length - 1))

                Else

                    firstName = targetBox.Text
                    firstRemark = targetBox.HelpValues(1)
                    firstCount = CInt(targetBox.HelpValues(targetBox.DbFieldNames.Length - 2))
                    firstId = CInt(targetBox.HelpValues(targetBox.DbFieldNames.Length - 1))

                    secondName = sourceBox.Text
                    secondRemark = sourceBox.HelpValues(1)
                    secondCount = CInt(sourceBox.HelpValues(sourceBox.DbFieldNames.Length - 2))
                    secondId = CInt(sourceBox.HelpValues(sourceBox.DbFieldNames.Length - 1))

                End If

                pairId = DataHelpers.GetNextId(DataHelpers.ConnectionHolder2.connectionString, StringTable.PairIdSql(), -1)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertPairSql() & pairId & StringTable.GetString1076() & bookingId & StringTable.InsertEndSql(), True, True, StringTable.GetString1077() & pairId)
                DataHelpers.ExecuteSql(DataHelpers.ConnectionHolder2.connectionString, StringTable.UpdatePairSql() & pairId & StringTable.IdFieldSql() & pairId & StringTable.DateFieldSql() & DatePicker.SetDateInSaveFormat() & StringTable.NumberFieldSql() & bookingNumber & StringTable.DebitAccountFieldSql() & secondId & StringTable.CreditAccountField2Sql() & firstId & StringTable.EmployeeFieldSql() & firstCount & StringTable.CreditEmployeeFieldSql() & secondCount & StringTable.GetString1092() & amount & StringTable.CostCenterFieldSql() & Replace(firstName, "'", "''") & StringTable.CostCenterTextFieldSql() & Replace(firstRemark, "'", "''") & StringTable.TransferCostCenterFieldSql() & Replace(secondName, "'", "''") & StringTable.DebitCostCenterTextFieldSql() & Replace(secondRemark, "'", "''") & StringTable.DebitTextFieldSql() & Replace(ReferenceTextBox.Text.Trim(), "'", "''") & StringTable.GetString1107() & pairId, True, True, StringTable.EmptyText())

                If side = BalanceTools.BackupPrefix Then
                    BalanceTools.WriteAmountLine(secondId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)

                Else
                    BalanceTools.WriteAmountLine(firstId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)

                End If

                Dim recordValues As Object = Nothing
                recordValues = New Object(9) {}
                recordValues(BalanceTools.AccountColumn) = DatePicker.SetDateInSaveFormat()
                recordValues(BalanceTools.CategoryColumn) = StringTable.EmptyText()
                recordValues(BalanceTools.Choice56) = firstId
                recordValues(BalanceTools.AmountColumn) = amount
                recordValues(BalanceTools.Choice55) = bookingNumber
                recordValues(BalanceTools.Choice53) = secondId
                recordValues(BalanceTools.Choice57) = ReferenceTextBox.Text.Trim()
                recordValues(BalanceTools.Choice59) = bookingId
                BalanceTools.WriteRecord(recordValues, False, CInt(BalanceTools.Choice62))

            End If

        Catch ex As Exception
            Throw

        End Try

    End Function

End Class

End Namespace
