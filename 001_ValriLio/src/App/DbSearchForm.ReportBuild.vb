Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports mySWTOOL.melraRel
Imports App.Forms
Imports DataEntry
Imports Localization
Imports x

Namespace App
    Partial Public Class DbSearchForm
        Inherits System.Windows.Forms.Form

        Private Sub BuildReport(y As Object, z As EventArgs)
            Dim lines() As String
            Dim fields As ArrayList
            Dim skipCount As Integer
            Try

                If CType(txtFilePath, TextBox).Text.Trim = StringTable.DefaultText Then
                    MsgBox(StringTable.StringEntry10781, vbInformation)
                    CType(btnSelectFile, Control).Focus()
                Else
                    Dim itemId As Integer = 0, parentLink As Integer = 0, recordId As Integer = 0, taxMode As Integer = 1, taxType As Integer = 1, unitFlag As Integer = 1, rateId As Integer = 0, quoteId As Integer = 0, accountId As Integer = 0
                    Dim accountName As String = StringTable.DefaultText, parentName As String = StringTable.DefaultText, unitName As String = StringTable.DefaultText, taxLabel As String = StringTable.DefaultText, productCode As String = StringTable.DefaultText, itemName As String = StringTable.DefaultText, itemUnit As String = StringTable.DefaultText, groupCode As String = StringTable.DefaultText, formattedCode As String = StringTable.DefaultText, itemDescription As String = StringTable.DefaultText, rateText As String = StringTable.DefaultText
                    Dim tax1, tax2, taxSingle, extraAmount, baseAmount, total, rate1, rate2, rateSingle, unitPrice, rate As Double

                    _companyKey = IIf(cbNFU.SelectedIndex > 0, StringTable.StringEntry10782 & cbNFU.SelectedIndex + IIf(cbNFU.SelectedIndex > 9, -9, 3), StringTable.DefaultText)

                    dgvItems.Rows.Clear()
                    Dim gridRow As Integer = 0, linkText As String = StringTable.DefaultText
                    CType(chkAutoCalVAT, Control).Visible = ChkRecordFromHere.Checked And rdb2.Checked

                    Try

                        Dim excel As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
                        excel.Workbooks.Open(CType(txtFilePath, TextBox).Text)

                        If Chk1.Checked Then _accessKey = SaveSheetAsText(StringTable.GetString4714, excel, True)

                    Catch

                    End Try

                    If CType(hbAccount, TextBox).Text.Trim <> StringTable.DefaultText Then
                        accountId = hbAccount.HelpValues(hbAccount.HelpValues.Length - 1)
                        accountName = CType(hbAccount, TextBox).Text
                    Else
                        accountId = ImportModule.RecordValues(ImportModule.DefaultAccountIndex)
                        accountName = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960 & CStr(accountId), False)
                    End If

                    parentLink = DataHelpers.TargetObject(DataHelpers.ActiveIndex)
                    If parentLink > 0 Then parentName = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960 & CStr(parentLink), False)

                    If Chk1.Checked Then

                        lines = File.ReadAllLines(_accessKey)
                        AppHost.Progress.Start(StringTable.StringEntry10783)
                        AppHost.Progress.Bar.Step = 1
                        AppHost.Progress.Bar.Value = 0
                        AppHost.Progress.Bar.Maximum = lines.Length
                        If ChkRecordFromHere.Checked Then
                            Try
                                If Chk3.Checked Then
                                    Dim iFlag As Boolean = True
                                    DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(StringTable.StringEntry10784, DataHelpers.Db.connectionString)
                                    DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                                    While DataHelpers.Db.Reader.Read
                                        If skipCount > 0 Then
                                            iFlag = False
                                        Else
                                            iFlag = CBool(IIf(DataHelpers.Db.Reader(StringTable.StringEntry10785) = 0, True, False))
                                        End If

                                        If DataHelpers.Db.Reader(StringTable.IdField) > 0 And (DataHelpers.Db.Reader(StringTable.StringEntry10785) = 0 Or skipCount = 0) Then
                                            Dim iCurr As Integer = DataHelpers.Db.Reader(StringTable.StringEntry10786), iOth As Integer = DataHelpers.Db.Reader(StringTable.LazyString2009), iQuot As Integer = DataHelpers.Db.Reader(StringTable.StringAt6533)
                                            If iQuot > 0 Then
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.LazyString2189 & CStr(iQuot), False, True, StringTable.DefaultText)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10787 & DataHelpers.Db.Reader(StringTable.IdField), True, True, StringTable.DefaultText)
                                            End If
                                            Dim withVAT As Boolean = CBool(IIf(DataHelpers.Db.Reader(StringTable.GetStringSlot2388) = 2, True, False))
                                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                                If withVAT Then
                                                    BalanceTools.WriteAmountLine(iCurr, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                    BalanceTools.WriteAmountLine(iOth, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                    If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3836)))
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedText1283)))
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3837)))
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString4681)))
                                                Else
                                                    BalanceTools.WriteAmountLine(iCurr, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                    BalanceTools.WriteAmountLine(iOth, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                End If
                                            Else
                                                If withVAT Then
                                                    BalanceTools.WriteAmountLine(iCurr, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                    BalanceTools.WriteAmountLine(iOth, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                    If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3836)))
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3836)))
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedText1283)))
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3837)))
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedText1283)))
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3837)))
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString4681)))
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString4681)))
                                                Else
                                                    If DataHelpers.Db.Reader(StringTable.GetCachedString7823) = 4 Then
                                                        BalanceTools.WriteAmountLine(iCurr, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                        BalanceTools.WriteAmountLine(iOth, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                    Else
                                                        BalanceTools.WriteAmountLine(iCurr, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                        If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                            BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3836)))
                                                        Else
                                                            BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedText1283)))
                                                            BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3837)))
                                                        End If
                                                        BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString4681)))
                                                        BalanceTools.WriteAmountLine(iOth, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString8640)))
                                                    End If
                                                End If
                                            End If
                                            BalanceTools.WriteStatus(BalanceTools.Choice76, DataHelpers.Db.Reader(StringTable.IdField))
                                        ElseIf skipCount > 0 Then
                                            If ImportModule.RecordValues(ImportModule.ModeIndex) <> StringTable.GetString1018 Then
                                                Dim iCurr As Integer = DataHelpers.Db.Reader(StringTable.StringEntry10786)
                                                Dim lValue As Double = CDbl(IIf(DataHelpers.Db.Reader(StringTable.CachedText1315) = 2, DataHelpers.Db.Reader(StringTable.GetString3836), DataHelpers.Db.Reader(StringTable.CachedText1283) + DataHelpers.Db.Reader(StringTable.GetString3837)) + DataHelpers.Db.Reader(StringTable.GetString4681))
                                                BalanceTools.WriteAmountLine(iCurr, BalanceTools.BackupPrefix, BalanceTools.Choice12, lValue)
                                                If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                    BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3836)))
                                                Else
                                                    BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedText1283)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString3837)))
                                                End If
                                                BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetString4681)))
                                                BalanceTools.WriteStatus(BalanceTools.Choice76, DataHelpers.Db.Reader(StringTable.IdField))
                                            End If
                                        End If
                                    End While
                                    DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10788, False, True, StringTable.DefaultText)
                                End If
                            Catch

                            End Try

                            For index As Integer = 8 To lines.Length - 1
                                Try
                                    fields = SplitLine(lines(index))
                                    productCode = fields(1)
                                    Try
                                        If Len(fields(2)) > 0 Then
                                            If fields(2).ToString.IndexOf(StringTable.StringEntry10789) > -1 Then productCode = StringTable.DefaultText
                                        End If
                                    Catch
                                    End Try

                                    If Len(productCode) > 0 And fields.Count >= 13 Then
                                        itemDescription = LookupName(fields(4))

                                        taxType = 1
                                        taxLabel = StringTable.CachedString552
                                        groupCode = StringTable.DefaultGroup
                                        formattedCode = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(6)}, Nothing, Nothing, Nothing)

                                        taxMode = IIf(NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(7)}, Nothing, Nothing, Nothing) = StringTable.GetString1018 Or NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(7)}, Nothing, Nothing, Nothing) = StringTable.DecodedText3196, 2, 1)

                                        rate = Val(fields(8))
                                        baseAmount = Val(fields(9))

                                        rateSingle = 0
                                        taxSingle = Val(fields(10))
                                        rate2 = 0
                                        tax2 = Val(fields(11))
                                        rate1 = 0
                                        tax1 = Val(fields(12))
                                        extraAmount = If(fields.Count > 13, Val(fields(13)), 0)

                                        If taxSingle <> 0 Then
                                            taxType = 2
                                            taxLabel = StringTable.StringEntry10790
                                            rateSingle = rate
                                            taxSingle = Math.Round(baseAmount * rateSingle / 100, 2)
                                        Else
                                            rate1 = Math.Round(rate / 2, 3)
                                            rate2 = Math.Round(rate / 2, 3)
                                            tax1 = Math.Round(baseAmount * rate1 / 100, 2)
                                            tax2 = Math.Round(baseAmount * rate2 / 100, 2)
                                        End If
                                        total = Math.Round(baseAmount + tax1 + tax2 + taxSingle + extraAmount, 2)

                                        If total > 0 Then
                                            dgvItems.Rows.Add(1)
                                            dgvItems(StringTable.ColumnKey01, gridRow).Value = fields(0)
                                            dgvItems(StringTable.CachedString729, gridRow).Value = productCode
                                            dgvItems(StringTable.ColumnKey02, gridRow).Value = fields(4)
                                            dgvItems(StringTable.ColumnKey03, gridRow).Value = itemDescription
                                            dgvItems(StringTable.LocalizedText7677, gridRow).Value = fields(2)
                                            dgvItems(StringTable.ColumnKey04, gridRow).Value = formattedCode
                                            dgvItems(StringTable.ColumnKey05, gridRow).Value = taxLabel
                                            dgvItems(StringTable.ColumnKey06, gridRow).Value = taxType
                                            Try
                                                Dim linkRow As Integer = 0
                                                If fields(0) <> StringTable.DefaultText Then linkRow = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.SqlText01 & CStr(fields(0)).Replace("'", "''") & StringTable.GetString1059, False)
                                                If linkRow = 0 Then linkRow = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString2215 & productCode.Replace("'", "''") & StringTable.GetString1059, False)
                                                If linkRow > 0 Then
                                                    Dim linkId As Integer = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10791 & CStr(linkRow), False)
                                                    Dim linkName As String = DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10792 & CStr(linkRow), False)
                                                    linkText = TextFormatter.PadText(linkName, 100, " "c) & CStr(linkId)
                                                Else
                                                    linkText = TextFormatter.PadText(accountName, 100, " "c) & CStr(accountId)
                                                End If
                                            Catch

                                            End Try

                                            If colPurchaseLink.Items.IndexOf(linkText) = -1 Then colPurchaseLink.Items.Add(linkText)
                                            dgvItems(StringTable.ColumnKey07, gridRow).Value = linkText
                                            dgvItems(StringTable.ColumnKey08, gridRow).Value = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(7)}, Nothing, Nothing, Nothing)
                                            dgvItems(StringTable.ColumnKey09, gridRow).Value = rate
                                            dgvItems(StringTable.StringAt6689, gridRow).Value = total
                                            dgvItems(StringTable.ColumnKey10, gridRow).Value = baseAmount
                                            dgvItems(StringTable.ColumnKey11, gridRow).Value = taxSingle
                                            dgvItems(StringTable.ColumnKey12, gridRow).Value = tax2
                                            dgvItems(StringTable.ColumnKey13, gridRow).Value = tax1
                                            dgvItems(StringTable.StringEntry10793, gridRow).Value = extraAmount
                                            dgvItems(StringTable.ColumnKey14, gridRow).Value = rateSingle
                                            dgvItems(StringTable.ColumnKey15, gridRow).Value = rate2
                                            dgvItems(StringTable.ColumnKey16, gridRow).Value = rate1
                                            dgvItems(StringTable.ColumnKey17, gridRow).Value = unitPrice

                                            recordId = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringEntry10794 & CStr(fields(2)).Replace("'", "''") & StringTable.StringEntry10795 & itemDescription & StringTable.GetString1059, True)

                                            If recordId > 0 Then dgvItems.Rows(gridRow).DefaultCellStyle.BackColor = Color.MistyRose
                                            gridRow += 1
                                        End If
                                    End If
                                Catch
                                End Try

                                AppHost.Progress.StepIt()
                            Next
                        Else
                            Dim detailCommand As System.Data.OleDb.OleDbCommand
                            Dim detailReader As System.Data.OleDb.OleDbDataReader
                            Try
                                If Chk3.Checked Then
                                    _companyKey = IIf(_companyKey.Trim = StringTable.DefaultText, StringTable.GetString1053, _companyKey & StringTable.GetString1052) & StringTable.StringEntry10796
                                    DataHelpers.Db.Command = New System.Data.OleDb.OleDbCommand(StringTable.StringEntry10797 & _companyKey & StringTable.CachedText1495, DataHelpers.Db.connectionString)
                                    DataHelpers.Db.Reader = DataHelpers.Db.Command.ExecuteReader
                                    While DataHelpers.Db.Reader.Read
                                        If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                            If DataHelpers.Db.Reader(StringTable.GetStringSlot2388) = 2 Then
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732)))
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2501) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                    BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText01)))
                                                Else
                                                    BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText02)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText03)))
                                                End If
                                                BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2476)))
                                            Else
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732)))
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732)))
                                            End If
                                        Else
                                            If DataHelpers.Db.Reader(StringTable.GetStringSlot2388) = 2 Then
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2501) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2501) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                    BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText01)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText01)))
                                                Else
                                                    BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText02)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText03)))
                                                    BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText02)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText03)))
                                                End If
                                                BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2476)))
                                                BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2476)))
                                            Else
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.StringAt6489), BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2501) + DataHelpers.Db.Reader(StringTable.DecodedText3294)))
                                                BalanceTools.WriteAmountLine(DataHelpers.Db.Reader(StringTable.CachedString784), BalanceTools.BackupPrefix, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.CachedString732)))
                                                If DataHelpers.Db.Reader(StringTable.CachedText1315) = 2 Then
                                                    BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText01)))
                                                Else
                                                    BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText02)))
                                                    BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.FieldText03)))
                                                End If
                                                BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice12, CDbl(DataHelpers.Db.Reader(StringTable.GetStringSlot2476)))
                                            End If
                                        End If

                                        detailCommand = New System.Data.OleDb.OleDbCommand(StringTable.SqlText02 & BalanceTools.Choice80 & StringTable.StringAt7263 & DataHelpers.Db.Reader(StringTable.IdField), DataHelpers.Db.connectionString)
                                        detailReader = detailCommand.ExecuteReader
                                        While detailReader.Read
                                            ImportModule.ApplyAdjustment(CInt(detailReader(StringTable.GetStringSlot2440)), CDbl(detailReader(StringTable.GetStringSlot2452)), BalanceTools.Choice12, CInt(detailReader(StringTable.FieldText04)), Nothing)
                                        End While
                                        DataHelpers.CloseCommand(detailCommand, detailReader, Nothing)

                                        DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10798 & BalanceTools.Choice80 & StringTable.SqlText03 & DataHelpers.Db.Reader(StringTable.IdField), False, True, StringTable.DefaultText)
                                        BalanceTools.WriteStatus(BalanceTools.Choice74, DataHelpers.Db.Reader(StringTable.IdField))

                                    End While
                                    DataHelpers.CloseCommand(DataHelpers.Db.Command, DataHelpers.Db.Reader, Nothing)
                                    DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10799 & _companyKey, False, True, StringTable.DefaultText)
                                End If
                            Catch
                            End Try

                            For index As Integer = 8 To lines.Length - 1
                                Try
                                    fields = SplitLine(lines(index))
                                    productCode = fields(1)
                                    Try
                                        If Len(fields(2)) > 0 Then
                                            If fields(2).ToString.IndexOf(StringTable.StringEntry10789) > -1 Then productCode = StringTable.DefaultText
                                        End If
                                    Catch
                                    End Try

                                    If Len(productCode) > 0 And fields.Count >= 13 Then
                                        itemDescription = LookupName(fields(4))
                                        taxType = 1
                                        taxLabel = StringTable.CachedString552
                                        groupCode = StringTable.DefaultGroup
                                        formattedCode = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(6)}, Nothing, Nothing, Nothing)
                                        unitName = StringTable.GetCachedString2707
                                        unitFlag = 1
                                        taxMode = IIf(NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(7)}, Nothing, Nothing, Nothing) = StringTable.GetString1018 Or NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617, New Object() {fields(7)}, Nothing, Nothing, Nothing) = StringTable.DecodedText3196, 2, 1)
                                        rate = Val(fields(8))
                                        baseAmount = Val(fields(9))

                                        rateSingle = 0
                                        taxSingle = Val(fields(10))
                                        rate2 = 0
                                        tax2 = Val(fields(11))
                                        rate1 = 0
                                        tax1 = Val(fields(12))
                                        extraAmount = If(fields.Count > 13, Val(fields(13)), 0)

                                        If taxSingle <> 0 Then
                                            taxType = 2
                                            taxLabel = StringTable.StringEntry10790
                                            rateSingle = rate
                                            taxSingle = Math.Round(baseAmount * rateSingle / 100, 2)
                                        Else
                                            rate1 = Math.Round(rate / 2, 3)
                                            rate2 = Math.Round(rate / 2, 3)
                                            tax1 = Math.Round(baseAmount * rate1 / 100, 2)
                                            tax2 = Math.Round(baseAmount * rate2 / 100, 2)
                                        End If

                                        total = Math.Round(baseAmount + tax1 + tax2 + taxSingle + extraAmount, 2)
                                        If total > 0 Then
                                            recordId = DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.StringEntry10800 & CStr(fields(2)).Replace("'", "''") & StringTable.StringEntry10801 & itemDescription & StringTable.GetString1059, True)
                                            If recordId = 0 Then
                                                itemId = ResolveItem(productCode, fields(0), BalanceTools.Choice38, itemName, itemUnit)
                                                recordId = DataHelpers.NextId(DataHelpers.Db.connectionString, StringTable.CachedText1270, -1)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10802 & CStr(recordId) & StringTable.StringEntry10803, True, True, StringTable.GetString1077 & CStr(recordId))
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10804 & itemDescription & StringTable.SqlText04 & CStr(fields(2)).Replace("'", "''") & StringTable.GetString1094 & StringTable.SqlText05 & accountId & StringTable.SqlText06 & itemId & StringTable.StringAt7344 & parentLink & StringTable.GetString1076 & StringTable.SqlText07 & Replace(accountName, "'", "''") & StringTable.SqlText08 & productCode.Replace("'", "''") & StringTable.StringAt7346 & CStr(fields(0)).Replace("'", "''") & StringTable.StringAt7347 & Replace(parentName, "'", "''") & StringTable.GetString1094 & StringTable.SqlText09 & Replace(itemName, "'", "''") & StringTable.GetString1094 & StringTable.SqlText10 & Replace(itemUnit, "'", "''") & StringTable.SqlText11 & formattedCode.Replace("'", "''") & StringTable.GetString1094 & StringTable.StringAt7352 & unitFlag & StringTable.StringAt7353 & unitName & StringTable.StringEntry10805 & StringTable.SqlText12 & taxType & StringTable.SqlText13 & taxLabel & StringTable.StringEntry10806 & groupCode & StringTable.GetString1094 & StringTable.StringAt7355 & taxMode & StringTable.StringEntry10807 & StringTable.GetString1100 & recordId, True, True, StringTable.DefaultText)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10808 & CStr(ToolModule.GetMon(CStr(fields(4)), False)) & StringTable.StringEntry10809 & CStr(recordId), False, True, StringTable.DefaultText)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10810 & CStr(recordId), False, True, StringTable.DefaultText)
                                            End If
                                            DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.StringEntry10811 & CStr(baseAmount) & StringTable.StringEntry10812 & CStr(baseAmount) & StringTable.StringEntry10813 & CStr(tax2) & StringTable.StringEntry10814 & CStr(tax1) & StringTable.StringEntry10815 & CStr(taxSingle) & StringTable.StringEntry10816 & CStr(extraAmount) & StringTable.StringEntry10817 & CStr(total) & StringTable.StringEntry10818 & CStr(total) & StringTable.StringEntry10819 & CStr(total) & StringTable.GetString1100 & CStr(recordId), True, True, StringTable.DefaultText)
                                            rateId = LookupRate(rateText, CStr(rate))
                                            If rateId > 0 Then
                                                quoteId = DataHelpers.NextId(DataHelpers.Db.connectionString, StringTable.SqlText14, -1)
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.SqlText15 & CStr(quoteId) & StringTable.GetString1076 & BalanceTools.Choice80 & StringTable.GetString1076 & BalanceTools.Choice09 & StringTable.GetString1076 & recordId & StringTable.SqlText16, True, True, StringTable.GetString1077 & CStr(quoteId))
                                                DataHelpers.ExecuteCommand(DataHelpers.Db.connectionString, StringTable.SqlText17 & itemDescription & StringTable.SqlText18 & CStr(fields(2)).Replace("'", "''") & StringTable.GetString1087 & itemId & StringTable.LocalizedText7715 & parentLink & StringTable.StringEntry10820 & StringTable.GetString8581 & rateId & StringTable.SqlText19 & Replace(rateText, "'", "''") & StringTable.LocalizedText7719 & rate & StringTable.GetString8818 & StringTable.SqlText20 & productCode.Replace("'", "''") & StringTable.StringEntry10821 & baseAmount & StringTable.GetString8816 & baseAmount & StringTable.SqlText21 & baseAmount & StringTable.GetString1076 & StringTable.StringEntry10822 & tax1 & StringTable.StringEntry10823 & tax2 & StringTable.StringEntry10824 & taxSingle & StringTable.StringEntry10825 & extraAmount & StringTable.StringEntry10826 & baseAmount & StringTable.StringEntry10827 & baseAmount & StringTable.GetString1076 & StringTable.StringEntry10828 & rate1 & StringTable.StringEntry10829 & rate2 & StringTable.StringEntry10830 & rateSingle & StringTable.StringEntry10831 & unitPrice & StringTable.StringEntry10832 & total & StringTable.GetString1100 & quoteId, True, True, StringTable.DefaultText)
                                            End If

                                            Dim entry(9) As Object
                                            entry(BalanceTools.AccountColumn) = itemDescription
                                            entry(BalanceTools.CategoryColumn) = entry(BalanceTools.AccountColumn)
                                            entry(BalanceTools.Choice55) = fields(2)
                                            entry(BalanceTools.Choice57) = StringTable.DefaultText
                                            entry(BalanceTools.Choice59) = recordId

                                            If ImportModule.RecordValues(ImportModule.ModeIndex) = StringTable.GetString1018 Then
                                                If taxMode = 2 Then
                                                    BalanceTools.WriteAmountLine(accountId, BalanceTools.Choice13, BalanceTools.Choice11, total)
                                                    BalanceTools.WriteAmountLine(itemId, BalanceTools.BackupPrefix, BalanceTools.Choice11, baseAmount)
                                                    If taxType = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, taxSingle)
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, tax1)
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, tax2)
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, extraAmount)
                                                    entry(BalanceTools.Choice56) = accountId
                                                    entry(BalanceTools.Choice53) = itemId
                                                    entry(BalanceTools.AmountColumn) = baseAmount
                                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    If taxType = 2 Then
                                                        If taxSingle > 0 Then
                                                            entry(BalanceTools.Choice53) = ImportModule.SingleTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = taxSingle
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    Else
                                                        If tax1 > 0 Then
                                                            entry(BalanceTools.Choice53) = ImportModule.FirstTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = tax1
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                        If tax2 > 0 Then
                                                            entry(BalanceTools.Choice53) = ImportModule.SecondTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = tax2
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    End If
                                                    If extraAmount > 0 Then
                                                        entry(BalanceTools.Choice53) = ImportModule.ExtraCreditAccount
                                                        entry(BalanceTools.AmountColumn) = extraAmount
                                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    End If
                                                Else
                                                    BalanceTools.WriteAmountLine(accountId, BalanceTools.Choice13, BalanceTools.Choice11, total)
                                                    BalanceTools.WriteAmountLine(itemId, BalanceTools.BackupPrefix, BalanceTools.Choice11, total)
                                                    entry(BalanceTools.Choice56) = accountId
                                                    entry(BalanceTools.Choice53) = itemId
                                                    entry(BalanceTools.AmountColumn) = total
                                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                End If
                                            Else
                                                If taxMode = 2 Then
                                                    BalanceTools.WriteAmountLine(accountId, BalanceTools.Choice13, BalanceTools.Choice11, baseAmount)
                                                    BalanceTools.WriteAmountLine(itemId, BalanceTools.BackupPrefix, BalanceTools.Choice11, baseAmount)
                                                    If taxType = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, taxSingle)
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, taxSingle)
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, tax1)
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, tax2)
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, tax1)
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, tax2)
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, extraAmount)
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraCreditAccount, BalanceTools.BackupPrefix, BalanceTools.Choice11, extraAmount)
                                                    entry(BalanceTools.Choice56) = accountId
                                                    entry(BalanceTools.Choice53) = itemId
                                                    entry(BalanceTools.AmountColumn) = baseAmount
                                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    If taxType = 2 Then
                                                        If taxSingle > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.SingleTaxDebitAccount
                                                            entry(BalanceTools.Choice53) = ImportModule.SingleTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = taxSingle
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    Else
                                                        If tax1 > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.FirstTaxDebitAccount
                                                            entry(BalanceTools.Choice53) = ImportModule.FirstTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = tax1
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                        If tax2 > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.SecondTaxDebitAccount
                                                            entry(BalanceTools.Choice53) = ImportModule.SecondTaxCreditAccount
                                                            entry(BalanceTools.AmountColumn) = tax2
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    End If
                                                    If extraAmount > 0 Then
                                                        entry(BalanceTools.Choice56) = ImportModule.ExtraDebitAccount
                                                        entry(BalanceTools.Choice53) = ImportModule.ExtraCreditAccount
                                                        entry(BalanceTools.AmountColumn) = extraAmount
                                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    End If
                                                Else
                                                    BalanceTools.WriteAmountLine(accountId, BalanceTools.Choice13, BalanceTools.Choice11, baseAmount)
                                                    If taxType = 2 Then
                                                        BalanceTools.WriteAmountLine(ImportModule.SingleTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, taxSingle)
                                                    Else
                                                        BalanceTools.WriteAmountLine(ImportModule.FirstTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, tax1)
                                                        BalanceTools.WriteAmountLine(ImportModule.SecondTaxDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, tax2)
                                                    End If
                                                    BalanceTools.WriteAmountLine(ImportModule.ExtraDebitAccount, BalanceTools.Choice13, BalanceTools.Choice11, extraAmount)
                                                    BalanceTools.WriteAmountLine(itemId, BalanceTools.BackupPrefix, BalanceTools.Choice11, total)
                                                    entry(BalanceTools.Choice56) = accountId
                                                    entry(BalanceTools.Choice53) = itemId
                                                    entry(BalanceTools.AmountColumn) = baseAmount
                                                    BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    If taxType = 2 Then
                                                        If taxSingle > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.SingleTaxDebitAccount
                                                            entry(BalanceTools.AmountColumn) = taxSingle
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    Else
                                                        If tax1 > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.FirstTaxDebitAccount
                                                            entry(BalanceTools.AmountColumn) = tax1
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                        If tax2 > 0 Then
                                                            entry(BalanceTools.Choice56) = ImportModule.SecondTaxDebitAccount
                                                            entry(BalanceTools.AmountColumn) = tax2
                                                            BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                        End If
                                                    End If
                                                    If extraAmount > 0 Then
                                                        entry(BalanceTools.Choice56) = ImportModule.ExtraDebitAccount
                                                        entry(BalanceTools.AmountColumn) = extraAmount
                                                        BalanceTools.WriteRecord(entry, False, BalanceTools.Choice74)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Catch
                                End Try
                                AppHost.Progress.StepIt()
                            Next
                        End If
                        AppHost.Progress.Close()

                    End If
                    If ChkRecordFromHere.Checked Then
                        If Not rdb2.Checked Then
                            ProcessGridRows(y, z)
                        Else
                            pnlOptions.Visible = False
                            dgvItems.Focus()
                        End If
                    Else
                        MsgBox(StringTable.StringEntry10833, vbOKOnly)
                    End If

                End If
            Catch
                MsgBox(Err.Description, vbOKOnly)
            End Try
        End Sub

    End Class
End Namespace
