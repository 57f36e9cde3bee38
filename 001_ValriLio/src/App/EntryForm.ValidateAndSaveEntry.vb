Imports App.Forms
Imports Localization
Imports mySWTOOL.melraRel

Namespace App
Partial Public Class EntryForm
    Inherits System.Windows.Forms.Form

    Private Function ValidateAndSaveEntry() As Boolean
        Dim oriSingleValue As Integer = 0
        Dim hadCoti4Change As Boolean = False
        Dim hmes As Integer
        If UsesHelpLookup Then
            If GetHelpBox.Text.Trim = StringTable.GetBlankText Then
                MsgBox(StringTable.GetString1157, MsgBoxStyle.Information, StringTable.GetString1067)
                GetHelpBox.Focus()
                Return False
            Else
                RecordId = CInt(GetHelpBox.HelpValues(GetHelpBox.DbFieldNames.Length - 1))
                SelectedNameBox.Text = GetHelpBox.Text
                HelpBox.Text = GetHelpBox.Text
            End If
        End If
        hmes = DateHelper.ParseMonth(EntryDateBox.Text)
        If hmes >= 1 And hmes <= 12 Then
            If Mode = BalanceTools.Choice01 Then
                If DataHelpers.ScoreGrid(hmes, 1) = 1 Then
                    MsgBox(StringTable.GetString1065, MsgBoxStyle.Information)
                    Return False
                End If

            ElseIf Mode = BalanceTools.Choice02 Then
                If DataHelpers.ScoreGrid(hmes, 2) = 1 Then
                    MsgBox(StringTable.GetString1065, MsgBoxStyle.Information)
                    Return False
                End If
            End If
        End If
        Try
            If GetTextBox2.Text.Trim = StringTable.GetBlankText And Mode = BalanceTools.Choice01 Then
                MsgBox(StringTable.GetString1066, MsgBoxStyle.Information, StringTable.GetString1067)
                GetTextBox2.Focus()
                Return False
            End If
            If RegionComboBox.Text.Trim = StringTable.GetBlankText And (DataHelpers.FeatureFlag2 Or DataHelpers.FeatureFlag1 Or DataHelpers.FeatureFlag3) Then
                MsgBox(StringTable.GetString1068, MsgBoxStyle.Information, StringTable.GetString1067)
                RegionComboBox.Focus()
                Return False
            End If

            If GetTextBox2.Text.Trim = StringTable.GetBlankText And AmountBox.Value() <> 0 And Mode = BalanceTools.Choice02 Then
                MsgBox(StringTable.GetString1066, MsgBoxStyle.Information, StringTable.GetString1067)
                GetTextBox2.Focus()
                Return False
            End If
            If ValidateEntry() Then

                If EntryDateBox.IsBlankDate(StringTable.GetBlankText, False) Then
                    MsgBox(StringTable.GetString1069, MsgBoxStyle.Information, StringTable.GetString1067)
                    EntryDateBox.Focus()
                    Return False
                End If

                If Not DateHelper.IsDateInRange(EntryDateBox.Text, StringTable.GetString1070 & DataHelpers.RunCounter, StringTable.GetString1071 & (DataHelpers.RunCounter + 1)) Then
                    EntryDateBox.Focus()
                    Return False
                End If
                If AmountBox.Value() = 0 And Mode = BalanceTools.Choice01 Then
                    MsgBox(StringTable.GetString1072, MsgBoxStyle.Information, StringTable.GetString1067)
                    AmountBox.Focus()
                    Return False
                End If
                If Mode = BalanceTools.Choice02 Then
                    If CurrentCode > 0 And AmountBox.Value() = 0 And ReferenceBox.Text.Trim <> StringTable.GetBlankText Then
                        If Not MsgBox(StringTable.GetString1073, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            GetTextBox2.Focus()
                            Return False
                        End If
                    ElseIf CurrentCode = 0 And AmountBox.Value() = 0 And ReferenceBox.Text.Trim <> StringTable.GetBlankText Then
                        If Not MsgBox(StringTable.GetString1074, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            GetTextBox2.Focus()
                            Return False
                        End If
                    End If
                End If

                If Not HasPrinted And Not _initialized Then
                    _pageIndex = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetNextIdQuery, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                             StringTable.GetString1075 &
                             _pageIndex &
                             StringTable.GetString1076 &
                             RecordId &
                             StringTable.GetString1076 &
                             Mode &
                             StringTable.GetClosingText, True, True, StringTable.GetString1077 & _pageIndex
                        )
                    PendingCount += 1
                    _initialized = True
                    If Mode = BalanceTools.Choice02 And ReferenceBox.Value() > 0 Then
                        If DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString,
                                   StringTable.GetString1078 &
                                   ReferenceBox.Value() &
                                   StringTable.GetString1079 &
                                   RecordId, True) > 0 Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1080 & RecordId, True, True, StringTable.GetBlankText)
                        End If
                        Try
                            If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                                If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1081 &
                                           ReferenceBox.Value() &
                                           StringTable.GetString1079 &
                                           RecordId, False) > 0 Then
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1082 & RecordId, False, True, StringTable.GetBlankText)
                                End If
                            End If
                        Catch
                        End Try

                    End If
                Else
                    If Mode = BalanceTools.Choice01 And SavedRecordNumber > 0 Then
                        If SavedRecordNumber > 0 Then
                            oriSingleValue = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1083 & _pageIndex, True))
                            hadCoti4Change = True
                        End If
                    End If
                    SaveCurrentRecord()
                End If


                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1084 &
                    EntryDateBox.SetDateInSaveFormat &
                    StringTable.GetString1085 &
                    DueDateBox.SetDateInSaveFormat &
                    StringTable.GetString1086 & ToSqlLiteral(ReferenceBox.Text.Trim) &
                    StringTable.GetString1087 & CurrentCode &
                    StringTable.GetString1088 & CurrentNumber &
                    StringTable.GetString1089 & ToSqlLiteral(GetTextBox2.Text) &
                    StringTable.GetString1090 & CurrentText &
                    StringTable.GetString1091 & AmountBox.Value() &
                    StringTable.GetString1092 &
                    IIf(Mode = BalanceTools.Choice02, -1, 1) * AmountBox.Value() &
                    StringTable.GetString1093 & ToSqlLiteral(DescriptionBox.Text.Trim) &
                    StringTable.GetString1094 &
                    StringTable.GetString1095 & SecondComboBox.Text.Trim &
                    StringTable.GetString1096 & FirstComboBox.Text.Trim &
                    StringTable.GetString1094 &
                    StringTable.GetString1097 & ToSqlLiteral(RemarksBox.Text.Trim) &
                    StringTable.GetString1098 & HandlerComboBox.Text &
                    StringTable.GetString1099 &
                    (HandlerComboBox.SelectedIndex + 1) &
                    StringTable.GetString1100 &
                    _pageIndex,
                    True, True, StringTable.GetBlankText
                    )


                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1101 &
                    IIf(OptionCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) &
                    StringTable.GetString1103 &
                    ToSqlLiteral(InputTextTwo.Text) &
                    StringTable.GetString1104 &
                    DateValue.SetDateInSaveFormat &
                    StringTable.GetString1105 &
                    ModifiedTextbox.Value() &
                    StringTable.GetString1106 &
                    ToSqlLiteral(InputTextOne.Text) &
                    StringTable.GetString1107 &
                    _pageIndex, False, True, StringTable.GetBlankText
                    )

                If OptionCheck.Checked Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.GetString1108 &
                        ToSqlLiteral(InputTextTwo.Text.Trim) &
                        StringTable.GetString1109 &
                        DateValue.SetDateInSaveFormat &
                        StringTable.GetString1110 &
                        ToSqlLiteral(InputTextOne.Text) &
                        StringTable.GetString1111 &
                        ToSqlLiteral(ReferenceBox.Text) &
                        StringTable.GetString1112 &
                        EntryDateBox.SetDateInSaveFormat &
                        StringTable.GetString1113 &
                        ToSqlLiteral(HelpBox.Text) &
                        StringTable.GetString1114 &
                        HelpBox.HelpValues(HelpBox.HelpValues.Length - 1) &
                        StringTable.GetString1115 &
                        DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1116 & RecordId, True) &
                        StringTable.GetString1117 &
                        _pageIndex, False, True, StringTable.GetBlankText
                        )
                End If
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1118 &
                    IIf(SecondOptionCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) &
                    StringTable.GetString1107 &
                    _pageIndex, False, True, StringTable.GetBlankText
                   )
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1119 &
                    IIf(GetCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) &
                    StringTable.GetString1107 &
                    _pageIndex, False, True, StringTable.GetBlankText
                   )
                Try
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1133 & ToolModule.GetMon(EntryDateBox.Text, False) & StringTable.GetString1100 & _pageIndex, False, True, StringTable.GetBlankText)
                Catch
                End Try


                Dim lastNro As String = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1122 & _pageIndex, True))
                Dim nro As Integer

                If lastNro.Trim = StringTable.GetBlankText Then
                    nro = 0

                    nro = CInt(Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1123 & EntryDateBox.SetDateInSaveFormat & StringTable.GetString1124 & Mode, True)) + 1)
                    lastNro = StringTable.CachedString700
                    If DataHelpers.FeatureFlag2 Or DataHelpers.FeatureFlag1 Or DataHelpers.FeatureFlag3 Then
                        lastNro = lastNro & StringTable.GetString1125 & Mid(RegionComboBox.Text, 1, 1) &
                                  StringTable.GetString1125 & UCase(Mid(EntryDateBox.GetMonStr(StringTable.GetBlankText), 1, 3)) &
                                  StringTable.GetString1125 & EntryDateBox.GetDay(StringTable.GetBlankText) &
                                  StringTable.GetString1125 & DataHelpers.PadText(CStr(nro), 2, "0"c)
                    Else
                        lastNro = lastNro & StringTable.GetString1125 & UCase(Mid(EntryDateBox.GetMonStr(StringTable.GetBlankText), 1, 3)) &
                                  StringTable.GetString1125 & EntryDateBox.GetDay(StringTable.GetBlankText) &
                                  StringTable.GetString1125 & DataHelpers.PadText(CStr(nro), 2, "0"c)
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1126 & lastNro & StringTable.GetString1107 & _pageIndex, False, True, StringTable.GetBlankText)
                End If


                If DataHelpers.FeatureFlag2 Or DataHelpers.FeatureFlag1 Or DataHelpers.FeatureFlag3 Then
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1136 & RegionComboBox.Text & StringTable.GetString1107 & _pageIndex, False, True, StringTable.GetBlankText)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1137 & SearchTextbox.Text & StringTable.GetString1100 & _pageIndex, False, True, StringTable.GetBlankText)
                    SaveExtraFields(_pageIndex, 2015)
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1158 &
                    OrderOptionCombo.SelectedIndex &
                    StringTable.GetString1159 &
                    DeliveryOptionCombo.SelectedIndex &
                    StringTable.GetString1121 &
                    _pageIndex, False, True, StringTable.GetBlankText
                   )

                Dim rowValues As Object = Nothing
                Dim iniSc As Integer = 0
                Dim newSc As Integer = 0
                Dim workscore As Integer
                If GetCheckBox12.Checked And GetHelpBox1.Text.Trim <> StringTable.GetBlankText Then
                    workscore = CInt(IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice02, BalanceTools.Choice01))
                    newSc = CInt(GetHelpBox1.HelpValues(GetHelpBox1.HelpValues.Length - 1))
                    iniSc = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetNextIdQuery, -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.GetString1127 &
                        iniSc &
                        StringTable.GetString1076 &
                        newSc &
                        StringTable.GetString1076 &
                        workscore &
                        StringTable.GetString1160 &
                        ToSqlLiteral(ReferenceBox.Text.Trim) &
                        StringTable.GetString1129,
                        True, True, StringTable.GetString1077 & iniSc)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                        StringTable.GetString1130 &
                        _pageIndex &
                        StringTable.GetString1131 &
                        RecordId &
                        StringTable.GetString1132 &
                        EntryDateBox.SetDateInSaveFormat &
                        StringTable.GetString1085 &
                        DueDateBox.SetDateInSaveFormat &
                        StringTable.GetString1087 & CurrentCode &
                        StringTable.GetString1088 & CurrentNumber &
                        StringTable.GetString1089 & ToSqlLiteral(GetTextBox2.Text) &
                        StringTable.GetString1090 & CurrentText &
                        StringTable.GetString1091 & AmountBox.Value() &
                        StringTable.GetString1092 &
                        IIf(workscore = BalanceTools.Choice02, -1, 1) * AmountBox.Value() &
                        StringTable.GetString1093 & ToSqlLiteral(DescriptionBox.Text.Trim) &
                        StringTable.GetString1094 &
                        StringTable.GetString1095 & SecondComboBox.Text.Trim &
                        StringTable.GetString1096 & FirstComboBox.Text.Trim &
                        StringTable.GetString1094 &
                        StringTable.GetString1097 & ToSqlLiteral(RemarksBox.Text.Trim) &
                        StringTable.GetString1098 & HandlerComboBox.Text &
                        StringTable.GetString1099 &
                        (HandlerComboBox.SelectedIndex + 1) &
                        StringTable.GetString1100 &
                        iniSc,
                        False, True, StringTable.GetBlankText)

                    If workscore = BalanceTools.Choice02 Then
                        BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(newSc, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                    Else
                        BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(newSc, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                    End If

                    rowValues = New Object(9) {}
                    rowValues(BalanceTools.AccountColumn) = EntryDateBox.SetDateInSaveFormat
                    rowValues(BalanceTools.CategoryColumn) = DueDateBox.SetDateInSaveFormat
                    rowValues(BalanceTools.Choice56) = IIf(workscore = BalanceTools.Choice02, CurrentCode, newSc)
                    rowValues(BalanceTools.AmountColumn) = AmountBox.Value()
                    rowValues(BalanceTools.Choice55) = ReferenceBox.Text.Trim
                    rowValues(BalanceTools.Choice53) = IIf(workscore = BalanceTools.Choice02, newSc, CurrentCode)
                    rowValues(BalanceTools.Choice57) = RemarksBox.Text.Trim
                    rowValues(BalanceTools.Choice59) = iniSc
                    BalanceTools.WriteRecord(rowValues, False, CInt(BalanceTools.Choice60))
                End If

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1130 &
                    iniSc &
                    StringTable.GetString1131 &
                    newSc &
                    StringTable.GetString1046 &
                    _pageIndex,
                    False, True, StringTable.GetBlankText
                    )

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                    StringTable.GetString1134 &
                    IIf(newSc > 0, GetHelpBox1.Text, StringTable.GetBlankText) &
                    StringTable.GetString1135 &
                    _pageIndex,
                    False, True, StringTable.GetBlankText
                    )


                If CurrentCode > 0 Then

                    SaveEntries()
                    If Mode = BalanceTools.Choice02 Then
                        BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(RecordId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                    Else
                        BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                        BalanceTools.WriteAmountLine(RecordId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                    End If
                    rowValues = New Object(9) {}
                    rowValues(BalanceTools.AccountColumn) = EntryDateBox.SetDateInSaveFormat
                    rowValues(BalanceTools.CategoryColumn) = DueDateBox.SetDateInSaveFormat
                    rowValues(BalanceTools.Choice56) = IIf(Mode = BalanceTools.Choice02, CurrentCode, RecordId)
                    rowValues(BalanceTools.AmountColumn) = AmountBox.Value()
                    rowValues(BalanceTools.Choice55) = ReferenceBox.Text.Trim
                    rowValues(BalanceTools.Choice53) = IIf(Mode = BalanceTools.Choice02, RecordId, CurrentCode)
                    rowValues(BalanceTools.Choice57) = RemarksBox.Text.Trim
                    rowValues(BalanceTools.Choice59) = _pageIndex
                    BalanceTools.WriteRecord(rowValues, False, CInt(BalanceTools.Choice60))
                    If CurrentNumber = BalanceTools.Choice28 Then
                        Dim lastInnerWork As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1138, -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                               StringTable.GetString1139 &
                               lastInnerWork &
                               StringTable.GetString1076 &
                               CurrentCode &
                               StringTable.GetString1076 &
                               IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) &
                               StringTable.GetClosingText, True, True, StringTable.GetString1077 & lastInnerWork)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                          StringTable.GetString1140 &
                          EntryDateBox.SetDateInSaveFormat &
                          StringTable.GetString1085 &
                          DueDateBox.SetDateInSaveFormat &
                          StringTable.GetString1141 &
                          _pageIndex &
                          StringTable.GetString1087 &
                          RecordId &
                          StringTable.GetString1088 &
                          CurrentNumber &
                          StringTable.GetString1089 &
                          HelpBox.Text &
                          StringTable.GetString1090 &
                          BalanceTools.Choice27 &
                          StringTable.GetString1094 &
                          StringTable.GetString1142 &
                          AmountBox.Value() &
                          StringTable.GetString1092 &
                          IIf(Mode = BalanceTools.Choice01, -1, 1) * AmountBox.Value() &
                          StringTable.GetString1093 &
                          ToSqlLiteral(DescriptionBox.Text.Trim) &
                          StringTable.GetString1094 &
                          StringTable.GetString1095 &
                          SecondComboBox.Text.Trim &
                          StringTable.GetString1096 &
                          FirstComboBox.Text.Trim &
                          StringTable.GetString1094 &
                          StringTable.GetString1097 &
                          ToSqlLiteral(RemarksBox.Text.Trim) &
                          StringTable.GetString1059 &
                          StringTable.GetString1100 &
                          lastInnerWork,
                       True, True, StringTable.GetBlankText
                      )
                    End If

                    If hadCoti4Change Then
                        If Not oriSingleValue = CurrentCode Then
                            If SavedRecordNumber > 0 Then
                                Dim accountName As String
                                Dim accountText As String
                                Dim previousCode, previousAccount, previousAmount, previousValue, previousPartOne, previousPartTwo As Integer
                                accountName = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1144 & CurrentCode, True))
                                accountText = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1145 & CurrentCode, True))
                                previousCode = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1146 & SavedRecordNumber, True))
                                previousAccount = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1147 & SavedRecordNumber, True))
                                previousAmount = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1148 & SavedRecordNumber, True))
                                previousValue = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1149 & SavedRecordNumber, True))
                                previousPartOne = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1150 & SavedRecordNumber, True))
                                previousPartTwo = CInt(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1161 & SavedRecordNumber, True))
                                BalanceTools.WriteAmountLine(previousAccount, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice12), previousAmount)
                                BalanceTools.WriteAmountLine(previousCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice12), previousAmount)
                                BalanceTools.WriteStatus(CInt(BalanceTools.Choice75), SavedRecordNumber)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString,
                                    StringTable.GetString1151 &
                                    CurrentCode &
                                    StringTable.GetString1152 &
                                    ToSqlLiteral(GetTextBox2.Text) &
                                    StringTable.GetString1153 &
                                    accountName &
                                    StringTable.GetString1154 &
                                    accountText &
                                    StringTable.GetString1107 &
                                    SavedRecordNumber, True, True, StringTable.GetBlankText)
                                BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), AmountBox.Value())
                                BalanceTools.WriteAmountLine(previousCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), AmountBox.Value())
                                rowValues = New Object(9) {}
                                rowValues(BalanceTools.AccountColumn) = GetDateBox1.SetDateInSaveFormat
                                rowValues(BalanceTools.CategoryColumn) = rowValues(BalanceTools.AccountColumn)
                                rowValues(BalanceTools.Choice56) = CurrentCode
                                rowValues(BalanceTools.AmountColumn) = previousAmount
                                rowValues(BalanceTools.Choice55) = previousValue
                                rowValues(BalanceTools.Choice53) = previousCode
                                rowValues(BalanceTools.Choice57) = previousPartOne & StringTable.GetString1155 & previousPartTwo
                                rowValues(BalanceTools.Choice59) = SavedRecordNumber
                                BalanceTools.WriteRecord(rowValues, False, CInt(BalanceTools.Choice75))
                            End If
                        End If
                    End If
                End If

                DataHelpers.FillLookupCombo(SecondComboBox, CInt(DataHelpers.SecondListId))
                DataHelpers.FillLookupCombo(FirstComboBox, CInt(DataHelpers.FirstListId))

            Else
                Return False
            End If
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, StringTable.GetString1156)
            Return False
        End Try

        Return True
    End Function
End Class
End Namespace
