Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class DataEntryForm
    Inherits System.Windows.Forms.Form

    Private Sub PostCheckedRows(sender As Object, e As System.EventArgs)
        Dim selectedCount As Integer = 0
        Dim selectedNames As String = StringTable.Blank
        For i As Integer = 0 To ItemsGrid.RowCount - 1
            If ItemsGrid(SelectColumn.Name, i).Value = True Then
                selectedCount += 1
                selectedNames += IIf(selectedNames <> StringTable.Blank, StringTable.GetString1076, StringTable.Blank) & ItemsGrid(DescriptionColumn.Name, i).Value.ToString.Trim
            End If
        Next
        If MsgBox(StringTable.ConfirmCountPrefix & selectedCount & StringTable.GetString8794 & selectedNames & StringTable.GetString8795, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            If MsgBox(StringTable.GetString8796, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    If IsDirty = False Then
                        CurrentId = DataHelpers.GetNewId(DataHelpers.Db.connectionString, _documentCode, -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3705 & _documentCode & StringTable.StringAt7341 & CurrentId & StringTable.GetString1076 & _currentUser & StringTable.GetString1076 & _viewMode & StringTable.StringAt7342 & Replace(Textbox1.Text.Trim, "'", "''") & StringTable.GetString1129, True, True, StringTable.GetString1077 & CurrentId)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268 & _documentCode & StringTable.StringAt7343 & DatePicker1.SetDateInSaveFormat & StringTable.HeaderSqlPart1 & _comboIndex & StringTable.HeaderSqlPart2 & RecordId & StringTable.StringAt7345 & Replace(TextBox3.Text, "'", "''") & StringTable.HeaderSqlPart3 & Replace(GetQuantityTextbox.Text, "'", "''") & StringTable.GetString1107 & CurrentId, False, True, StringTable.Blank)
                        IsDirty = True
                    End If
                    Dim masterCommand As System.Data.OleDb.OleDbCommand = Nothing
                    Dim detailCommand As System.Data.OleDb.OleDbCommand = Nothing
                    Dim masterReader, detailReader As System.Data.OleDb.OleDbDataReader
                    Dim taxA, taxB, tax2, discountAmount, rateA, rateB, rate2, discountRate As Double
                    For i As Integer = 0 To ItemsGrid.RowCount - 1
                        '勾選
                        If ItemsGrid(SelectColumn.Name, i).Value = True Then
                            LockLevel = ItemsGrid(ActionColumn.Name, i).Value
                            '-------------主檔---------------
                            masterCommand = New OleDb.OleDbCommand(StringTable.GetString8797 & LockLevel, DataHelpers.Db.connectionString)
                            masterReader = masterCommand.ExecuteReader
                            masterReader.Read()
                            If masterReader.HasRows Then
                                If selectedCount = 1 Then
                                    Textbox5.Text = masterReader(StringTable.CachedText1306).ToString.Trim
                                    DocumentDateBox.Text = DateHelper.YyyyMmDdToDisplay(masterReader(StringTable.CachedString723).ToString)
                                End If
                                '帶入主檔預設值
                                Try
                                    If DefaultDatePicker.IsBlankDate(StringTable.Blank, False) Then
                                        DefaultDatePicker.SetDateInShowFormat(masterReader(StringTable.Text6784), False)
                                    End If
                                    If Textbox4.Text.Trim = StringTable.Blank Then Textbox4.Text = masterReader(StringTable.StringAt6474)
                                    If DefaultValueBox1.Text.Trim = StringTable.Blank Then DefaultValueBox1.Text = masterReader(StringTable.LocalizedText7596)
                                    If DefaultValueBox2.Text.Trim = StringTable.Blank Then DefaultValueBox2.Text = masterReader(StringTable.LocalizedText7597)
                                    If GetTextbox6.Value = 0 Then GetTextbox6.Text = masterReader(StringTable.LocalizedText7598)
                                Catch ex As Exception
                                End Try
                                '-------------帶入greenDB欄位資料 or 店名欄位資料 (舊版,已不適用)
                                If ImportModule.RecordValues(ImportModule.SourceOptionIndex) = StringTable.GetString1018 Then
                                    ''g帳-用主檔dbD_ssid 帶DataGridView對應的各格
                                    detailCommand = New OleDb.OleDbCommand(StringTable.StringAt7187 & IIf(CurrentMode = AdminRole, BalanceTools.Choice78, BalanceTools.Choice79) & StringTable.StringAt7263 & LockLevel, DataHelpers.Db.connectionString)
                                    detailReader = detailCommand.ExecuteReader
                                    While detailReader.Read
                                        Try
                                            '處理有無稅2個金額
                                            If TaxModeCombo.SelectedIndex = 2 Then
                                                '有稅2
                                                rate2 = detailReader(StringTable.GetStringSlot2502)
                                                tax2 = Math.Round(detailReader(StringTable.CachedText6101) * rate2 / 100, 2)   '稅金
                                                rateA = 0
                                                taxA = 0
                                                rateB = 0
                                                taxB = 0
                                            Else
                                                ''有稅1 or 無稅
                                                rate2 = 0
                                                tax2 = 0
                                                rateA = Math.Round(detailReader(StringTable.GetStringSlot2502) / 2, 2)
                                                taxA = Math.Round(detailReader(StringTable.CachedText6101) * rateA / 100, 2)  '稅金
                                                rateB = Math.Round(detailReader(StringTable.GetStringSlot2502) / 2, 2)
                                                taxB = Math.Round(detailReader(StringTable.CachedText6101) * rateB / 100, 2)  '稅金
                                            End If
                                            '折扣金額
                                            discountRate = detailReader(StringTable.GetStringSlot2474)
                                            discountAmount = Math.Round(detailReader(StringTable.CachedText6101) * discountRate / 100, 2)  '稅金
                                            NextSequence = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString8798 & _cycle & StringTable.StringAt7263 & CurrentId & StringTable.GetString8799 & detailReader(StringTable.RowKeyField), True)
                                            If NextSequence = 0 Then
                                                NextSequence = DataHelpers.GetNewId(DataHelpers.Db.connectionString, StringTable.NewIdSql, -1)
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertDetailSql & NextSequence & StringTable.GetString1076 & _cycle & StringTable.GetString1076 & _endMonth & StringTable.GetString1076 & CurrentId & StringTable.InsertDetailSqlEnd, True, True, StringTable.GetString1077 & NextSequence)
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertItemSql & masterReader(StringTable.CachedString723).ToString & StringTable.InsertItemSqlPart2 & masterReader(StringTable.CachedText1306).ToString.Replace("'", "''") & StringTable.GetString1087 & masterReader(StringTable.LazyString2009) & StringTable.GetString8800 & StringTable.GetString8581 & detailReader(StringTable.RowKeyField) & StringTable.InsertItemSqlPart3 & detailReader(StringTable.CachedText6064).ToString.Trim.Replace("'", "''") & StringTable.InsertItemSqlPart4 & detailReader(StringTable.ItemNameField).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.LocalizedText7717 & detailReader(StringTable.CachedText6071).ToString.Replace("'", "''") & StringTable.LocalizedText7719 & detailReader(StringTable.GetStringSlot2502) & StringTable.GetString1076 & StringTable.InsertItemSqlPart5 & detailReader(StringTable.UnitField).ToString.Replace("'", "''") & StringTable.GetString8801 & StringTable.GetString8802 & StringTable.InsertItemSqlPart6 & rateB & StringTable.InsertItemSqlPart7 & rateA & StringTable.InsertItemSqlPart8 & rate2 & StringTable.LocalizedText7722 & discountRate & StringTable.GetString1076 & StringTable.GetString8803 & StringTable.GetString1100 & NextSequence, True, True, StringTable.Blank)
                                            End If
                                            '有稅1 or 無稅 CC_racket_buy_se -> 原有資料
                                            '                      racket_buy_s -> 原有資料
                                            '全部都寫 avg_price=全部
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8804 & detailReader(StringTable.GetString3955) & StringTable.SqlSeparatorPart & detailReader(StringTable.GetStringSlot2462) & StringTable.GetString8805 & detailReader(StringTable.GetStringSlot2463) & StringTable.GetString1076 & StringTable.GetString8806 & detailReader(StringTable.CachedText6101) & StringTable.GetString8807 & taxB & StringTable.GetString8808 & taxA & StringTable.GetString8809 & tax2 & StringTable.GetString8810 & discountAmount & StringTable.GetString8811 & detailReader(StringTable.CachedText6101) & StringTable.GetString8812 & detailReader(StringTable.CachedText6101) + tax2 + taxA + taxB + discountAmount & StringTable.GetString1100 & NextSequence, True, True, StringTable.Blank)
                                            '有稅1 or 無稅
                                            '增加refPrice
                                            If CurrentMode = AdminRole Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8813 & detailReader(StringTable.StringAt7097) & StringTable.GetString1121 & NextSequence, False, True, StringTable.Blank)
                                            End If
                                            '-------------
                                            If (ImportModule.RecordValues(ImportModule.SummarySyncIndex) <> StringTable.GetString1018 And CurrentMode = ModeSummary) Or (ImportModule.RecordValues(ImportModule.AdminSyncIndex) <> StringTable.GetString1018 And CurrentMode = AdminRole) Then
                                                ImportModule.ApplyAdjustment(detailReader(StringTable.GetStringSlot2440), detailReader(StringTable.GetString8814), BalanceTools.Choice11, _endMonth, Nothing)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End While
                                    DataHelpers.CloseReader(detailCommand, detailReader, Nothing)
                                    detailCommand = New OleDb.OleDbCommand(StringTable.StringAt7187 & _cycle & StringTable.StringAt7263 & CurrentId, DataHelpers.Db.connectionString)
                                    detailReader = detailCommand.ExecuteReader
                                    While detailReader.Read
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8815 & detailReader(StringTable.GetStringSlot2463) / detailReader(StringTable.GetString3955) & StringTable.GetString8816 & detailReader(StringTable.GetStringSlot2463) / detailReader(StringTable.GetString3955) & StringTable.GetString1100 & detailReader(StringTable.KeyField), True, True, StringTable.Blank)
                                    End While
                                    DataHelpers.CloseReader(detailCommand, detailReader, Nothing)
                                Else
                                    ''g帳-寫racket_see_se or racket_buy_se
                                    detailCommand = New OleDb.OleDbCommand(StringTable.StringAt7187 & IIf(CurrentMode = AdminRole, BalanceTools.Choice78, BalanceTools.Choice79) & StringTable.StringAt7263 & LockLevel, DataHelpers.Db.connectionString)
                                    detailReader = detailCommand.ExecuteReader
                                    While detailReader.Read
                                        Try
                                            '處理有無稅2個金額
                                            If TaxModeCombo.SelectedIndex = 2 Then
                                                '有稅2
                                                rate2 = detailReader(StringTable.GetStringSlot2502)
                                                tax2 = Math.Round(detailReader(StringTable.CachedText6101) * rate2 / 100, 2)   '稅金
                                                rateA = 0
                                                taxA = 0
                                                rateB = 0
                                                taxB = 0
                                            Else
                                                ''有稅1 or 無稅
                                                rate2 = 0
                                                tax2 = 0
                                                rateA = Math.Round(detailReader(StringTable.GetStringSlot2502) / 2, 2)
                                                taxA = Math.Round(detailReader(StringTable.CachedText6101) * rateA / 100, 2)  '稅金
                                                rateB = Math.Round(detailReader(StringTable.GetStringSlot2502) / 2, 2)
                                                taxB = Math.Round(detailReader(StringTable.CachedText6101) * rateB / 100, 2)  '稅金
                                            End If
                                            '折扣金額
                                            discountRate = detailReader(StringTable.GetStringSlot2474)
                                            discountAmount = Math.Round(detailReader(StringTable.CachedText6101) * discountRate / 100, 2)  '稅金
                                            NextSequence = DataHelpers.GetNewId(DataHelpers.Db.connectionString, StringTable.NewIdSql, -1)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertDetailSql & NextSequence & StringTable.GetString1076 & _cycle & StringTable.GetString1076 & _endMonth & StringTable.GetString1076 & CurrentId & StringTable.InsertDetailSqlEnd, True, True, StringTable.GetString1077 & NextSequence)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.InsertItemSql & masterReader(StringTable.CachedString723).ToString & StringTable.InsertItemSqlPart2 & masterReader(StringTable.CachedText1306).ToString.Replace("'", "''") & StringTable.GetString1087 & masterReader(StringTable.LazyString2009) & StringTable.GetString8800 & StringTable.GetString8581 & detailReader(StringTable.RowKeyField) & StringTable.InsertItemSqlPart3 & detailReader(StringTable.CachedText6064).ToString.Trim.Replace("'", "''") & StringTable.InsertItemSqlPart4 & detailReader(StringTable.ItemNameField).ToString.Replace("'", "''") & StringTable.GetString1094 & StringTable.LocalizedText7717 & detailReader(StringTable.CachedText6071).ToString.Replace("'", "''") & StringTable.LocalizedText7719 & detailReader(StringTable.GetStringSlot2502) & StringTable.GetString1076 & StringTable.InsertItemSqlPart5 & detailReader(StringTable.UnitField).ToString.Replace("'", "''") & StringTable.InsertItemSqlPart9 & detailReader(StringTable.GetString3955) & StringTable.SqlSeparatorPart & detailReader(StringTable.GetStringSlot2462) & StringTable.InsertItemSqlPart10 & detailReader(StringTable.GetStringSlot2463) & StringTable.GetString1076 & StringTable.GetString8817 & detailReader(StringTable.CachedText6101) & StringTable.GetString8818 & StringTable.InsertItemSqlPart6 & rateB & StringTable.InsertItemSqlPart7 & rateA & StringTable.InsertItemSqlPart8 & rate2 & StringTable.LocalizedText7722 & discountRate & StringTable.GetString8819 & taxB & StringTable.GetString1076 & StringTable.GetString8820 & taxA & StringTable.InsertItemSqlPart11 & tax2 & StringTable.LocalizedText7723 & discountAmount & StringTable.GetString8816 & detailReader(StringTable.GetStringSlot2462) & StringTable.InsertItemSqlPart12 & detailReader(StringTable.CachedText6101) & StringTable.InsertItemSqlPart13 & detailReader(StringTable.CachedText6101) + tax2 + taxA + taxB + discountAmount & StringTable.GetString8821 & StringTable.GetString1100 & NextSequence, True, True, StringTable.Blank)
                                            Dim showDate As String = mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(masterReader(StringTable.CachedString723).ToString)
                                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.LocalizedText7736 & masterReader(StringTable.CachedText1306).ToString.Replace("'", "''") & StringTable.GetString8822 & Mid(showDate, 1, 6) & Mid(showDate, 9, 2) & StringTable.GetString1107 & NextSequence, False, True, StringTable.Blank)
                                            '有稅1 or 無稅
                                            '增加refPrice
                                            If CurrentMode = AdminRole Then
                                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8813 & detailReader(StringTable.StringAt7097) & StringTable.GetString1121 & NextSequence, False, True, StringTable.Blank)
                                            End If
                                            '-------------
                                            If (ImportModule.RecordValues(ImportModule.SummarySyncIndex) <> StringTable.GetString1018 And CurrentMode = ModeSummary) Or (ImportModule.RecordValues(ImportModule.AdminSyncIndex) <> StringTable.GetString1018 And CurrentMode = AdminRole) Then
                                                ImportModule.ApplyAdjustment(detailReader(StringTable.GetStringSlot2440), detailReader(StringTable.GetString8814), BalanceTools.Choice11, _endMonth, Nothing)
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End While
                                    DataHelpers.CloseReader(detailCommand, detailReader, Nothing)
                                End If

                            End If
                            DataHelpers.CloseReader(masterCommand, masterReader, Nothing)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString8823 & Replace(Textbox1.Text.Trim, "'", "''") & StringTable.GetString8824 & CurrentId & StringTable.GetString1100 & LockLevel, True, True, StringTable.Blank)
                        End If
                    Next
                Catch ex As Exception
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                End Try
                LoadRecords()
                SetControlsEnabled(False)
                EditButton.Visible = False
                RecalculateTotals()
                HideSearchPanel(sender, e)
            End If
        End If
    End Sub
End Class
End Namespace
