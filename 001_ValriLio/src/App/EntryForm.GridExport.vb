Imports mySWTOOL.melraRel
Imports App.Forms
Imports Localization

Namespace App
Partial Public Class EntryForm
    Inherits Form

    Private Sub OnExportClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GetGrid13().RowCount <= 1 Then
                MsgBox(StringTable.NoRowsMessage(), MsgBoxStyle.Information)
                GetGrid13().Focus()
                Exit Sub
            End If

            If MsgBox(StringTable.ConfirmSavePrefix() & GetGrid13().RowCount - 1 & StringTable.ConfirmSaveSuffix(), MsgBoxStyle.YesNo) = vbNo Then Exit Sub

            Dim values(9) As Object
            Dim rateText As String = StringTable.EmptyText()
            Dim runningNo As String = StringTable.EmptyText()
            Dim refCode As String = StringTable.EmptyText()
            Dim docNo As String = StringTable.EmptyText()
            Dim monthNo As Integer = 0
            Dim canSave As Boolean
            If Mode = BalanceTools.Choice02 Then
                refCode = CStr(DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.CachedText1444() & CStr(RecordId), True))
            End If

            Forms2.MainForm.GetProgressForm().Begin(StringTable.EmptyText())
            Forms2.MainForm.GetProgressForm().GetProgressBar().Step = 1
            Forms2.MainForm.GetProgressForm().GetProgressBar().Maximum = GetGrid13().RowCount - 1
            For rowIndex As Integer = 0 To GetGrid13().RowCount - 2
                Dim existingRef As String = StringTable.EmptyText()
                If Val(GetGrid13().Item(GetColumn1().Name, rowIndex).Value) > 0 Then
                    _pageIndex = GetGrid13().Item(GetColumn1().Name, rowIndex).Value
                    existingRef = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1122() & CStr(_pageIndex), True)
                    SaveCurrentRecord()
                End If
                values(1) = ToolModule.SetDateInSaveFormat(GetGrid13().Item(GetColumn36().Name, rowIndex).Value)
                If IsNothing(GetGrid13().Item(GetColumn37().Name, rowIndex).Value) Then
                    values(2) = StringTable.EmptyText()
                Else
                    values(2) = Trim(GetGrid13().Item(GetColumn37().Name, rowIndex).Value)
                End If
                If IsNothing(GetGrid13().Item(GetColumn38().Name, rowIndex).Value) Then
                    values(3) = StringTable.EmptyText()
                    CurrentCode = 0
                    CurrentNumber = 0
                    rateText = StringTable.EmptyText()
                Else
                    values(3) = Trim(GetGrid13().Item(GetColumn38().Name, rowIndex).Value)
                    CurrentCode = Val(GetGrid13().Item(GetColumn47().Name, rowIndex).Value)
                    CurrentNumber = Val(GetGrid13().Item(GetColumn45().Name, rowIndex).Value)
                    rateText = GetGrid13().Item(GetColumn46().Name, rowIndex).Value
                End If
                If IsNothing(GetGrid13().Item(GetColumn39().Name, rowIndex).Value) Then
                    values(4) = 0
                Else
                    values(4) = Val(GetGrid13().Item(GetColumn39().Name, rowIndex).Value)
                End If
                If IsNothing(GetGrid13().Item(GetColumn42().Name, rowIndex).Value) Then
                    values(5) = StringTable.EmptyText()
                Else
                    values(5) = Replace(Trim(GetGrid13().Item(GetColumn42().Name, rowIndex).Value), StringTable.GetString1059(), StringTable.EmptyText()).Replace(StringTable.LineBreakText(), StringTable.CachedText1528())
                End If
                If IsNothing(GetGrid13().Item(GetColumn40().Name, rowIndex).Value) Then
                    values(6) = StringTable.EmptyText()
                Else
                    values(6) = Replace(Trim(GetGrid13().Item(GetColumn40().Name, rowIndex).Value), StringTable.GetString1059(), StringTable.EmptyText())
                End If
                If IsNothing(GetGrid13().Item(GetColumn41().Name, rowIndex).Value) Then
                    values(7) = StringTable.EmptyText()
                Else
                    values(7) = Replace(Trim(GetGrid13().Item(GetColumn41().Name, rowIndex).Value), StringTable.GetString1059(), StringTable.EmptyText())
                End If
                Dim typeText As String = Trim(GetGrid13().Item(GetColumn43().Name, rowIndex).Value)
                If typeText = StringTable.CachedString558() Then
                    values(8) = 1
                ElseIf typeText = StringTable.CachedString559() Then
                    values(8) = 2
                ElseIf typeText = StringTable.CachedString560() Then
                    values(8) = 3
                ElseIf typeText = StringTable.CachedString561() Then
                    values(8) = 4
                Else
                    values(8) = 0
                End If

                If values(8) = 0 Then
                    values(9) = 2
                Else
                    values(9) = IIf(Trim(GetGrid13().Item(GetColumn44().Name, rowIndex).Value) = StringTable.CachedString553(), 1, 0)
                End If

                If Mode = BalanceTools.Choice01 Then
                    canSave = (CurrentCode > 0 And values(4) > 0 And values(1) <> StringTable.EmptyText())
                Else
                    canSave = (((CurrentCode > 0 And values(4) > 0) Or values(2) <> StringTable.EmptyText()) And values(1) <> StringTable.EmptyText())
                End If
                If canSave = True Then
                    If Mode = BalanceTools.Choice01 Then
                        refCode = Mid(values(1), 3, 2) & Mid(values(1), 5, 2) & Mid(values(1), 7, 2)
                    End If
                    If existingRef.Trim = StringTable.EmptyText() Then
                        runningNo = Val(DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1123() & values(1) & StringTable.GetString1124() & Mode, True)) + 1
                    Else
                        runningNo = Mid(existingRef, existingRef.Length - 1)
                    End If
                    monthNo = ToolModule.GetMon(values(1), True)
                    docNo = UCase(MonthName(monthNo, True)) & StringTable.GetString1125() & ToolModule.GetDay(values(1), True) & StringTable.GetString1125() & DataHelpers.PadLeft(runningNo, 2, "0"c)
                    If Val(GetGrid13().Item(GetColumn1().Name, rowIndex).Value) = 0 Then
                        _pageIndex = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.IdSequenceName(), -1)
                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1075() & CStr(_pageIndex) & StringTable.GetString1076() & CStr(RecordId) & StringTable.GetString1076() & CStr(Mode) & StringTable.SqlValuesEnd(), True, True, StringTable.GetString1077() & CStr(_pageIndex))
                        If Mode = BalanceTools.Choice02 And Val(values(2)) > 0 Then
                            If DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1078() & Val(values(2)) & StringTable.GetString1079() & RecordId, True) > 0 Then
                                DataHelpers.ExecuteNonQuery(DataHelpers.DataConnection.connectionString, StringTable.GetString1080() & RecordId, True, True, StringTable.EmptyText())
                            End If
                            Try
                                If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                                    If DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1081() & Val(values(2)) & StringTable.GetString1079() & RecordId, False) > 0 Then
                                        DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1082() & RecordId, False, True, StringTable.EmptyText())
                                    End If
                                End If
                            Catch
                            End Try
                        End If
                    End If

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1084() & values(1) & StringTable.GetString1085() & values(1) & StringTable.GetString1094() & StringTable.SqlFieldPart1() & Replace(CStr(values(2)), "'", "''") & StringTable.GetString1087() & CurrentCode & StringTable.GetString1088() & CurrentNumber & StringTable.SqlFieldPart2() & StringTable.SqlFieldPart3() & Replace(CStr(values(3)), "'", "''") & StringTable.GetString1090() & Replace(rateText, "'", "''") & StringTable.GetString1094() & StringTable.GetString1142() _
                        & values(4) & StringTable.GetString1092() & IIf(Mode = BalanceTools.Choice02, -1, 1) * values(4) & StringTable.GetString1093() & refCode & StringTable.GetString1094() & StringTable.GetString1095() & values(6) & StringTable.GetString1096() & values(7) & StringTable.GetString1094() & StringTable.GetString1097() _
                        & values(5) & StringTable.SqlFieldPart4() & StringTable.GetString1100() & _pageIndex, True, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1158() & values(8) & StringTable.GetString1159() & values(9) & StringTable.GetString1121() & _pageIndex, False, True, StringTable.EmptyText())
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlUpdateDate() & values(1) & StringTable.GetString1107() & _pageIndex, False, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.SqlUpdateDocNo() & docNo & StringTable.GetString1107() & CStr(_pageIndex), False, True, StringTable.EmptyText())

                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1133() & CStr(monthNo) & StringTable.GetString1100() & CStr(_pageIndex), False, True, StringTable.EmptyText())

                    If values(4) <> 0 Then
                        If CurrentCode > 0 Then
                            If Mode = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(values(4)))
                                BalanceTools.WriteAmountLine(RecordId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(values(4)))
                            Else
                                BalanceTools.WriteAmountLine(CurrentCode, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), CDbl(values(4)))
                                BalanceTools.WriteAmountLine(RecordId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), CDbl(values(4)))
                            End If

                            Dim entry As Object = Nothing
                            entry = New Object(9) {}
                            entry(BalanceTools.AccountColumn) = values(1)
                            entry(BalanceTools.CategoryColumn) = values(1)
                            entry(BalanceTools.Choice56) = IIf(Mode = BalanceTools.Choice02, CurrentCode, RecordId)
                            entry(BalanceTools.AmountColumn) = values(4)
                            entry(BalanceTools.Choice55) = values(2)
                            entry(BalanceTools.Choice53) = IIf(Mode = BalanceTools.Choice02, RecordId, CurrentCode)
                            entry(BalanceTools.Choice57) = values(5)
                            entry(BalanceTools.Choice59) = _pageIndex
                            BalanceTools.WriteRecord(entry, False, CInt(BalanceTools.Choice60))

                            If CurrentNumber = BalanceTools.Choice28 Then
                                Dim sourceId As Integer = _pageIndex
                                Dim newId As Integer = DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1138(), -1)
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1139() & CStr(newId) & StringTable.GetString1076() & CStr(CurrentCode) & StringTable.GetString1076() & IIf(Mode = BalanceTools.Choice01, BalanceTools.Choice04, BalanceTools.Choice03) & StringTable.SqlValuesEnd(), True, True, StringTable.GetString1077() & CStr(newId))
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1140() & values(1) & StringTable.GetString1085() & values(1) & StringTable.GetString1094() & StringTable.SqlFieldPart5() & sourceId & StringTable.GetString1087() & RecordId & StringTable.GetString1088() & CurrentNumber & StringTable.SqlFieldPart2() & StringTable.SqlFieldPart3() & Replace(DirectCast(HelpBox, TextBox).Text, "'", "''") & StringTable.GetString1090() & HelpBox.HelpValues(1) & StringTable.GetString1094() & StringTable.GetString1142() _
                                    & values(4) & StringTable.GetString1092() & IIf(Mode = BalanceTools.Choice01, -1, 1) * values(4) & StringTable.GetString1093() & refCode & StringTable.GetString1094() & StringTable.GetString1095() & values(6) & StringTable.GetString1096() & values(7) & StringTable.GetString1094() & StringTable.GetString1097() _
                                    & values(5) & StringTable.GetString1059() & StringTable.GetString1100() & newId, True, True, StringTable.EmptyText())
                                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetString1143() & CStr(monthNo) & StringTable.GetString1100() & CStr(newId), False, True, StringTable.EmptyText())
                            End If
                        End If
                    End If
                End If

                Forms2.MainForm.GetProgressForm().StepProgress()
            Next
            Forms2.MainForm.GetProgressForm().Close()
            MsgBox(StringTable.SaveDoneMessage(), MsgBoxStyle.Information)
            ReloadGrid()
            CancelEdit2(sender, e)

        Catch ex As Exception
            Forms2.MainForm.GetProgressForm().Close()
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
End Namespace
