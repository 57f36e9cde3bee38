Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.IO.IsolatedStorage

Imports System.Security.Cryptography
Imports mySWTOOL.melraRel
Imports MessagingToolkit.Barcode
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Forms
Imports DataEntry
Imports Localization

Namespace App
Partial Public Class ReportForm4
    Inherits System.Windows.Forms.Form
    Public Function ProcessRecord(record As Object, primaryRows As ArrayList, reportRows As ArrayList, secondaryRows As ArrayList, Optional ByRef entryId As Integer = 0) As Boolean
        entryId = 0
        Try
            Dim reportId As Integer = 0
            Dim typeIndex As Integer = IIf(CurrentMode = StringTable.CachedText6210(), ImportModule.RecordValues(ImportModule.PrimaryTypeIndex), ImportModule.RecordValues(ImportModule.SecondaryTypeIndex))
            Dim tableName As String = IIf(CurrentMode = StringTable.StringEntry10868(), StringTable.CachedText1269(), StringTable.CachedText1270())
            Dim typeName As String = StringTable.EmptyText()
            Dim sourceKind As Integer = 1
            Dim sourceLabel As String = StringTable.CachedString552()
            Dim primaryStatus As Integer = 1
            Dim primaryText As String = StringTable.GetCachedString2707()
            If typeIndex > 0 Then
                typeName = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960() & typeIndex, False)
            End If
            Dim categoryId, accountId As Integer
            Dim sourceCode As String
            Dim secondaryStatus, targetId As Integer
            Dim targetName As String
            Dim amounts() As Double

            Dim lateArgs As Object() = New Object() {record(ColumnSlot37)}
            Dim copyBack As Boolean() = New Boolean() {True}
            Dim lateResult As Object = NewLateBinding.LateGet(Nothing, GetType(Strings), StringTable.GetStringSlot2617(), lateArgs, Nothing, Nothing, copyBack)
            If copyBack(0) Then
                record(ColumnSlot37) = lateArgs(0)
            End If
            sourceCode = CStr(lateResult)
            secondaryStatus = 1
            targetId = DataHelpers.TargetObject(DataHelpers.TargetKey)
            targetName = StringTable.EmptyText()
            If targetId > 0 Then
                targetName = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.LazyString1960() & targetId, False)
            End If

            If sourceCode.IndexOf(StringTable.CachedText1480()) > -1 Then
                sourceCode = Mid(sourceCode, sourceCode.ToString.IndexOf(StringTable.CachedText1480()) + 2)
            ElseIf sourceCode.Trim = StringTable.EmptyText() And CurrentMode = StringTable.StringEntry10868() Then
                If record(ColumnSlot54) <> 0 Or record(ColumnSlot55) <> 0 Then
                    sourceCode = DataHelpers.SettingsStore(DataHelpers.SourceCodeKey)
                End If
            End If

            If record(ColumnSlot35) <> StringTable.EmptyText() Then
                sourceCode = UCase(ImportModule.LookupValue(Mid(record(ColumnSlot35), 1, 2)))
            End If

            LookupRow(record(ColumnSlot33), primaryRows, primaryStatus, primaryText)
            LookupRow(record(ColumnSlot38), secondaryRows, secondaryStatus, StringTable.EmptyText())
            If CurrentMode = StringTable.StringEntry10868() Then
                categoryId = BalanceTools.Choice81
                accountId = BalanceTools.Choice10
            Else
                categoryId = BalanceTools.Choice80
                accountId = BalanceTools.Choice09
            End If
            If (sourceCode <> StringTable.EmptyText() And DataHelpers.SettingsStore(DataHelpers.SourceCodeKey) <> sourceCode) Or primaryStatus = 8 Then
                sourceKind = 2
                sourceLabel = StringTable.CachedString553()
            End If
            Try
                If record(ColumnSlot34) <> StringTable.EmptyText() Then
                    reportId = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10982() & IIf(record(ColumnSlot35) <> StringTable.EmptyText(), StringTable.StringEntry10983() & SqlLiteralText(record(ColumnSlot35)) & StringTable.GetString1059(), StringTable.StringEntry10984() & SqlLiteralText(record(ColumnSlot34)) & StringTable.GetString1059()) & StringTable.GetStringSlot2435() & IIf(CurrentMode = StringTable.StringEntry10868(), BalanceTools.Choice29, BalanceTools.Choice38), True)
                    If reportId = 0 Then
                        Dim values(17) As Object
                        ReportHelpers.FillArrayRange(values, StringTable.EmptyText(), 0)
                        values(ColumnKeyB) = record(ColumnSlot34)
                        values(ColumnKeyC) = record(ColumnSlot35)
                        values(ColumnKeyI) = record(ColumnSlot53)
                        values(ColumnKeyJ) = sourceCode
                        values(ColumnKeyQ) = record(ColumnSlot36)

                        reportId = GenerateReport(values, reportRows)
                    End If
                End If
            Catch
            End Try

            entryId = DataHelpers.ExecuteScalar(DataHelpers.Db.connectionString, StringTable.GetCachedString2889() & tableName & StringTable.StringEntry10985() & SqlLiteralText(record(ColumnSlot01)) & StringTable.GetString1059(), False)
            Dim sql As String
            If entryId = 0 Then
                entryId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, tableName, -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.GetText3705() & tableName & StringTable.StringEntry10986() & entryId & StringTable.StringEntry10987() & SqlLiteralText(record(ColumnSlot01)) & StringTable.GetString1129(), False, True, StringTable.GetString1077() & entryId)
                sql = StringTable.CachedText1268() & tableName & StringTable.GetText3713()
                sql += StringTable.GetString8770() & ToolModule.SetDateInSaveFormat(record(ColumnSlot32)) & StringTable.QueryText01() & SqlLiteralText(record(ColumnSlot01)) & StringTable.GetString1094()
                sql += StringTable.QueryText02() & typeIndex & StringTable.QueryText03() & reportId & StringTable.StringEntry10988() & secondaryStatus & StringTable.StringAt7344() & targetId & StringTable.StringEntry10989() & targetName & StringTable.GetString1094()
                sql += StringTable.QueryText04() & typeName & StringTable.QueryText05() & SqlLiteralText(record(ColumnSlot34)) & StringTable.StringAt7346() & SqlLiteralText(record(ColumnSlot35)) & StringTable.StringEntry10990() & SqlLiteralText(record(ColumnSlot53)) & StringTable.GetString1094()
                sql += StringTable.QueryText06() & SqlLiteralText(sourceCode) & StringTable.StringEntry10839() & sourceKind & StringTable.QueryText07() & sourceLabel & StringTable.GetString1094()
                sql += StringTable.StringAt7352() & primaryStatus & StringTable.StringAt7353() & primaryText & StringTable.LocalizedText7719() & record(ColumnSlot46) & StringTable.GetString1076()

                sql += StringTable.StringEntry10991() & IIf(record(ColumnSlot35) <> StringTable.EmptyText(), StringTable.QueryText08(), IIf(CurrentMode = StringTable.CachedText6210(), StringTable.DecodedText3103(), StringTable.QueryText09())) & StringTable.QueryText10() & SqlLiteralText(record(ColumnSlot40)) & StringTable.GetString1094()
                sql += StringTable.StringEntry10992() & SqlLiteralText(record(ColumnSlot39)) & StringTable.StringEntry10993() & SqlLiteralText(record(ColumnSlot39)) & StringTable.StringEntry10994() & SqlLiteralText(record(ColumnSlot39)) & StringTable.StringEntry10995() & record(ColumnSlot52)
                sql += StringTable.GetString1121() & entryId

                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, sql, True, True, StringTable.EmptyText())
            End If
            Try
                Dim monthNumber As Integer = 0
                If Len(record(ColumnSlot32)) > 0 Then
                    monthNumber = ToolModule.GetMon(record(ColumnSlot32), False)
                    DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.CachedText1268() & tableName & StringTable.StringAt7383() & monthNumber & StringTable.GetString1100() & entryId, False, True, StringTable.EmptyText())
                End If
            Catch
            End Try
            record(ColumnSlot45) = Val(record(ColumnSlot45).ToString.Replace(StringTable.GetString1155(), StringTable.EmptyText()))
            ReDim amounts(8)
            If sourceKind = 1 Then
                If record(ColumnSlot46) = 0 Then
                    record(ColumnSlot46) = record(ColumnSlot54) + record(ColumnSlot55)
                Else
                    record(ColumnSlot54) = Math.Round(record(ColumnSlot46) / 2, 3)
                    record(ColumnSlot55) = Math.Round(record(ColumnSlot46) / 2, 3)
                End If
                amounts(1) = record(ColumnSlot54)
                amounts(3) = record(ColumnSlot55)
            Else
                If record(ColumnSlot46) = 0 Then
                    record(ColumnSlot46) = record(ColumnSlot56)
                Else
                    record(ColumnSlot56) = record(ColumnSlot46)
                End If
                amounts(5) = record(ColumnSlot56)
            End If
            If Trim(record(ColumnSlot41)) = StringTable.EmptyText() Then
                record(ColumnSlot41) = record(ColumnSlot46).ToString()
            End If
            If record(ColumnSlot41) <> StringTable.EmptyText() Then
                Dim bookingKey As Integer = 0
                Dim bookingId As Integer = 0
                Dim grossAmount, discount, netAmount, taxRate As Double
                Dim bookingSql As String
                Try
                    bookingKey = DataHelpers.ExecuteScalar(DataHelpers.DataConnection.connectionString, StringTable.StringEntry10768() & SqlLiteralText(record(ColumnSlot41)) & StringTable.GetString1059(), True)
                    If bookingKey = 0 Then
                        Dim bookingValues(12) As Object
                        ReportHelpers.FillArrayRange(bookingValues, StringTable.EmptyText(), 0)
                        bookingValues(ColumnSlot01) = 1
                        bookingValues(ColumnSlot19) = IIf(Mid(record(ColumnSlot42), 1, 1) = StringTable.CachedText1437(), StringTable.DecodedText3271(), StringTable.GetStringSlot2440())
                        bookingValues(ColumnSlot20) = record(ColumnSlot41)
                        bookingValues(ColumnSlot21) = record(ColumnSlot51)
                        bookingValues(ColumnSlot22) = record(ColumnSlot46)
                        bookingValues(ColumnSlot23) = 0
                        bookingValues(ColumnSlot24) = 0
                        bookingValues(ColumnSlot25) = 0
                        bookingValues(ColumnSlot26) = record(ColumnSlot43)

                        bookingKey = ImportRow(bookingValues)
                    End If
                Catch
                    Throw
                End Try
                bookingId = DataHelpers.GetNextId(DataHelpers.Db.connectionString, StringTable.QueryText11(), -1)
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, StringTable.QueryText12() & bookingId & StringTable.GetString1076() & categoryId & StringTable.GetString1076() & accountId & StringTable.GetString1076() & entryId & StringTable.QueryText13(), False, True, StringTable.GetString1077() & bookingId)
                If record(ColumnSlot44) <= 0 Then
                    record(ColumnSlot44) = 1
                End If
                If record(ColumnSlot45) <= 0 Then
                    record(ColumnSlot45) = 1
                End If

                grossAmount = Math.Round(record(ColumnSlot44) * record(ColumnSlot45), 2)
                discount = IIf(record(_syncRoot) > 0, Math.Round(grossAmount * record(_syncRoot) / 100, 2), record(ColumnSlot47))
                netAmount = Math.Round(grossAmount - discount, 2)
                taxRate = Val(record(ColumnSlot52)) / 100

                If taxRate <> 0 Then
                    If sourceKind = 1 Then
                        amounts(2) = Math.Round(netAmount * amounts(1) / 100 * taxRate, 2)
                        amounts(4) = Math.Round(netAmount * amounts(3) / 100 * taxRate, 2)
                    Else
                        amounts(6) = Math.Round(netAmount * amounts(5) / 100 * taxRate, 2)
                    End If
                Else
                    If sourceKind = 1 Then
                        amounts(2) = Math.Round(netAmount * amounts(1) / 100, 2)
                        amounts(4) = Math.Round(netAmount * amounts(3) / 100, 2)
                    Else
                        amounts(6) = Math.Round(netAmount * amounts(5) / 100, 2)
                    End If
                End If

                amounts(7) = record(ColumnSlot50)
                amounts(8) = record(ColumnSlot49)
                If amounts(8) = 0 And amounts(7) <> 0 Then
                    amounts(8) = Math.Round(netAmount * amounts(7) / 100, 2)
                End If
                amounts(0) = Math.Round(amounts(2) + amounts(4) + amounts(6) + amounts(8), 2)
                bookingSql = StringTable.StringEntry10996()
                bookingSql += StringTable.GetString8770() & ToolModule.SetDateInSaveFormat(record(ColumnSlot32)) & StringTable.QueryText14() & SqlLiteralText(record(ColumnSlot01)) & StringTable.GetString1094()

                bookingSql += StringTable.GetString8581() & bookingKey & StringTable.QueryText15() & SqlLiteralText(record(ColumnSlot41)) & StringTable.QueryText16() & SqlLiteralText(record(ColumnSlot51)) & StringTable.GetString1087() & reportId & StringTable.LocalizedText7715() & targetId & StringTable.GetString1076()
                bookingSql += StringTable.LocalizedText7717() & SqlLiteralText(record(ColumnSlot43)) & StringTable.QueryText05() & SqlLiteralText(record(ColumnSlot34)) & StringTable.QueryText17() & record(ColumnSlot44) & StringTable.GetString1076()

                bookingSql += StringTable.StringEntry10997() & record(ColumnSlot45) & StringTable.GetString8586() & grossAmount & StringTable.QueryText18() & record(_syncRoot) & StringTable.StringEntry10820()
                bookingSql += StringTable.StringEntry10998() & record(ColumnSlot47) & StringTable.StringEntry10999() & netAmount & StringTable.StringEntry11000() & record(ColumnSlot46) & StringTable.GetString1076()
                bookingSql += StringTable.StringEntry11001() & amounts(1) & StringTable.StringEntry10823() & amounts(2) & StringTable.StringEntry11002() & amounts(3) & StringTable.StringEntry11003() & amounts(4) & StringTable.StringEntry10830() & amounts(5) & StringTable.StringEntry10824() & amounts(6) & StringTable.StringEntry10831() & amounts(7) & StringTable.StringEntry11004() & amounts(8) & StringTable.GetString1076()
                bookingSql += StringTable.StringEntry11005() & record(ColumnSlot45) & StringTable.StringEntry11006() & netAmount & StringTable.StringEntry11007() & (netAmount + amounts(0)) & StringTable.GetString8936() & record(ColumnSlot45) & StringTable.GetString1076()
                bookingSql += StringTable.StringEntry11008() & netAmount & StringTable.LocalizedText7761() & (netAmount + amounts(0)) & StringTable.StringEntry11009() & netAmount & StringTable.StringEntry11010() & netAmount
                bookingSql += StringTable.GetString1121() & bookingId
                DataHelpers.ExecuteNonQuery(DataHelpers.Db.connectionString, bookingSql, True, True, StringTable.EmptyText())
            End If
        Catch e As Exception
            MsgBox(Err.Description)
            Return False
        End Try
        Return True
    End Function

    Private Function SqlLiteralText(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
        Return CStr(value).Replace("'", "''")
    End Function
End Class
End Namespace
