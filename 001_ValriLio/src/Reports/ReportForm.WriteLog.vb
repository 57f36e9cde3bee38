Imports App.Forms
Imports Localization

Namespace Reports
    Partial Public Class ReportForm
        Inherits Form

        Private Function WriteLogRecord(values As Object, itemId As Integer, amount As Double, headerType As Integer, mode As Integer, detailKind As Integer) As Integer
            Try
                If itemId > 0 And amount > 0 Then
                    Dim headerId As Integer = 0
                    Dim sourceId As Integer = 0
                    Dim sourceUnit As Integer = 0
                    Dim sourceName As String = StringTable.DefaultText()
                    Dim sourceCode As String = StringTable.DefaultText()
                    Dim targetId As Integer = 0
                    Dim targetUnit As Integer = 0
                    Dim targetName As String = StringTable.DefaultText()
                    Dim targetCode As String = StringTable.DefaultText()
                    If mode = BalanceTools.BackupPrefix Then
                        sourceName = CStr(values(0))
                        sourceCode = CStr(values(1))
                        sourceUnit = CInt(values(2))
                        sourceId = CInt(values(3))
                        targetName = CStr(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.NameQuery() & itemId, True))
                        targetCode = CStr(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8767() & itemId, True))
                        targetUnit = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7245() & itemId, True))
                        targetId = itemId
                    Else
                        sourceName = CStr(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.NameQuery() & itemId, True))
                        sourceCode = CStr(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.GetString8767() & itemId, True))
                        sourceUnit = CInt(DataHelpers.ExecuteScalar(DataHelpers.ConnectionHolder.connectionString, StringTable.StringAt7245() & itemId, True))
                        sourceId = itemId
                        targetName = CStr(values(0))
                        targetCode = CStr(values(1))
                        targetUnit = CInt(values(2))
                        targetId = CInt(values(3))
                    End If
                    headerId = DataHelpers.QueryInteger(DataHelpers.ConnectionHolder2.connectionString, StringTable.NewIdQuery(), -1)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertHeaderStart() & headerId & StringTable.GetString1076() & headerType & StringTable.InsertHeaderEnd(), True, False, StringTable.StringAt7280() & headerId)
                    DataHelpers.ExecuteNonQuery(DataHelpers.ConnectionHolder2.connectionString, StringTable.InsertDetailStart() & headerId _
                        & StringTable.HeaderIdPart() & headerId _
                        & StringTable.SessionPart() & DataHelpers.ConnectionHolder2.Settings(StringTable.CachedString723()).ToString() _
                        & StringTable.KindPart() & detailKind _
                        & StringTable.TargetIdPart() & targetId _
                        & StringTable.SourceIdPart() & sourceId _
                        & StringTable.SourceUnitPart() & sourceUnit _
                        & StringTable.TargetUnitPart() & targetUnit _
                        & StringTable.GetString1092() & amount _
                        & StringTable.SourceNamePart() & Replace(sourceName, "'", "''") _
                        & StringTable.SourceCodePart() & Replace(sourceCode, "'", "''") _
                        & StringTable.TargetNamePart() & Replace(targetName, "'", "''") _
                        & StringTable.TargetCodePart() & Replace(targetCode, "'", "''") _
                        & StringTable.SecondSessionPart() & DataHelpers.ConnectionHolder2.Settings(StringTable.SecondSessionKey()).ToString() _
                        & StringTable.GetString1107() & headerId, True, True, StringTable.DefaultText())
                    BalanceTools.WriteAmountLine(sourceId, CInt(BalanceTools.Choice13), CInt(BalanceTools.Choice11), amount)
                    BalanceTools.WriteAmountLine(targetId, CInt(BalanceTools.BackupPrefix), CInt(BalanceTools.Choice11), amount)
                    Dim record As Object = Nothing
                    record = New Object(9) {}
                    record(BalanceTools.AccountColumn) = DataHelpers.ConnectionHolder2.Settings(StringTable.CachedString723()).ToString()
                    record(BalanceTools.CategoryColumn) = StringTable.DefaultText()
                    record(BalanceTools.Choice56) = sourceId
                    record(BalanceTools.AmountColumn) = amount
                    record(BalanceTools.Choice55) = detailKind
                    record(BalanceTools.Choice53) = targetId
                    record(BalanceTools.Choice57) = DataHelpers.ConnectionHolder2.Settings(StringTable.SecondSessionKey()).ToString()
                    record(BalanceTools.Choice59) = headerType
                    BalanceTools.WriteRecord(record, False, CInt(BalanceTools.Choice62))
                End If
            Catch ex As Exception
            End Try
        End Function
    End Class
End Namespace
