Imports System.Data.OleDb
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm2
    Inherits System.Windows.Forms.Form

    Private Sub LoadSelectedRecord(Optional ByVal rowIndex As Integer = -1)
        Dim linkedId As Integer = 0
        GetLabelItem10.Text = StringTable.DefaultString()
        Try
            If rowIndex = -1 Then
                rowIndex = EntryGrid.CurrentRow.Index
            End If
            BatchNumber = EntryGrid.Rows(rowIndex).Cells(GetColorColumn.Name).Value
            TargetId = EntryGrid.Rows(rowIndex).Cells(GetBankColumn.Name).Value
            CurrentId = EntryGrid.Rows(rowIndex).Cells(GetPartyIdColumn.Name).Value
            CurrentCount = EntryGrid.Rows(rowIndex).Cells(GetSizeColumn.Name).Value
            DatePicker.Text = EntryGrid.Rows(rowIndex).Cells(GetBarcodeColumn.Name).Value
            AmountTextBox.Text = EntryGrid.Rows(rowIndex).Cells(GetSupplierColumn.Name).Value
            HelpBox.SetHelpValue(EntryGrid.Rows(rowIndex).Cells(GetBankColumn.Name).Value)
            GetLocationTextBox.Text = EntryGrid.Rows(rowIndex).Cells(GetLocationColumn.Name).Value
            Remark = EntryGrid.Rows(rowIndex).Cells(GetGroupColumn.Name).Value
            NoteTextBox.Text = EntryGrid.Rows(rowIndex).Cells(GetStatusColumn.Name).Value
            ReferenceTextBox.Text = EntryGrid.Rows(rowIndex).Cells(GetSerialColumn.Name).Value
            ReferenceLabel.Text = HelpBox.Text
            GetFifthComboBox.Text = EntryGrid.Rows(rowIndex).Cells(GetModelColumn.Name).Value
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, Err.Source)
            Exit Sub
        End Try
        Try
            PreviousCount = 0
            SavedCode = StringTable.DefaultString()
            DataHelpers.Db.command = New OleDbCommand(StringTable.LazyString2191() & BatchNumber, DataHelpers.Db.connectionString)
            DataHelpers.Db.reader = DataHelpers.Db.command.ExecuteReader
            DataHelpers.Db.reader.Read()
            If DataHelpers.Db.reader.HasRows Then
                If DataHelpers.SettingFlag1 Or DataHelpers.SettingFlag2 Or DataHelpers.SettingFlag3 Then
                    Try
                        GetCheckBox20.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1320())
                        GetCheckBoxItem06.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1321())
                        GetCheckBoxItem04.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1322())
                        GetCheckBoxItem03.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1323())
                        GetCheckBox27.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1324())
                        GetCheckBox25.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1325())
                        GetCheckBox24.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1326())
                        GetCheckBoxItem02.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1327())
                        GetCheckBox18.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1328())
                        GetCheckBox26.Checked = DataHelpers.Db.reader.Item(StringTable.CachedString422())
                        GetCheckBoxItem05.Checked = DataHelpers.Db.reader.Item(StringTable.FlagColumnName())
                        GetCheckBox21.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1329())
                        GetCheckBox17.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1330())
                        GetCheckBox15.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1331())
                        GetCheckBox14.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1332())
                        GetCheckBox12.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1333())
                        GetCheckBox10.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1334())
                        GetCheckBox9.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1335())
                        GetCheckBox13.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1336())
                        GetCheckBox8.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1337())
                        GetCheckBox11.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1338())
                        GetCheckBox16.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1339())
                        GetCheckBox23.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1340())
                        GetCheckBox7.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1341())
                        GetCheckBox6.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1342())
                        GetCheckBox5.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1343())
                        GetTextbox3.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1344())
                        GetCheckBox22.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1345())
                        GetCheckBox4.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1346())
                        GetCheckBox3.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1347())
                        GetCheckBox2.Checked = DataHelpers.Db.reader.Item(StringTable.CachedText1348())
                        GetComboBox1.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1349())
                        GetCheckBox1.Checked = DataHelpers.Db.reader.Item(StringTable.OptionColumnName())
                        GetTextbox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1319())
                        GetCheckBox19.Checked = DataHelpers.Db.reader.Item(StringTable.CachedString449())
                        GetTextbox1.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1350())
                        GetComboBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedString748())
                    Catch
                    End Try
                    Try
                        GetCheckBoxItem13.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.CachedString705()).ToString = StringTable.GetString1018(), True, False)
                        GetCheckBoxItem12.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.CachedString708()).ToString = StringTable.GetString1018(), True, False)
                        BalanceTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedString770()).ToString()
                        GetEnabledCheckBox.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.CachedString711()).ToString = StringTable.GetString1018(), True, False)
                    Catch
                    End Try
                    Try
                        UnitTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1351()).ToString.Trim
                        QuantityTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1352()).ToString.Trim
                        TotalTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1353()).ToString.Trim
                        Try
                            GetPrimaryLinkTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1354()).ToString.Trim
                            GetSecondaryLinkTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1355()).ToString.Trim
                        Catch
                        End Try
                        Dim firstOption As String = DataHelpers.Db.reader.Item(StringTable.CachedText1356()).ToString.Trim
                        If firstOption = StringTable.CachedText1208() Then
                            FourthRadio.Checked = True
                        ElseIf firstOption = StringTable.CachedText1209() Then
                            SixthRadio.Checked = True
                        ElseIf firstOption = StringTable.CachedText1210() Then
                            FifthRadio.Checked = True
                        Else
                            FourthRadio.Checked = False
                            SixthRadio.Checked = False
                            FifthRadio.Checked = False
                        End If
                        Dim secondOption As String = DataHelpers.Db.reader.Item(StringTable.CachedText1357()).ToString.Trim
                        If secondOption = StringTable.CachedText1208() Then
                            FirstRadio.Checked = True
                        ElseIf secondOption = StringTable.CachedText1209() Then
                            ThirdRadio.Checked = True
                        ElseIf secondOption = StringTable.CachedText1210() Then
                            SecondRadio.Checked = True
                        ElseIf secondOption = StringTable.CachedText1211() Then
                            GetFifthRadioButton.Checked = True
                        Else
                            FirstRadio.Checked = False
                            ThirdRadio.Checked = False
                            SecondRadio.Checked = False
                            GetFifthRadioButton.Checked = False
                        End If
                    Catch
                    End Try
                    Try
                        GetCheckBoxItem38.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.CachedString702()).ToString.Trim = StringTable.GetString1018(), True, False)
                        _filePath = DataHelpers.Db.reader.Item(StringTable.CachedString714()).ToString.Trim
                    Catch
                    End Try
                    Try
                        GetTwelfthTextBox.Text = Val(DataHelpers.Db.reader.Item(StringTable.CachedText1319()).ToString)
                    Catch
                    End Try
                    Try
                        GetFirstCheckBox.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.CachedString717()).ToString.Trim() <> StringTable.DefaultString(), True, False)
                        GetFirstCheckBox.BackColor = IIf(GetFirstCheckBox.Checked, Color.Green, Color.AliceBlue)
                        If GetFirstCheckBox.Checked Then
                            GetCancelButton2.Enabled = False
                            GetClearButton.Enabled = False
                        Else
                            GetCancelButton2.Enabled = True
                            GetClearButton.Enabled = True
                        End If
                        Try
                            GetMemoHelpBox.Text = StringTable.DefaultString()
                            GetFilterHelpBox.Text = StringTable.DefaultString()
                            GetCodeHelpBox.Text = StringTable.DefaultString()
                            GetPathHelpBox.Text = StringTable.DefaultString()
                            GetValueHelpBox.Text = StringTable.DefaultString()
                            GetNameHelpBox.Text = StringTable.DefaultString()
                            GetNameHelpBox2.Text = StringTable.DefaultString()
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1358()).ToString) > 0 Then
                                GetMemoHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1358()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1359()).ToString) > 0 Then
                                GetFilterHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1359()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1360()).ToString) > 0 Then
                                GetCodeHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1360()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1361()).ToString) > 0 Then
                                GetPathHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1361()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1362()).ToString) > 0 Then
                                GetValueHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1362()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1363()).ToString) > 0 Then
                                GetNameHelpBox.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1363()))
                            End If
                            If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1364()).ToString) > 0 Then
                                GetNameHelpBox2.SetHelpValue(DataHelpers.Db.reader.Item(StringTable.CachedText1364()))
                            End If
                            GetDescriptionTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1365())
                            GetMemoTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1366())
                            GetSecondTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1367())
                            GetTextItem47.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1368())
                            GetUnitTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1369())
                            GetVendorTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1370())
                            GetTagTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1371())
                            GetTextItem46.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1372())
                            GetCountTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1373())
                            GetTotalTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1374())
                            GetReceiptTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1375())
                            GetTextItem45.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1376())
                            GetSerialTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1377())
                            GetReferenceTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1378())
                            GetDateTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1379())
                            GetTextItem44.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1380())
                            GetRemarkTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1381())
                            GetOwnerTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1382())
                            GetLabelTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1383())
                            GetTextItem43.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1384())
                            GetValueTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1385())
                            GetPathTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1386())
                            GetSearchTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1387())
                            GetTextItem42.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1388())
                            GetLimitTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1389())
                            GetRateTextBox.Text = DataHelpers.Db.reader.Item(StringTable.GetString801())
                            GetCodeTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1389())
                            GetTextItem55.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1390())
                            GetNameTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1391())
                            GetFilterTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1392())
                            GetQuantityTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1393())
                            GetAmountTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1394())
                            GetTextItem52.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1395())
                            GetTextItem51.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1396())
                            GetTextItem50.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1397())
                            GetTextItem49.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1398())
                            GetTextItem48.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1399())
                        Catch
                        End Try
                        Try
                            GetAddressTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1400())
                            GetPhoneTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1401())
                            GetEmailTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1402())
                            GetValueTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1403())
                            GetNameTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1404())
                            GetCodeTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1405())
                        Catch
                        End Try
                        Try
                            GetFirstComboBox.SelectedIndex = DataHelpers.Db.reader.Item(StringTable.CachedText1406())
                            GetSecondCheckBox.Checked = IIf(DataHelpers.Db.reader.Item(StringTable.GetString798()) = 1, True, False)
                            GetDatePicker.SetDateInShowFormat(DataHelpers.Db.reader.Item(StringTable.CachedText1407()), False)
                        Catch
                            GetFirstComboBox.SelectedIndex = 0
                        End Try
                        PreviousCount = Val(DataHelpers.Db.reader.Item(StringTable.CachedText1408()).ToString.Trim)
                        SavedCode = DataHelpers.Db.reader.Item(StringTable.CachedString717()).ToString.Trim
                        GetTextBoxOne.Text = DataHelpers.GetScalar(DataHelpers.Db.connectionString, StringTable.GetString1150() & PreviousCount, True)
                    Catch
                    End Try
                End If
                Try
                    Dim optionValue As Double = Val(DataHelpers.Db.reader.Item(StringTable.LazyString2074()).ToString.Trim)
                    Select Case optionValue
                        Case 3
                            GetSecondRadioButton.Checked = True
                        Case 2
                            GetThirdRadioButton.Checked = True
                        Case 1
                            GetFourthRadioButton.Checked = True
                        Case Else
                            GetFirstRadioButton.Checked = True
                    End Select
                Catch
                End Try
                Try
                    GetFirstOptionComboBox.SelectedIndex = Val(DataHelpers.Db.reader.Item(StringTable.CachedText1314()).ToString.Trim)
                    GetSecondOptionComboBox.SelectedIndex = Val(DataHelpers.Db.reader.Item(StringTable.CachedText1315()).ToString.Trim)
                Catch
                End Try
                Try
                    If ViewMode = BalanceTools.Choice02 Then
                        If Val(DataHelpers.Db.reader.Item(StringTable.CachedText1281()).ToString) = 1 Then
                            GetOptionBRadio.Checked = True
                        ElseIf Val(DataHelpers.Db.reader.Item(StringTable.CachedText1281()).ToString) = 2 Then
                            GetOptionCRadio.Checked = True
                        Else
                            GetOptionARadio.Checked = True
                        End If
                        NoteTextBox.Enabled = IIf(GetOptionARadio.Checked = True, True, False)
                        GetTotalTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1283()).ToString
                        GetLimitTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1284()).ToString
                        GetExtraTextBox1.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1285()).ToString
                        GetExtraTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1286()).ToString
                        GetSummaryTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1287()).ToString
                        GetReferenceTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1288()).ToString
                        GetCommentTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1289()).ToString
                        GetStartTextBox.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1290()).ToString
                        GetDateHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1291()).ToString))
                        GetLimitHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1292()).ToString))
                        GetEndHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1293()).ToString))
                        GetStartHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1294()).ToString))
                        GetTitleHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1295()).ToString))
                        GetDescriptionHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1296()).ToString))
                        GetNoteTextBox2.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1297()).ToString
                        GetExtraHelpBox.SetHelpValue(Val(DataHelpers.Db.reader.Item(StringTable.CachedText1298()).ToString))
                        GetExtraTextBox3.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1299()).ToString
                        GetExtraTextBox4.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1300()).ToString
                        GetExtraField.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1301()).ToString
                        GetKeyField.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1302()).ToString
                        GetKeyCheckBox.Checked = IIf(GetKeyField.Text.Trim = StringTable.DefaultString(), False, True)
                        GetExtraTextBox5.Text = DataHelpers.Db.reader.Item(StringTable.CachedText1303()).ToString
                    End If
                Catch
                End Try
                Try
                    GetComboBoxFour.SelectedIndex = Val(DataHelpers.Db.reader.Item(StringTable.CachedText1318()).ToString.Trim)
                Catch
                End Try
            End If
            DataHelpers.CloseResources(DataHelpers.Db.command, DataHelpers.Db.reader, Nothing)
            If DataHelpers.SettingFlag1 Or DataHelpers.SettingFlag2 Or DataHelpers.SettingFlag3 Then
                GetImageItem18.Visible = False
                GetImageItem17.Visible = False
                GetImageItem19.Visible = False
                GetImageItem21.Visible = False
                GetImageItem22.Visible = False
                GetImageItem24.Visible = False
                GetImageItem26.Visible = False
                GetImageItem25.Visible = False
                GetCheckBoxItem36.Checked = False
                GetCheckBoxItem34.Checked = False
                GetCheckBoxItem33.Checked = False
                GetCheckBoxItem32.Checked = False
                GetCheckBoxItem30.Checked = False
                GetCheckBoxItem29.Checked = False
                GetCheckBoxItem28.Checked = False
                GetCheckBoxItem35.Checked = False
                GetLabelItem11.Text = StringTable.CachedText1201()
                GetLabelItem15.Text = StringTable.CachedText1201()
                GetLabelTwelve.Text = StringTable.CachedText1201()
                GetLabelTen.Text = StringTable.CachedText1201()
                GetHintLabel.Text = StringTable.DefaultString()
                GetStatusLabel.Text = StringTable.DefaultString()
                If (DataHelpers.SettingFlag1 Or DataHelpers.SettingFlag3) And ViewMode = BalanceTools.Choice01 Then
                    TextFormatter.PrimaryCode = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1409() & CurrentId.ToString, False)
                    TextFormatter.SecondaryCode = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1410() & CurrentId.ToString, False)
                    TextFormatter.ExtraCode = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1411() & CurrentId.ToString, False)
                    GetLabelTwelve.Text = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1412() & CurrentId.ToString, False).ToString.Trim
                    GetLabelTen.Text = DataHelpers.GetScalar(DataHelpers.DataConnection.connectionString, StringTable.CachedText1413() & CurrentId.ToString, False).ToString.Trim
                    GetPrimaryLinkTextBox.Text = IIf(GetPrimaryLinkTextBox.Text.Trim = StringTable.DefaultString(), GetLabelTwelve.Text, GetPrimaryLinkTextBox.Text)
                    GetSecondaryLinkTextBox.Text = IIf(GetSecondaryLinkTextBox.Text.Trim = StringTable.DefaultString(), GetLabelTen.Text, GetSecondaryLinkTextBox.Text)
                    If TextFormatter.PrimaryDb.connectionString.State = ConnectionState.Open Then
                        Dim flag1 As Boolean = False, flag2 As Boolean = False, flag3 As Boolean = False _
                            , flag4 As Boolean = False, flag5 As Boolean = False, flag6 As Boolean = False, flag7 As Boolean = False
                        If Val(TextFormatter.PrimaryCode) > 0 Then
                            If TextFormatter.PrimaryCode > 10000 Then
                                TextFormatter.PrimaryCode = TextFormatter.PrimaryCode - 10000
                            End If
                            GetLabelItem11.Text = TextFormatter.PrimaryCode
                            Dim statusText As String = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1414() & TextFormatter.PrimaryCode & StringTable.GetString1059(), True).ToString
                            GetHintLabel.Text = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1415() & TextFormatter.PrimaryCode & StringTable.GetString1059(), True).ToString.Trim
                            GetHintLabel.BackColor = IIf(statusText <> StringTable.CachedText1416(), Color.Cyan, Color.Red)
                            GetHintLabel.ForeColor = IIf(statusText <> StringTable.CachedText1416(), Color.Black, Color.White)
                            Try
                                If statusText <> StringTable.CachedText1416() Then
                                    flag1 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1417() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag2 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1419() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag3 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1420() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag4 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1421() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag5 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1422() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag6 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1423() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                    flag7 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1424() & TextFormatter.PrimaryCode & StringTable.CachedText1418(), True).ToString = StringTable.GetString1018()
                                End If
                            Catch

                            End Try
                            If flag1 And (GetCheckBoxItem06.Checked Or GetCheckBox17.Checked) Then
                                GetCheckBoxItem36.Checked = True
                            End If
                            If flag2 And (GetCheckBoxItem04.Checked Or GetCheckBox15.Checked) Then
                                GetCheckBoxItem34.Checked = True
                            End If
                            If flag3 And (GetCheckBoxItem03.Checked Or GetCheckBox14.Checked) Then
                                GetCheckBoxItem33.Checked = True
                            End If
                            If flag4 And (GetCheckBox27.Checked Or GetCheckBox12.Checked) Then
                                GetCheckBoxItem32.Checked = True
                            End If
                            If flag5 And (GetCheckBox25.Checked Or GetCheckBox10.Checked) Then
                                GetCheckBoxItem30.Checked = True
                            End If
                            If flag6 And (GetCheckBox24.Checked Or GetCheckBox9.Checked) Then
                                GetCheckBoxItem29.Checked = True
                            End If
                            If flag7 And (GetCheckBox18.Checked Or GetCheckBox8.Checked) Then
                                GetCheckBoxItem28.Checked = True
                            End If
                            GetImageItem18.Visible = flag1
                            GetImageItem17.Visible = flag2
                            GetImageItem19.Visible = flag3
                            GetImageItem21.Visible = flag4
                            GetImageItem22.Visible = flag5
                            GetImageItem24.Visible = flag6
                            GetImageItem26.Visible = flag7
                            Try
                                linkedId = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1425() & TextFormatter.PrimaryCode & StringTable.CachedText1426(), True)
                                If linkedId > 0 Then
                                    flag1 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1427() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag2 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1428() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag3 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1429() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag4 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1430() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag5 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1431() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag6 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1432() & linkedId, True).ToString = StringTable.GetString1018()
                                    flag7 = DataHelpers.GetScalar(TextFormatter.PrimaryDb.connectionString, StringTable.CachedText1433() & linkedId, True).ToString = StringTable.GetString1018()
                                    If flag1 Then
                                        GetLabelItem10.Text &= StringTable.CachedText1434()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag2 Then
                                        GetLabelItem10.Text &= StringTable.CachedText1416()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag3 Then
                                        GetLabelItem10.Text &= StringTable.CachedText1436()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag4 Then
                                        GetLabelItem10.Text &= StringTable.CachedText1437()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag5 Then
                                        GetLabelItem10.Text &= StringTable.CachedText1438()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag6 Then
                                        GetLabelItem10.Text &= StringTable.CachedString700()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                    If flag7 Then
                                        GetLabelItem10.Text &= StringTable.SuffixText()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                Else
                                    GetLabelItem10.Text = StringTable.CachedText1439()
                                End If
                            Catch
                            End Try
                        End If
                    End If
                    If TextFormatter.SecondaryDb.connectionString.State = ConnectionState.Open Then
                        Dim secondaryFlag As Boolean = False
                        If Val(TextFormatter.SecondaryCode) > 0 Then
                            GetLabelItem15.Text = TextFormatter.SecondaryCode
                            Dim secondaryStatus As String = DataHelpers.GetScalar(TextFormatter.SecondaryDb.connectionString, StringTable.CachedText1414() & TextFormatter.SecondaryCode & StringTable.GetString1059(), True).ToString
                            GetStatusLabel.Text = DataHelpers.GetScalar(TextFormatter.SecondaryDb.connectionString, StringTable.CachedText1415() & TextFormatter.SecondaryCode & StringTable.GetString1059(), True).ToString.Trim
                            GetStatusLabel.BackColor = IIf(secondaryStatus <> StringTable.CachedText1416(), Color.YellowGreen, Color.Red)
                            GetStatusLabel.ForeColor = IIf(secondaryStatus <> StringTable.CachedText1416(), Color.Black, Color.White)
                            If secondaryStatus <> StringTable.CachedText1416() Then
                                secondaryFlag = DataHelpers.GetScalar(TextFormatter.SecondaryDb.connectionString, StringTable.CachedText1440() & TextFormatter.SecondaryCode & StringTable.CachedText1441(), True).ToString = StringTable.GetString1018()
                            End If
                            If secondaryFlag And (GetCheckBoxItem05.Checked Or GetCheckBox16.Checked) Then
                                GetCheckBoxItem35.Checked = True
                            End If
                            GetImageItem25.Visible = secondaryFlag
                            Try
                                linkedId = DataHelpers.GetScalar(TextFormatter.SecondaryDb.connectionString, StringTable.CachedText1425() & TextFormatter.SecondaryCode & StringTable.CachedText1426(), True)
                                If linkedId > 0 Then
                                    secondaryFlag = DataHelpers.GetScalar(TextFormatter.SecondaryDb.connectionString, StringTable.CachedText1427() & linkedId, True).ToString = StringTable.GetString1018()
                                    If secondaryFlag Then
                                        GetLabelItem10.Text &= StringTable.CachedText1442()
                                    Else
                                        GetLabelItem10.Text &= StringTable.CachedText1435()
                                    End If
                                End If
                            Catch
                            End Try
                        End If
                    End If
                End If
                If GetPrimaryLinkTextBox.Text = StringTable.CachedText1201() Then
                    GetCheckBoxItem12.Enabled = False
                Else
                    GetCheckBoxItem12.Enabled = True
                End If
                If GetLabelItem11.Text = StringTable.CachedText1201() Then
                    GetCheckBoxItem13.Enabled = False
                Else
                    GetCheckBoxItem13.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
