Imports App.Forms
Imports Localization

Namespace App
    Partial Public Class DataEntryForm
        Inherits Form

        Private Sub RunButtonClick(sender As Object, e As EventArgs)
            'func描述：erp檢查與程式和工檢的欄位資料是否一致
            Dim ln_row, ln_idx, ln_ErrRows As Integer
            Dim ld_F1_ADJM_BM_TOTAMT As Double = 0
            Try
                ln_row = 0
                ln_idx = 0
                ln_ErrRows = 0
                Dim ld_F1_ADJM_BM_TAXAMT, ld_F1_ADJM_BM_TOTNET, ld_F1_ADJM_BM_REQ, ld_F1_ADJM_BM_FREIGHT, ld_F1_ADJM_BM_INSTALLMENT, ld_F1_ADJM_BM_TELFEE As Double
                Dim li_InType As Integer = 0
                Dim ls_SaleAdjust As String = StringTable.BaseText()
                Dim ls_BM_CUSNO As String = StringTable.BaseText()

                If Not _columnsReordered Then
                    Forms2.MainForm.ProgressDialog.ProgressBar.Maximum = DataGrid1.RowCount
                    Forms2.MainForm.ProgressDialog.ProgressBar.Value = 0
                    Forms2.MainForm.ProgressDialog.ProgressBar.Step = 1
                    Forms2.MainForm.ProgressDialog.SetMessage(StringTable.BaseText())
                End If

                If GetButton04.Text = StringTable.GetString5851() Then
                    GetButton04.Text = StringTable.GetString8869()
                    If _columnsReordered Then
                        RefreshGrid(-1)
                    Else
                        For ln_idx = 0 To DataGrid1.RowCount - 1
                            DataGrid1.Rows(ln_idx).Visible = True
                            Forms2.MainForm.ProgressDialog.PerformStep()
                        Next
                        Forms2.MainForm.ProgressDialog.Close()
                    End If
                Else
                    If GetRadioButton13.Checked Then GetButton04.Text = StringTable.GetString5851()
                    Dim ln_ADJM_Count As Integer = 0
                    Dim ln_ADJO_Count As Integer = 0
                    Dim ln_ADJD_Count As Integer = 0
                    Dim ln_ADJD_Count_Util As Integer = 0
                    Dim ln_ADJD_Count_Book As Integer = 0
                    Dim ln_ADJM_DataOut_Count As Integer = 0
                    Dim ln_ADJD_DataOut_Count As Integer = 0
                    Dim ln_ADJD_Missing_Count As Integer = 0
                    Dim ld_Tmp_BookAmt(4) As Double
                    Dim myCommand As OleDb.OleDbCommand
                    Dim myReader As OleDb.OleDbDataReader
                    Dim myConnection As OleDb.OleDbConnection
                    If _columnsReordered Then
                        Do Until ln_row > DataGrid1.RowCount - 1
                            If GetRadioButton13.Checked Or DataGrid1(GetCheckBoxColumn1.Name, ln_row).Value = True Then
                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.BaseText()
                                ld_Tmp_BookAmt = New Double(4) {}
                                ld_F1_ADJM_BM_TOTAMT = 0
                                DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & _documentCode & StringTable.GetString1046() & DataGrid1(GetColumn35.Name, ln_row).Value, DataHelpers.Db.connectionString)
                                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                                Do While DataHelpers.Db.reader.Read()    '逐筆掃描
                                    ld_F1_ADJM_BM_TOTAMT = 0
                                    ld_F1_ADJM_BM_TAXAMT = 0
                                    ld_F1_ADJM_BM_TOTNET = 0
                                    ld_F1_ADJM_BM_REQ = 0
                                    ld_F1_ADJM_BM_FREIGHT = 0
                                    ld_F1_ADJM_BM_INSTALLMENT = 0
                                    ld_F1_ADJM_BM_TELFEE = 0
                                    Dim ls_ADJM_ADJO_NUM, ls_ADJM_ADJO_NUM_1 As String
                                    Try
                                        ls_BM_CUSNO = DataHelpers.Db.reader(StringTable.StringAt7202()).ToString().Trim()
                                        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                                            If DataHelpers.Db.reader(StringTable.GetStringSlot2370()) = StringTable.CachedText1437() Then
                                                _cycle = CInt(BalanceTools.Choice88)
                                                li_InType = CInt(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8870() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                ls_SaleAdjust = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8871() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                            Else
                                                _cycle = CInt(BalanceTools.Choice89)
                                                If DataHelpers.Db.reader(StringTable.GetStringSlot2370()) = StringTable.CachedText1434() Then
                                                    li_InType = 1
                                                    ls_SaleAdjust = CStr(IIf(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8872() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True) > 0, StringTable.DecodedText3103(), StringTable.OptionText1()))
                                                Else
                                                    li_InType = CInt(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8873() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                    ls_SaleAdjust = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8874() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                End If
                                            End If
                                        Else
                                            If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 Then ls_BM_CUSNO = DataHelpers.Db.reader(StringTable.LocalizedText7613()).ToString().Trim()
                                            li_InType = CInt(DataHelpers.Db.reader(StringTable.GetStringSlot2366()).ToString().Trim())
                                            ls_SaleAdjust = DataHelpers.Db.reader(StringTable.GetStringSlot2368()).ToString().Trim()
                                        End If
                                        myCommand = New OleDb.OleDbCommand(StringTable.StringAt7187() & CStr(_cycle) & StringTable.StringAt7263() & DataHelpers.Db.reader(StringTable.KeyText1()), DataHelpers.Db.connectionString)
                                        myReader = myCommand.ExecuteReader()
                                        Do While myReader.Read()
                                            Try
                                                ld_F1_ADJM_BM_TOTAMT = ld_F1_ADJM_BM_TOTAMT + (myReader(StringTable.GetStringSlot2460()) + myReader(StringTable.GetStringSlot2464()) + myReader(StringTable.GetStringSlot2465()))
                                                ld_F1_ADJM_BM_TAXAMT = ld_F1_ADJM_BM_TAXAMT + (myReader(StringTable.GetStringSlot2464()) + myReader(StringTable.GetStringSlot2465()))
                                                ld_F1_ADJM_BM_TOTNET = ld_F1_ADJM_BM_TOTNET + myReader(StringTable.GetStringSlot2460())
                                                ld_F1_ADJM_BM_REQ = ld_F1_ADJM_BM_REQ + myReader(StringTable.FieldText1())
                                                ld_F1_ADJM_BM_FREIGHT = ld_F1_ADJM_BM_FREIGHT + myReader(StringTable.FieldText2())
                                                ld_F1_ADJM_BM_INSTALLMENT = ld_F1_ADJM_BM_INSTALLMENT + myReader(StringTable.FieldText3())
                                                ld_F1_ADJM_BM_TELFEE = ld_F1_ADJM_BM_TELFEE + myReader(StringTable.GetStringSlot2476())
                                                If CurrentMode = AdminRole And DataHelpers.Db.reader(StringTable.StringAt6520()).ToString() <> StringTable.GetString1018() Then
                                                    If myReader(StringTable.GetCachedString7823()) = 1 Or myReader(StringTable.GetCachedString7823()) = 2 Or myReader(StringTable.GetCachedString7823()) = 3 Or myReader(StringTable.GetCachedString7823()) = 4 Then
                                                        ld_Tmp_BookAmt(1) += myReader(StringTable.FieldText3())
                                                        ld_Tmp_BookAmt(2) += myReader(StringTable.FieldText2())
                                                        ld_Tmp_BookAmt(3) += myReader(StringTable.FieldText1())
                                                        ld_Tmp_BookAmt(4) += myReader(StringTable.GetStringSlot2476())
                                                        Try
                                                            ld_Tmp_BookAmt(4) += myReader(StringTable.GetString8875())
                                                        Catch ex As Exception
                                                        End Try
                                                    End If
                                                ElseIf CurrentMode = ModeSummary Then
                                                    ld_Tmp_BookAmt(1) += myReader(StringTable.SummaryText1())
                                                    ld_Tmp_BookAmt(2) += myReader(StringTable.SummaryText2())
                                                    ld_Tmp_BookAmt(3) += myReader(StringTable.SummaryText3())
                                                End If
                                            Catch ex As Exception
                                            End Try
                                        Loop
                                        myConnection = Nothing
                                        DataHelpers.CloseReader(myCommand, myReader, myConnection)
                                        Try
                                            For ln_idx = 1 To 5
                                                If DataHelpers.Db.reader(StringTable.PrefixText1() & CStr(ln_idx)) <> 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2491() & CStr(ln_idx)) > 0 Then
                                                    ld_F1_ADJM_BM_INSTALLMENT = ld_F1_ADJM_BM_INSTALLMENT + DataHelpers.Db.reader(StringTable.PrefixText2() & CStr(ln_idx))
                                                    ld_F1_ADJM_BM_REQ = ld_F1_ADJM_BM_REQ + DataHelpers.Db.reader(StringTable.PrefixText3() & CStr(ln_idx))
                                                    ld_F1_ADJM_BM_FREIGHT = ld_F1_ADJM_BM_FREIGHT + DataHelpers.Db.reader(StringTable.PrefixText4() & CStr(ln_idx))
                                                End If
                                            Next
                                        Catch ex As Exception
                                        End Try
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If _viewMode = 1 Or Val(DataHelpers.Db.reader(StringTable.LocalizedText7601()).ToString()) = 0 Then
                                            If DataHelpers.Db.reader(StringTable.StringAt6445()) = Math.Round(ld_F1_ADJM_BM_TOTAMT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2464()) = Math.Round(ld_F1_ADJM_BM_TAXAMT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2501()) = Math.Round(ld_F1_ADJM_BM_TOTNET, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText1()) = Math.Round(ld_F1_ADJM_BM_REQ, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText2()) = Math.Round(ld_F1_ADJM_BM_FREIGHT, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText3()) = Math.Round(ld_F1_ADJM_BM_INSTALLMENT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2476()) = Math.Round(ld_F1_ADJM_BM_TELFEE, 2) Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                            Else
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8876()
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If CurrentMode = AdminRole Then
                                            ls_ADJM_ADJO_NUM = CStr(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.QueryText1() & DataHelpers.Db.reader(StringTable.CachedString784()), True))
                                            If li_InType = 8 Or li_InType = 10 Then
                                                If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            Else
                                                If (li_InType = 3 Or li_InType = 4) And DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And ls_ADJM_ADJO_NUM <> DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And ls_ADJM_ADJO_NUM = DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            End If
                                            If DataHelpers.Db.reader(StringTable.StringAt6520()).ToString() <> StringTable.GetString1018() Then
                                                If Math.Round(ld_Tmp_BookAmt(1), 2) <> DataHelpers.Db.reader(StringTable.TotalText1()) Or
                                                   Math.Round(ld_Tmp_BookAmt(2), 2) <> DataHelpers.Db.reader(StringTable.TotalText2()) Or
                                                   Math.Round(ld_Tmp_BookAmt(3), 2) <> DataHelpers.Db.reader(StringTable.TotalText3()) Or
                                                   Math.Round(ld_Tmp_BookAmt(4), 2) <> DataHelpers.Db.reader(StringTable.TotalText4()) Then
                                                    DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8878()
                                                Else
                                                    DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                                End If
                                            End If
                                        Else
                                            If li_InType = 8 Then
                                                If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            Else
                                                If (li_InType = 3 Or li_InType = 4) And DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And DataHelpers.SettingsStore(DataHelpers.CurrentKey) <> DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And DataHelpers.SettingsStore(DataHelpers.CurrentKey) = DataHelpers.Db.reader(StringTable.GetStringSlot2417()) And Not (li_InType = 3) And Not (li_InType = 4) Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            End If
                                            If Math.Round(ld_Tmp_BookAmt(1), 2) <> DataHelpers.Db.reader(StringTable.SummaryText1()) Or
                                               Math.Round(ld_Tmp_BookAmt(2), 2) <> DataHelpers.Db.reader(StringTable.SummaryText2()) Or
                                               Math.Round(ld_Tmp_BookAmt(3), 2) <> DataHelpers.Db.reader(StringTable.SummaryText3()) Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8879()
                                            Else
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If ls_BM_CUSNO <> StringTable.BaseText() And Not (ls_BM_CUSNO.Length = 15) Then
                                            DataGrid1(GetTextColumn23.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8880()
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If li_InType = 1 Or li_InType = 4 Or li_InType = 8 Then
                                            ls_ADJM_ADJO_NUM_1 = CStr(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8881() & DataHelpers.Db.reader(StringTable.CachedString784()), True))
                                            If ls_ADJM_ADJO_NUM_1 = StringTable.GetString8882() Or DataHelpers.Db.reader(StringTable.GetStringSlot2431()).ToString().Trim() = StringTable.GetString8882() Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8883() & ls_SaleAdjust & StringTable.GetString1059()
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If ls_SaleAdjust = StringTable.OptionText1() And ls_BM_CUSNO = StringTable.BaseText() Or
                                           (ls_SaleAdjust = StringTable.OptionText2() Or ls_SaleAdjust = StringTable.DecodedText3103()) And ls_BM_CUSNO <> StringTable.BaseText() Or
                                           (ls_SaleAdjust = StringTable.GetStringSlot2372() Or ls_SaleAdjust = StringTable.GetStringSlot2373()) And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT + ld_F1_ADJM_BM_INSTALLMENT + ld_F1_ADJM_BM_TELFEE > 0 Then
                                            DataGrid1(GetTextColumn17.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8884()
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If DataHelpers.Db.reader(StringTable.GetStringSlot2395()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn21.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8885()
                                            ln_ADJM_DataOut_Count += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedString723()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8886()
                                            ln_ADJD_DataOut_Count += 1
                                        ElseIf Not DateHelper.IsDateInRange(mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.CachedString723()).ToString()), StringTable.GetString1070() & CStr(DataHelpers.RunCounter), StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8887()
                                            ln_ADJD_DataOut_Count += 1
                                        Else
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.White
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedString784()) = 0 Or DataHelpers.Db.reader(StringTable.FieldText4()) = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn222.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8888()
                                            ln_ADJD_Count += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedText1315()) = 0 Or DataHelpers.Db.reader(StringTable.GetStringSlot2636()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8889()
                                            ln_ADJO_Count += 1
                                        End If
                                        If li_InType = 1 And DataHelpers.Db.reader(StringTable.GetStringSlot2417()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn24.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8890()
                                            ln_ADJD_Missing_Count += 1
                                        End If
                                        If li_InType = 0 Or li_InType = 2 And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT + ld_F1_ADJM_BM_INSTALLMENT + ld_F1_ADJM_BM_TELFEE > 0 Then
                                            DataGrid1(GetTextColumn18.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8891()
                                            ln_ADJD_Count_Book += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And ld_F1_ADJM_BM_INSTALLMENT > 0 Or DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT > 0 Then
                                            DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8892()
                                            ln_ADJO_Count += 1
                                        End If
                                        If ls_SaleAdjust.Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn17.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8893()
                                            ln_ADJM_DataOut_Count += 1
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                Loop
                                myConnection = Nothing
                                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, myConnection)
                                Forms2.MainForm.ProgressDialog.PerformStep()
                                UpdateControlStates()
                                Try
                                    If ld_F1_ADJM_BM_TOTAMT = 0 Then
                                        DataGrid1(GetTextColumn21.Name, ln_row).Style.BackColor = Color.Red
                                        DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8894()
                                    End If
                                Catch ex As Exception
                                    MsgBox(Err.Description)
                                End Try
                                Try
                                    If DataGrid1(GetColumn54.Name, ln_row).Value.ToString().Length > 0 Then
                                        If GetRadioButton13.Checked Then
                                            If DataGrid1(GetColumn54.Name, ln_row).Value.ToString().Substring(0, 1) = StringTable.GetString1018() Then
                                                ln_row += 1
                                            Else
                                                DataGrid1.Rows.RemoveAt(ln_row)
                                            End If
                                        Else
                                            ln_row += 1
                                        End If
                                        ln_ErrRows += 1
                                    Else
                                        DataGrid1.Rows.RemoveAt(ln_row)
                                    End If
                                Catch ex As Exception
                                    DataGrid1.Rows.RemoveAt(ln_row)
                                End Try
                            Else
                                ln_row += 1
                            End If
                        Loop
                        Forms2.MainForm.ProgressDialog.Close()
                    Else
                        For ln_row = 0 To DataGrid1.RowCount - 1
                            If GetRadioButton13.Checked Or DataGrid1(GetCheckBoxColumn1.Name, ln_row).Value = True Then
                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.BaseText()
                                ld_Tmp_BookAmt = New Double(4) {}
                                ld_F1_ADJM_BM_TOTAMT = 0
                                DataHelpers.Db.command = New OleDb.OleDbCommand(StringTable.GetCachedString2947() & _documentCode & StringTable.GetString1046() & DataGrid1(GetColumn35.Name, ln_row).Value, DataHelpers.Db.connectionString)
                                DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader()
                                Do While DataHelpers.Db.reader.Read()    '逐筆掃描
                                    ld_F1_ADJM_BM_TOTAMT = 0
                                    ld_F1_ADJM_BM_TAXAMT = 0
                                    ld_F1_ADJM_BM_TOTNET = 0
                                    ld_F1_ADJM_BM_REQ = 0
                                    ld_F1_ADJM_BM_FREIGHT = 0
                                    ld_F1_ADJM_BM_INSTALLMENT = 0
                                    ld_F1_ADJM_BM_TELFEE = 0
                                    Dim ls_ADJM_ADJO_NUM, ls_ADJM_ADJO_NUM_1 As String
                                    Try
                                        ls_BM_CUSNO = DataHelpers.Db.reader(StringTable.StringAt7202()).ToString().Trim()
                                        If CurrentMode = CategoryTransfer Or CurrentMode = CategoryExpense Then
                                            If DataHelpers.Db.reader(StringTable.GetStringSlot2370()) = StringTable.CachedText1437() Then
                                                _cycle = CInt(BalanceTools.Choice88)
                                                li_InType = CInt(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8870() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                ls_SaleAdjust = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8871() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                            Else
                                                _cycle = CInt(BalanceTools.Choice89)
                                                If DataHelpers.Db.reader(StringTable.GetStringSlot2370()) = StringTable.CachedText1434() Then
                                                    li_InType = 1
                                                    ls_SaleAdjust = CStr(IIf(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8872() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True) > 0, StringTable.DecodedText3103(), StringTable.OptionText1()))
                                                Else
                                                    li_InType = CInt(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8873() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                    ls_SaleAdjust = CStr(DataHelpers.QueryScalar(DataHelpers.Db.connectionString, StringTable.GetString8874() & DataHelpers.Db.reader(StringTable.GetStringSlot2366()), True))
                                                End If
                                            End If
                                        Else
                                            If DataHelpers.Db.reader(StringTable.StringAt6533()) > 0 Then ls_BM_CUSNO = DataHelpers.Db.reader(StringTable.LocalizedText7613()).ToString().Trim()
                                            li_InType = CInt(DataHelpers.Db.reader(StringTable.GetStringSlot2366()).ToString().Trim())
                                            ls_SaleAdjust = DataHelpers.Db.reader(StringTable.GetStringSlot2368()).ToString().Trim()
                                        End If
                                        Dim myCommand2 As New OleDb.OleDbCommand(StringTable.StringAt7187() & CStr(_cycle) & StringTable.StringAt7263() & DataHelpers.Db.reader(StringTable.KeyText1()), DataHelpers.Db.connectionString)
                                        Dim myReader2 As OleDb.OleDbDataReader = myCommand2.ExecuteReader()
                                        Do While myReader2.Read()
                                            Try
                                                ld_F1_ADJM_BM_TOTAMT = ld_F1_ADJM_BM_TOTAMT + (myReader2(StringTable.GetStringSlot2460()) + myReader2(StringTable.GetStringSlot2464()) + myReader2(StringTable.GetStringSlot2465()))
                                                ld_F1_ADJM_BM_TAXAMT = ld_F1_ADJM_BM_TAXAMT + (myReader2(StringTable.GetStringSlot2464()) + myReader2(StringTable.GetStringSlot2465()))
                                                ld_F1_ADJM_BM_TOTNET = ld_F1_ADJM_BM_TOTNET + myReader2(StringTable.GetStringSlot2460())
                                                ld_F1_ADJM_BM_REQ = ld_F1_ADJM_BM_REQ + myReader2(StringTable.FieldText1())
                                                ld_F1_ADJM_BM_FREIGHT = ld_F1_ADJM_BM_FREIGHT + myReader2(StringTable.FieldText2())
                                                ld_F1_ADJM_BM_INSTALLMENT = ld_F1_ADJM_BM_INSTALLMENT + myReader2(StringTable.FieldText3())
                                                ld_F1_ADJM_BM_TELFEE = ld_F1_ADJM_BM_TELFEE + myReader2(StringTable.GetStringSlot2476())
                                                If CurrentMode = AdminRole And DataHelpers.Db.reader(StringTable.StringAt6520()).ToString() <> StringTable.GetString1018() Then
                                                    If myReader2(StringTable.GetCachedString7823()) = 1 Or myReader2(StringTable.GetCachedString7823()) = 2 Or myReader2(StringTable.GetCachedString7823()) = 3 Or myReader2(StringTable.GetCachedString7823()) = 4 Then
                                                        ld_Tmp_BookAmt(1) += myReader2(StringTable.FieldText3())
                                                        ld_Tmp_BookAmt(2) += myReader2(StringTable.FieldText2())
                                                        ld_Tmp_BookAmt(3) += myReader2(StringTable.FieldText1())
                                                        ld_Tmp_BookAmt(4) += myReader2(StringTable.GetStringSlot2476())
                                                        Try
                                                            ld_Tmp_BookAmt(4) += myReader2(StringTable.GetString8875())
                                                        Catch ex As Exception
                                                        End Try
                                                    End If
                                                ElseIf CurrentMode = ModeSummary Then
                                                    ld_Tmp_BookAmt(1) += myReader2(StringTable.SummaryText1())
                                                    ld_Tmp_BookAmt(2) += myReader2(StringTable.SummaryText2())
                                                    ld_Tmp_BookAmt(3) += myReader2(StringTable.SummaryText3())
                                                End If
                                            Catch ex As Exception
                                            End Try
                                        Loop
                                        myConnection = Nothing
                                        DataHelpers.CloseReader(myCommand2, myReader2, myConnection)
                                        Try
                                            For ln_idx = 1 To 5
                                                If DataHelpers.Db.reader(StringTable.PrefixText1() & CStr(ln_idx)) <> 0 And DataHelpers.Db.reader(StringTable.GetStringSlot2491() & CStr(ln_idx)) > 0 Then
                                                    ld_F1_ADJM_BM_INSTALLMENT = ld_F1_ADJM_BM_INSTALLMENT + DataHelpers.Db.reader(StringTable.PrefixText2() & CStr(ln_idx))
                                                    ld_F1_ADJM_BM_REQ = ld_F1_ADJM_BM_REQ + DataHelpers.Db.reader(StringTable.PrefixText3() & CStr(ln_idx))
                                                    ld_F1_ADJM_BM_FREIGHT = ld_F1_ADJM_BM_FREIGHT + DataHelpers.Db.reader(StringTable.PrefixText4() & CStr(ln_idx))
                                                End If
                                            Next
                                        Catch ex As Exception
                                        End Try
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If _viewMode = 1 Or Val(DataHelpers.Db.reader(StringTable.LocalizedText7601()).ToString()) = 0 Then
                                            If DataHelpers.Db.reader(StringTable.StringAt6445()) = Math.Round(ld_F1_ADJM_BM_TOTAMT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2464()) = Math.Round(ld_F1_ADJM_BM_TAXAMT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2501()) = Math.Round(ld_F1_ADJM_BM_TOTNET, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText1()) = Math.Round(ld_F1_ADJM_BM_REQ, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText2()) = Math.Round(ld_F1_ADJM_BM_FREIGHT, 2) And
                                               DataHelpers.Db.reader(StringTable.FieldText3()) = Math.Round(ld_F1_ADJM_BM_INSTALLMENT, 2) And
                                               DataHelpers.Db.reader(StringTable.GetStringSlot2476()) = Math.Round(ld_F1_ADJM_BM_TELFEE, 2) Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                            Else
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8876()
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If CurrentMode = AdminRole Then
                                            ls_ADJM_ADJO_NUM = CStr(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.QueryText1() & DataHelpers.Db.reader(StringTable.CachedString784()), True))
                                            If li_InType = 8 Or li_InType = 10 Then
                                                If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            Else
                                                If (li_InType = 3 Or li_InType = 4) And DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And ls_ADJM_ADJO_NUM <> DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And ls_ADJM_ADJO_NUM = DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            End If
                                            If DataHelpers.Db.reader(StringTable.StringAt6520()).ToString() <> StringTable.GetString1018() Then
                                                If Math.Round(ld_Tmp_BookAmt(1), 2) <> DataHelpers.Db.reader(StringTable.TotalText1()) Or
                                                   Math.Round(ld_Tmp_BookAmt(2), 2) <> DataHelpers.Db.reader(StringTable.TotalText2()) Or
                                                   Math.Round(ld_Tmp_BookAmt(3), 2) <> DataHelpers.Db.reader(StringTable.TotalText3()) Or
                                                   Math.Round(ld_Tmp_BookAmt(4), 2) <> DataHelpers.Db.reader(StringTable.TotalText4()) Then
                                                    DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8878()
                                                Else
                                                    DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                                End If
                                            End If
                                        Else
                                            If li_InType = 8 Then
                                                If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            Else
                                                If (li_InType = 3 Or li_InType = 4) And DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And DataHelpers.SettingsStore(DataHelpers.CurrentKey) <> DataHelpers.Db.reader(StringTable.GetStringSlot2417()) Or
                                                   DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And DataHelpers.SettingsStore(DataHelpers.CurrentKey) = DataHelpers.Db.reader(StringTable.GetStringSlot2417()) And Not (li_InType = 3) And Not (li_InType = 4) Then
                                                    DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                                    DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8877()
                                                End If
                                            End If
                                            If Math.Round(ld_Tmp_BookAmt(1), 2) <> DataHelpers.Db.reader(StringTable.SummaryText1()) Or
                                               Math.Round(ld_Tmp_BookAmt(2), 2) <> DataHelpers.Db.reader(StringTable.SummaryText2()) Or
                                               Math.Round(ld_Tmp_BookAmt(3), 2) <> DataHelpers.Db.reader(StringTable.SummaryText3()) Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8879()
                                            Else
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.White
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If ls_BM_CUSNO <> StringTable.BaseText() And Not (ls_BM_CUSNO.Length = 15) Then
                                            DataGrid1(GetTextColumn23.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8880()
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If li_InType = 1 Or li_InType = 4 Or li_InType = 8 Then
                                            ls_ADJM_ADJO_NUM_1 = CStr(DataHelpers.QueryScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString8881() & DataHelpers.Db.reader(StringTable.CachedString784()), True))
                                            If ls_ADJM_ADJO_NUM_1 = StringTable.GetString8882() Or DataHelpers.Db.reader(StringTable.GetStringSlot2431()).ToString().Trim() = StringTable.GetString8882() Then
                                                DataGrid1(GetTextColumn25.Name, ln_row).Style.BackColor = Color.Red
                                                DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8883() & ls_SaleAdjust & StringTable.GetString1059()
                                            End If
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If ls_SaleAdjust = StringTable.OptionText1() And ls_BM_CUSNO = StringTable.BaseText() Or
                                           (ls_SaleAdjust = StringTable.OptionText2() Or ls_SaleAdjust = StringTable.DecodedText3103()) And ls_BM_CUSNO <> StringTable.BaseText() Or
                                           (ls_SaleAdjust = StringTable.GetStringSlot2372() Or ls_SaleAdjust = StringTable.GetStringSlot2373()) And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT + ld_F1_ADJM_BM_INSTALLMENT + ld_F1_ADJM_BM_TELFEE > 0 Then
                                            DataGrid1(GetTextColumn17.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8884()
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                    Try
                                        If DataHelpers.Db.reader(StringTable.GetStringSlot2395()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn21.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8885()
                                            ln_ADJM_DataOut_Count += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedString723()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8886()
                                            ln_ADJD_DataOut_Count += 1
                                        ElseIf Not DateHelper.IsDateInRange(mySWTOOL.melraRel.ToolModule.SetDateInShowFormat(DataHelpers.Db.reader(StringTable.CachedString723()).ToString()), StringTable.GetString1070() & CStr(DataHelpers.RunCounter), StringTable.GetString1071() & CStr(DataHelpers.RunCounter + 1)) Then
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8887()
                                            ln_ADJD_DataOut_Count += 1
                                        Else
                                            DataGrid1(GetTextColumn20.Name, ln_row).Style.BackColor = Color.White
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedString784()) = 0 Or DataHelpers.Db.reader(StringTable.FieldText4()) = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn222.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8888()
                                            ln_ADJD_Count += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedText1315()) = 0 Or DataHelpers.Db.reader(StringTable.GetStringSlot2636()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8889()
                                            ln_ADJO_Count += 1
                                        End If
                                        If li_InType = 1 And DataHelpers.Db.reader(StringTable.GetStringSlot2417()).ToString().Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn24.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8890()
                                            ln_ADJD_Missing_Count += 1
                                        End If
                                        If li_InType = 0 Or li_InType = 2 And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT + ld_F1_ADJM_BM_INSTALLMENT + ld_F1_ADJM_BM_TELFEE > 0 Then
                                            DataGrid1(GetTextColumn18.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8891()
                                            ln_ADJD_Count_Book += 1
                                        End If
                                        If DataHelpers.Db.reader(StringTable.CachedText1315()) = 1 And ld_F1_ADJM_BM_INSTALLMENT > 0 Or DataHelpers.Db.reader(StringTable.CachedText1315()) = 2 And ld_F1_ADJM_BM_REQ + ld_F1_ADJM_BM_FREIGHT > 0 Then
                                            DataGrid1(GetTextColumn16.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8892()
                                            ln_ADJO_Count += 1
                                        End If
                                        If ls_SaleAdjust.Trim() = StringTable.BaseText() Then
                                            DataGrid1(GetTextColumn17.Name, ln_row).Style.BackColor = Color.Red
                                            DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8893()
                                            ln_ADJM_DataOut_Count += 1
                                        End If
                                    Catch ex As Exception
                                        MsgBox(Err.Description)
                                    End Try
                                Loop
                                myConnection = Nothing
                                DataHelpers.CloseReader(DataHelpers.Db.command, DataHelpers.Db.reader, myConnection)
                                Forms2.MainForm.ProgressDialog.PerformStep()
                                UpdateControlStates()
                                Try
                                    If ld_F1_ADJM_BM_TOTAMT = 0 Then
                                        DataGrid1(GetTextColumn21.Name, ln_row).Style.BackColor = Color.Red
                                        DataGrid1(GetColumn54.Name, ln_row).Value = StringTable.GetString8894()
                                    End If
                                Catch ex As Exception
                                    MsgBox(Err.Description)
                                End Try
                                Try
                                    If DataGrid1(GetColumn54.Name, ln_row).Value.ToString().Length > 0 Then
                                        If GetRadioButton13.Checked Then DataGrid1.Rows(ln_row).Visible = CBool(IIf(DataGrid1(GetColumn54.Name, ln_row).Value.ToString().Substring(0, 1) = StringTable.GetString1018(), True, False))
                                        ln_ErrRows += 1
                                    Else
                                        DataGrid1.Rows(ln_row).Visible = False
                                    End If
                                Catch ex As Exception
                                    DataGrid1.Rows(ln_row).Visible = False
                                End Try
                            End If
                        Next
                        Forms2.MainForm.ProgressDialog.Close()
                    End If
                    If ln_ErrRows > 0 Or ln_ADJO_Count > 0 Or ln_ADJM_Count > 0 Then
                        MsgBox(IIf(ln_ErrRows > 0, StringTable.GetString1059() & CStr(ln_ErrRows) & StringTable.GetString8895(), StringTable.BaseText()) &
                               IIf(ln_ADJO_Count > 0, StringTable.GetString8896() & CStr(ln_ADJO_Count) & StringTable.GetString8897(), StringTable.BaseText()) &
                               IIf(ln_ADJM_Count > 0, StringTable.GetString8896() & CStr(ln_ADJM_Count) & StringTable.GetString8898(), StringTable.BaseText()) &
                               IIf(ln_ADJD_Count > 0, StringTable.GetString8896() & CStr(ln_ADJD_Count) & StringTable.GetString8899(), StringTable.BaseText()) &
                               IIf(ln_ADJD_Count_Util > 0, StringTable.GetString8896() & CStr(ln_ADJD_Count_Util) & StringTable.GetString8900(), StringTable.BaseText()) &
                               IIf(ln_ADJM_DataOut_Count > 0, StringTable.GetString8896() & CStr(ln_ADJM_DataOut_Count) & StringTable.GetString8901(), StringTable.BaseText()) &
                               IIf(ln_ADJD_DataOut_Count > 0, StringTable.GetString8896() & CStr(ln_ADJD_DataOut_Count) & StringTable.GetString8902(), StringTable.BaseText()) &
                               IIf(ln_ADJD_Count_Book > 0, StringTable.GetString8896() & CStr(ln_ADJD_Count_Book) & StringTable.GetString8903(), StringTable.BaseText()) &
                               IIf(ln_ADJD_Missing_Count > 0, StringTable.GetString8896() & CStr(ln_ADJD_Missing_Count) & StringTable.GetString8904(), StringTable.BaseText()) &
                               StringTable.CachedText1528() & StringTable.CachedText1528() & StringTable.GetString8905(), MsgBoxStyle.Information)
                    Else
                        MsgBox(StringTable.GetString8906(), MsgBoxStyle.Information)
                    End If
                End If

            Catch ex As Exception
                MsgBox(Err.Description, MsgBoxStyle.Critical)
            End Try
        End Sub

    End Class
End Namespace
