Imports Localization
Imports App.Forms

Namespace DataEntry
Partial Public Class BankImportForm
    Inherits Form

    Private Sub ProcessSelectedRows(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim entryId As Int32 = 0, rowIndex As Int32 = 0
        Dim exists As Boolean = False, canSave As Boolean = True
        Dim errorText = StringTable.EmptyText, direction As Int32, rowValues(15)
        Dim savedCount As Int32 = 0

        Dim recordKey As String = ImportModule.RecordValues(CInt(ImportModule.CurrentIndex))
        Dim lookupValue1 As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1946 & ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)), True)
        Dim lookupValue2 As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1947 & ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)), True)
        Dim lookupValue3 As String = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LazyString1948 & ImportModule.RecordValues(CInt(ImportModule.CurrentIndex)), True)
        If ItemsGrid.RowCount > 0 Then ItemsGrid.Rows(0).Cells(chkSelect.Name).Selected = True
        For rowIndex = 0 To ItemsGrid.RowCount - 1 Step 1
            If CBool(ItemsGrid.Rows(rowIndex).Cells(SelectColumn.Name).Value) Then

                If ItemsGrid.Rows(rowIndex).Cells(chkSelect.Name).Value.ToString.Trim() <> StringTable.EmptyText And ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value.ToString.Trim <> StringTable.EmptyText Then
                    exists = DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23545 & WarehouseId & StringTable.LookupString23546 & SqlText(ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value.ToString.Trim) & StringTable.LookupString23547 & SqlText(ItemsGrid.Rows(rowIndex).Cells(NameColumn.Name).Value.ToString.Trim), True) > 0
                    canSave = True : errorText = StringTable.EmptyText
                    If exists Then
                        errorText &= StringTable.LookupString23548 & ItemsGrid.Rows(rowIndex).Cells(chkSelect.Name).Value.ToString.Trim & StringTable.LookupString23549
                    End If
                    If errorText <> StringTable.EmptyText Then canSave = False
                    If canSave Then
                        savedCount += 1

                        rowValues(1) = ItemsGrid.Rows(rowIndex).Cells(NameColumn.Name).Value : rowValues(2) = ItemsGrid.Rows(rowIndex).Cells(PathColumn.Name).Value.ToString()
                        rowValues(3) = ItemsGrid.Rows(rowIndex).Cells(DateColumn.Name).Value.ToString : rowValues(4) = ItemsGrid.Rows(rowIndex).Cells(StatusColumn.Name).Value.ToString() : rowValues(5) = ItemsGrid.Rows(rowIndex).Cells(ErrorColumn.Name).Value.ToString()
                        rowValues(6) = ItemsGrid.Rows(rowIndex).Cells(colmakho.Name).Value.ToString() : rowValues(7) = ItemsGrid.Rows(rowIndex).Cells(ColSL1kiện.Name).Value : rowValues(8) = ItemsGrid.Rows(rowIndex).Cells(ColSL1Phần.Name).Value
                        rowValues(9) = ItemsGrid.Rows(rowIndex).Cells(ColSL1SP.Name).Value : rowValues(10) = ItemsGrid.Rows(rowIndex).Cells(chkSelect.Name).Value : rowValues(11) = ItemsGrid.Rows(rowIndex).Cells(ColDvt2.Name).Value
                        rowValues(12) = ItemsGrid.Rows(rowIndex).Cells(ColTiLeQuyDoiT1.Name).Value : rowValues(13) = ItemsGrid.Rows(rowIndex).Cells(Colslt1.Name).Value : rowValues(14) = ItemsGrid.Rows(rowIndex).Cells(Colslt2.Name).Value


                        Try
                            direction = IIf(ItemsGrid.Rows(rowIndex).Cells(colmakho.Name).Value.ToString.ToUpper.Substring(0, 2) = StringTable.StringAt20383, BalanceTools.Choice01, BalanceTools.Choice02)
                        Catch
                            direction = IIf(ItemsGrid.Rows(rowIndex).Cells(colmakho.Name).Value.ToString = StringTable.StringAt20383, BalanceTools.Choice01, BalanceTools.Choice02)
                        End Try
                        If rowValues(11) = BalanceTools.Choice27 Then
                            'mã vch
                            entryId = DataHelpers.GetIntValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.IdQuery, -1)
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1075 & entryId & StringTable.GetString1076 & WarehouseId & StringTable.GetString1076 & direction & StringTable.EntrySuffix, True, True, StringTable.EmptyText)
                            'bảng kê nhập kho
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1084 & SqlText(rowValues(3)) & StringTable.GetString1085 & SqlText(rowValues(3)) & StringTable.GetString1094 & StringTable.SegmentA & SqlText(rowValues(4)) & StringTable.GetString1087 & recordKey & StringTable.GetString1088 & lookupValue3 & StringTable.SegmentB & StringTable.SegmentC & lookupValue1 & StringTable.GetString1090 & lookupValue2 & StringTable.GetString1094 & StringTable.GetString1142 & rowValues(7) & StringTable.GetString1092 & IIf(direction = BalanceTools.Choice02, -1, 1) * rowValues(7) & StringTable.LookupString23550 & StringTable.GetString1095 & SqlText(rowValues(5)) & StringTable.LookupString23551 & StringTable.GetString1097 & SqlText(rowValues(12)) & StringTable.LookupString23552 & StringTable.GetString1100 & entryId, True, True, StringTable.EmptyText)
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23553 & SqlText(rowValues(2)) & StringTable.LookupString23554 & SqlText(rowValues(1)) & StringTable.GetString1100 & entryId, True, True, StringTable.EmptyText)
                            If direction = BalanceTools.Choice01 Then ' nếu nhập hàng
                                BalanceTools.WriteAmountLine(recordKey, BalanceTools.BackupPrefix, BalanceTools.Choice11, rowValues(7))
                                BalanceTools.WriteAmountLine(WarehouseId, BalanceTools.Choice13, BalanceTools.Choice11, rowValues(7))
                            ElseIf direction = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(recordKey, BalanceTools.Choice13, BalanceTools.Choice11, rowValues(7))
                                BalanceTools.WriteAmountLine(WarehouseId, BalanceTools.BackupPrefix, BalanceTools.Choice11, rowValues(7))
                            End If
                            Dim entryValues = Nothing
                            entryValues = New Object(9) {}
                            If direction = BalanceTools.Choice01 Then
                                entryValues(BalanceTools.AccountColumn) = rowValues(3)
                                entryValues(BalanceTools.CategoryColumn) = rowValues(3)
                                entryValues(BalanceTools.Choice56) = WarehouseId
                                entryValues(BalanceTools.AmountColumn) = rowValues(7)
                                entryValues(BalanceTools.Choice55) = rowValues(2)
                                entryValues(BalanceTools.Choice53) = recordKey
                                entryValues(BalanceTools.Choice57) = rowValues(12)
                                entryValues(BalanceTools.Choice59) = entryId
                                BalanceTools.WriteRecord(entryValues, False, BalanceTools.Choice60)
                            ElseIf direction = BalanceTools.Choice02 Then
                                entryValues(BalanceTools.AccountColumn) = rowValues(3)
                                entryValues(BalanceTools.CategoryColumn) = rowValues(3)
                                entryValues(BalanceTools.Choice56) = recordKey
                                entryValues(BalanceTools.AmountColumn) = rowValues(7)
                                entryValues(BalanceTools.Choice55) = rowValues(2)
                                entryValues(BalanceTools.Choice53) = WarehouseId
                                entryValues(BalanceTools.Choice57) = rowValues(12)
                                entryValues(BalanceTools.Choice59) = entryId
                                BalanceTools.WriteRecord(entryValues, False, BalanceTools.Choice60)
                            End If
                            Dim reverseDirection As Int32 = IIf(direction = BalanceTools.Choice01, BalanceTools.Choice02, BalanceTools.Choice01)
                            Dim transferId As Int32 = DataHelpers.GetIntValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.IdQuery, -1)
                            Dim targetId As Int32 = rowValues(9)

                            'mã vch
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1127 & transferId & StringTable.GetString1076 & targetId & StringTable.GetString1076 & reverseDirection & StringTable.GetString1160 & CallByName(rowValues(4), StringTable.GetCachedString2860, CallType.Get) & StringTable.GetString1129, True, True, StringTable.GetString1077 & transferId)
                            'bảng kê nhập kho
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1130 & entryId & StringTable.GetString1131 & WarehouseId & StringTable.GetString1132 & SqlText(rowValues(3)) & StringTable.GetString1085 & SqlText(rowValues(3)) & StringTable.GetString1094 & StringTable.StringEntry10843 & recordKey & StringTable.GetString1088 & lookupValue3 & StringTable.SegmentB & StringTable.SegmentC & lookupValue1 & StringTable.GetString1090 & lookupValue2 & StringTable.GetString1094 & StringTable.GetString1142 & rowValues(7) & StringTable.GetString1092 & IIf(reverseDirection = BalanceTools.Choice02, -1, 1) * rowValues(7) & StringTable.LookupString23550 & StringTable.GetString1095 & SqlText(rowValues(5)) & StringTable.LookupString23551 & StringTable.GetString1097 & SqlText(rowValues(12)) & StringTable.LookupString23552 & StringTable.GetString1100 & transferId, False, True, StringTable.EmptyText)
                            If reverseDirection = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(recordKey, BalanceTools.Choice13, BalanceTools.Choice11, rowValues(7))
                                BalanceTools.WriteAmountLine(targetId, BalanceTools.BackupPrefix, BalanceTools.Choice11, rowValues(7))
                            Else
                                BalanceTools.WriteAmountLine(recordKey, BalanceTools.BackupPrefix, BalanceTools.Choice11, rowValues(7))
                                BalanceTools.WriteAmountLine(targetId, BalanceTools.Choice13, BalanceTools.Choice11, rowValues(7))
                            End If
                            entryValues = Nothing
                            entryValues = New Object(9) {}
                            entryValues(BalanceTools.AccountColumn) = rowValues(3)
                            entryValues(BalanceTools.CategoryColumn) = rowValues(3)
                            entryValues(BalanceTools.Choice56) = IIf(reverseDirection = BalanceTools.Choice02, recordKey, targetId)
                            entryValues(BalanceTools.AmountColumn) = rowValues(7)
                            entryValues(BalanceTools.Choice55) = rowValues(2)
                            entryValues(BalanceTools.Choice53) = IIf(reverseDirection = BalanceTools.Choice02, targetId, recordKey)
                            entryValues(BalanceTools.Choice57) = rowValues(12)
                            entryValues(BalanceTools.Choice59) = transferId
                            BalanceTools.WriteRecord(entryValues, False, BalanceTools.Choice60)
                            'chuyển kho
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1130 & transferId & StringTable.GetString1131 & targetId & StringTable.GetString1046 & entryId, False, True, StringTable.EmptyText)
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1134 & IIf(targetId > 0, rowValues(10), StringTable.EmptyText) & StringTable.GetString1135 & entryId, False, True, StringTable.EmptyText)
                        Else
                            'mã vch
                            entryId = DataHelpers.GetIntValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.IdQuery, -1)
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1075 & entryId & StringTable.GetString1076 & WarehouseId & StringTable.GetString1076 & direction & StringTable.EntrySuffix, True, True, StringTable.EmptyText)
                            'bảng kê nhập kho
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.GetString1084 & SqlText(rowValues(3)) & StringTable.GetString1085 & SqlText(rowValues(3)) & StringTable.GetString1094 & StringTable.SegmentA & SqlText(rowValues(4)) & StringTable.GetString1087 & SqlText(rowValues(9)) & StringTable.GetString1088 & SqlText(rowValues(11)) & StringTable.SegmentB & StringTable.SegmentC & SqlText(rowValues(10)) & StringTable.GetString1090 & SqlText(rowValues(11)) & StringTable.GetString1094 & StringTable.GetString1142 & rowValues(7) & StringTable.GetString1092 & IIf(direction = BalanceTools.Choice02, -1, 1) * rowValues(7) & StringTable.LookupString23550 & StringTable.GetString1095 & SqlText(rowValues(5)) & StringTable.LookupString23551 & StringTable.GetString1097 & SqlText(rowValues(12)) & StringTable.LookupString23552 & StringTable.GetString1100 & entryId, True, True, StringTable.EmptyText)
                            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.LookupString23553 & SqlText(rowValues(2)) & StringTable.LookupString23554 & SqlText(rowValues(1)) & StringTable.GetString1100 & entryId, True, True, StringTable.EmptyText)
                            If direction = BalanceTools.Choice01 Then
                                BalanceTools.WriteAmountLine(ItemsGrid.Rows(rowIndex).Cells(ColSL1SP.Name).Value, BalanceTools.BackupPrefix, BalanceTools.Choice11, ItemsGrid.Rows(rowIndex).Cells(ColSL1kiện.Name).Value)
                                BalanceTools.WriteAmountLine(WarehouseId, BalanceTools.Choice13, BalanceTools.Choice11, ItemsGrid.Rows(rowIndex).Cells(ColSL1kiện.Name).Value)
                            ElseIf direction = BalanceTools.Choice02 Then
                                BalanceTools.WriteAmountLine(ItemsGrid.Rows(rowIndex).Cells(ColSL1SP.Name).Value, BalanceTools.Choice13, BalanceTools.Choice11, ItemsGrid.Rows(rowIndex).Cells(ColSL1kiện.Name).Value)
                                BalanceTools.WriteAmountLine(WarehouseId, BalanceTools.BackupPrefix, BalanceTools.Choice11, ItemsGrid.Rows(rowIndex).Cells(ColSL1kiện.Name).Value)
                            End If
                            Dim entryValues = Nothing
                            entryValues = New Object(9) {}
                            If direction = BalanceTools.Choice01 Then
                                entryValues(BalanceTools.AccountColumn) = rowValues(3)
                                entryValues(BalanceTools.CategoryColumn) = rowValues(3)
                                entryValues(BalanceTools.Choice56) = WarehouseId
                                entryValues(BalanceTools.AmountColumn) = rowValues(7)
                                entryValues(BalanceTools.Choice55) = rowValues(2)
                                entryValues(BalanceTools.Choice53) = rowValues(9)
                                entryValues(BalanceTools.Choice57) = rowValues(12)
                                entryValues(BalanceTools.Choice59) = entryId
                                BalanceTools.WriteRecord(entryValues, False, BalanceTools.Choice60)
                            ElseIf direction = BalanceTools.Choice02 Then
                                entryValues(BalanceTools.AccountColumn) = rowValues(3)
                                entryValues(BalanceTools.CategoryColumn) = rowValues(3)
                                entryValues(BalanceTools.Choice56) = rowValues(9)
                                entryValues(BalanceTools.AmountColumn) = rowValues(7)
                                entryValues(BalanceTools.Choice55) = rowValues(2)
                                entryValues(BalanceTools.Choice53) = WarehouseId
                                entryValues(BalanceTools.Choice57) = rowValues(12)
                                entryValues(BalanceTools.Choice59) = entryId
                                BalanceTools.WriteRecord(entryValues, False, BalanceTools.Choice60)
                            End If
                        End If
                    End If
                End If
            End If

        Next
        DataHelpers.RunStatement(DataHelpers.ConnectionHolder2.connectionString, StringTable.CleanupQuery, StringTable.EmptyText)
        If savedCount > 0 Then LoadRecords(False)
        MsgBox(StringTable.LookupString23555, MsgBoxStyle.Information)
    End Sub

    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

End Class
End Namespace
