Imports Localization
Imports mySWTOOL.melraRel
Imports App.Forms

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Function ValidateAndSave() As Boolean

        Dim saved As Boolean = False
        Dim previousCode As Integer = 0
        Dim hasPrevious As Boolean = False
        Dim monthNo As Integer = DateHelper.ParseMonth(Me.EntryDate.Text)
        If monthNo >= 1 And monthNo <= 12 Then
            If Mode = BalanceTools.Choice01 Then
                If DataHelpers.ScoreGrid(monthNo, 1) = 1 Then
                    MsgBox(StringTable.GetString1065, vbInformation)
                    Exit Function
                End If
            ElseIf Mode = BalanceTools.Choice02 Then
                If DataHelpers.ScoreGrid(monthNo, 2) = 1 Then
                    MsgBox(StringTable.GetString1065, vbInformation)
                    Exit Function
                End If
            End If
        End If

        Try
            If Me.GetTextBox2.Text.Trim = StringTable.EmptyText And Mode = BalanceTools.Choice01 Then
                MsgBox(StringTable.GetString1066, vbInformation, StringTable.GetString1067)
                Me.GetTextBox2.Focus()
            ElseIf Me.RegionComboBox.Text.Trim = StringTable.EmptyText And (DataHelpers.RegionModeB Or DataHelpers.RegionModeA Or DataHelpers.RegionModeC) Then

                MsgBox(StringTable.GetString1068, vbInformation, StringTable.GetString1067)
                Me.RegionComboBox.Focus()
            ElseIf Me.GetTextBox2.Text.Trim = StringTable.EmptyText And Not Me.AmountTextbox.Value = 0 And Mode = BalanceTools.Choice02 Then
                MsgBox(StringTable.GetString1066, vbInformation, StringTable.GetString1067)
                Me.GetTextBox2.Focus()
                Return False
            ElseIf ValidateEntry() Then
                If Me.EntryDate.IsBlankDate(StringTable.EmptyText, False) Then
                    MsgBox(StringTable.GetString1069, vbInformation, StringTable.GetString1067)
                    Me.EntryDate.Focus()
                ElseIf Not DateHelper.IsDateInRange(Me.EntryDate.Text, StringTable.GetString1070 & DataHelpers.RunCounter, StringTable.GetString1071 & DataHelpers.RunCounter + 1) Then
                    Me.EntryDate.Focus()
                ElseIf Me.AmountTextbox.Value = 0 And Mode = BalanceTools.Choice01 Then
                    MsgBox(StringTable.GetString1072, vbInformation, StringTable.GetString1067)
                    Me.AmountTextbox.Focus()
                Else
                    saved = True
                    If Mode = BalanceTools.Choice02 Then
                        If CurrentCode > 0 And Me.AmountTextbox.Value = 0 And Me.VoucherNoTextbox.Text.Trim() <> StringTable.EmptyText Then
                            If MsgBox(StringTable.GetString1073, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                                Me.GetTextBox2.Focus()
                                Return False
                            End If
                        ElseIf CurrentCode = 0 And Me.AmountTextbox.Value = 0 And Me.VoucherNoTextbox.Text.Trim() <> StringTable.EmptyText Then
                            If MsgBox(StringTable.GetString1074, MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                                Me.GetTextBox2.Focus()
                                Return False
                            End If
                        End If
                    End If
                    If HasPrinted = False And _initialized = False Then


                        _pageIndex = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.EntryTableName, -1)


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1075 & _pageIndex & StringTable.GetString1076 & RecordId & StringTable.GetString1076 & Mode & StringTable.InsertSuffix, True, True, StringTable.GetString1077 & _pageIndex)
                        PendingCount += 1
                        _initialized = True

                        If Mode = BalanceTools.Choice02 And Me.VoucherNoTextbox.Value > 0 Then

                            If DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1078 & Me.VoucherNoTextbox.Value & StringTable.GetString1079 & RecordId, True) > 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1080 & RecordId, True, True, StringTable.EmptyText)
                            End If
                            Try
                                If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                                    If DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString1081 & Me.VoucherNoTextbox.Value & StringTable.GetString1079 & RecordId, False) > 0 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1082 & RecordId, False, True, StringTable.EmptyText)
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Else
                        If Mode = BalanceTools.Choice01 And SavedRecordNumber > 0 Then
                            If SavedRecordNumber > 0 Then
                                previousCode = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString1083 & _pageIndex, True)
                                hasPrevious = True
                            End If
                        End If
                        SaveCurrentRecord()
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1084 & Me.EntryDate.SetDateInSaveFormat() & StringTable.GetString1085 & Me.ValueDate.SetDateInSaveFormat() & StringTable.GetString1086 & Me.VoucherNoTextbox.Text.Trim().Replace("'", "''") & StringTable.GetString1087 & CurrentCode & StringTable.GetString1088 & CurrentNumber & StringTable.GetString1089 & Me.GetTextBox2.Text.Replace("'", "''") & StringTable.GetString1090 & CurrentText & StringTable.GetString1091 & Me.AmountTextbox.Value & StringTable.GetString1092 & (Me.AmountTextbox.Value * IIf(Mode = BalanceTools.Choice02, -1, 1)) & StringTable.GetString1093 & Me.RemarkTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1095 & Me.SecondComboBox.Text.Trim & StringTable.GetString1096 & Me.FirstComboBox.Text.Trim & StringTable.GetString1094 & StringTable.GetString1097 & Me.DescriptionTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1098 & Me.TypeComboBox.Text & StringTable.GetString1099 & Me.TypeComboBox.SelectedIndex + 1 & StringTable.GetString1100 & _pageIndex, True, True, StringTable.EmptyText())


                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1101 & IIf(Me.OptionCheck.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1103 & Me.InputTextTwo.Text.Replace("'", "''") & StringTable.GetString1104 & Me.DateValue.SetDateInSaveFormat & StringTable.GetString1105 & Me.ModifiedTextbox.Value & StringTable.GetString1106 & Me.InputTextOne.Text.Replace("'", "''") & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText())
                    If Me.OptionCheck.Checked Then
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1108 & Me.InputTextTwo.Text.Trim.Replace("'", "''") & StringTable.GetString1109 & Me.DateValue.SetDateInSaveFormat & StringTable.GetString1110 & Me.InputTextOne.Text.Replace("'", "''") & StringTable.GetString1111 & Me.VoucherNoTextbox.Text.Replace("'", "''") & StringTable.GetString1112 & Me.EntryDate.SetDateInSaveFormat & StringTable.GetString1113 & Me.HelpBox.Text.Replace("'", "''") & StringTable.GetString1114 & RecordId & StringTable.GetString1115 & DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1116 & RecordId, True) & StringTable.GetString1117 & _pageIndex, False, True, StringTable.EmptyText())
                    End If
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1118 & IIf(Me.MarkCheckBox.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1119 & IIf(Me.GetCheckBox2.Checked, StringTable.GetString1018, StringTable.GetString1102) & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1120 & Me.GetComboBox12.SelectedIndex & StringTable.GetString1121 & _pageIndex, False, True, StringTable.EmptyText())


                    Dim documentNo As String = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString1122 & _pageIndex, True)
                    If documentNo.Trim = StringTable.EmptyText Then
                        Dim serial As Integer = 0
                        serial = Val(DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetString1123 & Me.EntryDate.SetDateInSaveFormat() & StringTable.GetString1124 & Mode, True)) + 1
                        documentNo = StringTable.CachedString700
                        If DataHelpers.RegionModeB Or DataHelpers.RegionModeA Or DataHelpers.RegionModeC Then
                            documentNo += StringTable.GetString1125 & Mid(Me.RegionComboBox.Text, 1, 1) & StringTable.GetString1125 & UCase(Mid(Me.EntryDate.GetMonStr(StringTable.EmptyText), 1, 3)) & StringTable.GetString1125 & Me.EntryDate.GetDay(StringTable.EmptyText) & StringTable.GetString1125 & DataHelpers.PadNumber(serial, 2, "0"c)
                        Else
                            documentNo += StringTable.GetString1125 + UCase(Mid(Me.EntryDate.GetMonStr(StringTable.EmptyText), 1, 3)) & StringTable.GetString1125 & Me.EntryDate.GetDay(StringTable.EmptyText) & StringTable.GetString1125 & DataHelpers.PadNumber(serial, 2, "0"c)
                        End If


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1126 & documentNo & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText())
                    End If


                    Dim values As Object = Nothing
                    Dim linkedId As Integer = 0
                    Dim linkedCode As Integer = 0
                    If Me.GetCheckBox12.Checked And Me.GetHelpBox1.Text.Trim <> StringTable.EmptyText Then
                        Dim linkedMode As Integer = IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice02, BalanceTools.Choice01)
                        linkedCode = Me.GetHelpBox1.HelpValues(Me.GetHelpBox1.HelpValues.Length - 1)


                        linkedId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.EntryTableName, -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1127 & linkedId & StringTable.GetString1076 & linkedCode & StringTable.GetString1076 & linkedMode & StringTable.GetString1128 & _pageIndex & StringTable.GetString1129, True, True, StringTable.GetString1077 & linkedId)


                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1130 & _pageIndex & StringTable.GetString1131 & RecordId & StringTable.GetString1132 & Me.EntryDate.SetDateInSaveFormat() & StringTable.GetString1085 & Me.ValueDate.SetDateInSaveFormat() & StringTable.GetString1087 & CurrentCode & StringTable.GetString1088 & CurrentNumber & StringTable.GetString1089 & Me.GetTextBox2.Text.Replace("'", "''") & StringTable.GetString1090 & CurrentText & StringTable.GetString1091 & Me.AmountTextbox.Value & StringTable.GetString1092 & (Me.AmountTextbox.Value * IIf(linkedMode = BalanceTools.Choice02, -1, 1)) & StringTable.GetString1093 & Me.RemarkTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1095 & Me.SecondComboBox.Text.Trim & StringTable.GetString1096 & Me.FirstComboBox.Text.Trim & StringTable.GetString1094 & StringTable.GetString1097 & Me.DescriptionTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1098 & Me.TypeComboBox.Text & StringTable.GetString1099 & Me.TypeComboBox.SelectedIndex + 1 & StringTable.GetString1100 & linkedId, False, True, StringTable.EmptyText())
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1133 & ToolModule.GetMon(Me.EntryDate.Text, False) & StringTable.GetString1100 & linkedId, False, True, StringTable.EmptyText())


                        If linkedMode = BalanceTools.Choice02 Then
                            BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.Choice13, BalanceTools.Choice11, Me.AmountTextbox.Value)
                            BalanceTools.WriteAmountLine(linkedCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, Me.AmountTextbox.Value)
                        Else
                            BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, Me.AmountTextbox.Value)
                            BalanceTools.WriteAmountLine(linkedCode, BalanceTools.Choice13, BalanceTools.Choice11, Me.AmountTextbox.Value)
                        End If

                        values = New Object(9) {}
                        values(BalanceTools.AccountColumn) = Me.EntryDate.SetDateInSaveFormat()
                        values(BalanceTools.CategoryColumn) = Me.ValueDate.SetDateInSaveFormat()
                        values(BalanceTools.Choice56) = IIf(linkedMode = BalanceTools.Choice02, CurrentCode, linkedCode)
                        values(BalanceTools.AmountColumn) = Me.AmountTextbox.Value
                        values(BalanceTools.Choice55) = Me.VoucherNoTextbox.Text.Trim
                        values(BalanceTools.Choice53) = IIf(linkedMode = BalanceTools.Choice02, linkedCode, CurrentCode)
                        values(BalanceTools.Choice57) = Me.DescriptionTextbox.Text.Trim
                        values(BalanceTools.Choice59) = linkedId
                        BalanceTools.WriteRecord(values, False, BalanceTools.Choice60)
                    End If


                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1130 & linkedId & StringTable.GetString1131 & linkedCode & StringTable.GetString1046 & _pageIndex, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1134 & IIf(linkedCode > 0, Me.GetHelpBox1.Text, StringTable.EmptyText) & StringTable.GetString1135 & _pageIndex, False, True, StringTable.EmptyText())


                    If CurrentCode > 0 Then


                        If DataHelpers.RegionModeB Or DataHelpers.RegionModeA Or DataHelpers.RegionModeC Then
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1136 & Me.RegionComboBox.Text & StringTable.GetString1107 & _pageIndex, False, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1137 & Me.SearchTextbox.Text & StringTable.GetString1100 & _pageIndex, False, True, StringTable.EmptyText())
                            Me.SaveBranchDetails(_pageIndex, 2015)
                        End If


                        SaveEntries()
                        If Mode = BalanceTools.Choice02 Then
                            BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.Choice13, BalanceTools.Choice11, Me.AmountTextbox.Value)
                            BalanceTools.WriteAmountLine(RecordId, BalanceTools.BackupPrefix, BalanceTools.Choice11, Me.AmountTextbox.Value)
                        Else
                            BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, Me.AmountTextbox.Value)
                            BalanceTools.WriteAmountLine(RecordId, BalanceTools.Choice13, BalanceTools.Choice11, Me.AmountTextbox.Value)
                        End If
                        values = New Object(9) {}
                        values(BalanceTools.AccountColumn) = Me.EntryDate.SetDateInSaveFormat()
                        values(BalanceTools.CategoryColumn) = Me.ValueDate.SetDateInSaveFormat()
                        values(BalanceTools.Choice56) = IIf(Mode = BalanceTools.Choice02, CurrentCode, RecordId)
                        values(BalanceTools.AmountColumn) = Me.AmountTextbox.Value
                        values(BalanceTools.Choice55) = Me.VoucherNoTextbox.Text.Trim
                        values(BalanceTools.Choice53) = IIf(Mode = BalanceTools.Choice02, RecordId, CurrentCode)
                        values(BalanceTools.Choice57) = Me.DescriptionTextbox.Text.Trim
                        values(BalanceTools.Choice59) = _pageIndex
                        BalanceTools.WriteRecord(values, False, BalanceTools.Choice60)

                        If CurrentNumber = BalanceTools.Choice28 Then
                            Dim contraId As Integer = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.GetString1138, -1)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1139 & contraId & StringTable.GetString1076 & CurrentCode & StringTable.GetString1076 & IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) & StringTable.InsertSuffix, True, True, StringTable.GetString1077 & contraId)
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1140 & Me.EntryDate.SetDateInSaveFormat() & StringTable.GetString1085 & Me.ValueDate.SetDateInSaveFormat() & StringTable.GetString1141 & _pageIndex & StringTable.GetString1087 & RecordId & StringTable.GetString1088 & CurrentNumber & StringTable.GetString1089 & Me.HelpBox.Text & StringTable.GetString1090 & BalanceTools.Choice27 & StringTable.GetString1094 & StringTable.GetString1142 & Me.AmountTextbox.Value & StringTable.GetString1092 & (Me.AmountTextbox.Value * IIf(Mode = BalanceTools.Choice01, -1, 1)) & StringTable.GetString1093 & Me.RemarkTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1094 & StringTable.GetString1095 & Me.SecondComboBox.Text.Trim & StringTable.GetString1096 & Me.FirstComboBox.Text.Trim & StringTable.GetString1094 & StringTable.GetString1097 & Me.DescriptionTextbox.Text.Trim.Replace("'", "''") & StringTable.GetString1059 & StringTable.GetString1100 & contraId, True, True, StringTable.EmptyText())
                            DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1143 & ToolModule.GetMon(Me.EntryDate.Text, False) & StringTable.GetString1100 & contraId, False, True, StringTable.EmptyText())
                        End If

                        If hasPrevious Then


                            If previousCode <> CurrentCode Then
                                If SavedRecordNumber > 0 Then
                                    Dim codeName As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1144 & CurrentCode, True)
                                    Dim codeGroup As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1145 & CurrentCode, True)
                                    Dim oldCode As Integer = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1146 & SavedRecordNumber, True)
                                    Dim oldContra As Integer = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1147 & SavedRecordNumber, True)
                                    Dim oldAmount As Integer = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1148 & SavedRecordNumber, True)
                                    Dim oldReference As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1149 & SavedRecordNumber, True)
                                    Dim oldNote As String = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.GetString1150 & SavedRecordNumber, True)
                                    Dim noteSuffix As String = StringTable.EmptyText


                                    BalanceTools.WriteAmountLine(oldContra, BalanceTools.Choice13, BalanceTools.Choice12, oldAmount)
                                    BalanceTools.WriteAmountLine(oldCode, BalanceTools.BackupPrefix, BalanceTools.Choice12, oldAmount)
                                    BalanceTools.WriteStatus(BalanceTools.Choice75, SavedRecordNumber)
                                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1151 & CurrentCode & StringTable.GetString1152 & Me.GetTextBox2.Text.Replace("'", "''") & StringTable.GetString1153 & codeName & StringTable.GetString1154 & codeGroup & StringTable.GetString1107 & SavedRecordNumber, True, True, StringTable.EmptyText())


                                    BalanceTools.WriteAmountLine(CurrentCode, BalanceTools.Choice13, BalanceTools.Choice11, Me.AmountTextbox.Value)
                                    BalanceTools.WriteAmountLine(oldCode, BalanceTools.BackupPrefix, BalanceTools.Choice11, Me.AmountTextbox.Value)
                                    values = New Object(9) {}
                                    values(BalanceTools.AccountColumn) = Me.GetDateBox1.SetDateInSaveFormat()
                                    values(BalanceTools.CategoryColumn) = values(BalanceTools.AccountColumn)
                                    values(BalanceTools.Choice56) = CurrentCode
                                    values(BalanceTools.AmountColumn) = oldAmount
                                    values(BalanceTools.Choice55) = oldReference
                                    values(BalanceTools.Choice53) = oldCode
                                    values(BalanceTools.Choice57) = oldNote & StringTable.GetString1155 & noteSuffix
                                    values(BalanceTools.Choice59) = SavedRecordNumber
                                    BalanceTools.WriteRecord(values, False, BalanceTools.Choice75)
                                End If
                            End If
                        End If
                    End If
                    DataHelpers.SelectComboValue(Me.SecondComboBox, DataHelpers.SecondComboValue)
                    DataHelpers.SelectComboValue(Me.FirstComboBox, DataHelpers.FirstComboValue)
                End If
            End If
        Catch
            MsgBox(Err.Description, vbInformation, StringTable.GetString1156)
        End Try
        Return saved
    End Function
End Class
End Namespace
