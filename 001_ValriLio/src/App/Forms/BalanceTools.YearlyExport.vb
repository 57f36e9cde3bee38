Imports System.Data.OleDb
Imports Localization

Namespace App.Forms
Partial Friend Module BalanceTools

    Public Function ExportYearlyRecords(Optional ByVal recordId As Integer = 0) As Boolean
        Dim total, lineAmount, firstTax, secondTax As Double
        Dim currentId As Integer = recordId
        Dim command As New OleDbCommand(StringTable.CachedString14888() & IIf(recordId = 0, StringTable.EmptyText(), StringTable.GetString1046() & recordId), DataHelpers.ConnectionHolder2.connectionString)
        Dim reader As OleDbDataReader = command.ExecuteReader
        Do While reader.Read
            Try
                currentId = reader(StringTable.KeyFieldText())
                lineAmount = Math.Round(reader(StringTable.CachedString14889()) * reader(StringTable.CachedString14890()), 2)
                total = reader(StringTable.CachedString14889()) + reader(StringTable.GetString14551()) + reader(StringTable.CachedString14891()) + reader(StringTable.CachedString14892()) + reader(StringTable.ResourceString14252()) - (reader(StringTable.CachedText1276()) + reader(StringTable.CachedString14893()) + reader(StringTable.CachedString14894()) + reader(StringTable.ResourceString14251()))
                firstTax = Math.Round(total * reader(StringTable.CachedString14895()), 2)
                secondTax = Math.Round(total * reader(StringTable.CachedString14896()), 2)
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.CachedString14897() & total & StringTable.CachedString14898() & lineAmount & StringTable.CachedString14899() & firstTax & StringTable.CachedString14900() & secondTax & StringTable.GetString1100() & currentId, True, True, StringTable.EmptyText())
            Catch
            End Try
        Loop
        DataHelpers.CloseCommand(command, reader, Nothing)
    End Function

    Public Function ExportAccumulatedTotals() As Boolean
        Dim creditTotal As Double = 0
        Dim debitTotal As Double = 0

        DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.BalanceQueryText() & Choice09, DataHelpers.ConnectionHolder2.connectionString)
        DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
        Do While DataHelpers.ConnectionHolder2.Reader.Read
            If DataHelpers.ConnectionHolder2.Reader(StringTable.CodeFieldText()).ToString().Trim() <> StringTable.EmptyText() Then
                debitTotal = DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.DebitSumText() & Choice10 & StringTable.SumFromText() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2440()) & StringTable.SumWhereText() & DataHelpers.ConnectionHolder2.Reader(StringTable.CodeFieldText()) & StringTable.GetString1059(), True)
                creditTotal = DataHelpers.QueryValue(DataHelpers.ConnectionHolder2.connectionString, StringTable.CreditSumText() & Choice10 & StringTable.SumFromText() & DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2440()) & StringTable.SumWhereText() & DataHelpers.ConnectionHolder2.Reader(StringTable.CodeFieldText()) & StringTable.GetString1059(), True)
            Else
                creditTotal = 0
                debitTotal = 0
            End If
            DataHelpers.RunCommand(DataHelpers.ConnectionHolder2.connectionString, StringTable.BalanceUpdateText() & debitTotal & StringTable.BalanceUpdateSeparator() & Math.Round(creditTotal, 2) & StringTable.GetString1100() & DataHelpers.ConnectionHolder2.Reader(StringTable.KeyFieldText()), True, True, StringTable.EmptyText())
        Loop

        DataHelpers.CloseCommand(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
    End Function
    '---------------------------------------------
    Public Function ComputeAggregate(ByVal mode As Integer, ByVal code As Integer, ByRef result As Double, ByVal initialValue As Double, ByVal defaultValue As Double) As Object
        Dim value As Double = 0.0
        Try
            Dim weightedSum As Double
            Dim quantitySum As Double = 0.0
            weightedSum = 0.0

            value = initialValue

            DataHelpers.ConnectionHolder2.Command = New OleDbCommand(StringTable.VoucherQueryText() & code & StringTable.StringAt22904() & Choice09 & StringTable.CachedText1495(), DataHelpers.ConnectionHolder2.connectionString)
            DataHelpers.ConnectionHolder2.Reader = DataHelpers.ConnectionHolder2.Command.ExecuteReader
            Do While DataHelpers.ConnectionHolder2.Reader.Read
                Select Case mode
                    Case 1
                        quantitySum += DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452())
                        weightedSum += DataHelpers.ConnectionHolder2.Reader(StringTable.GetStringSlot2452()) * DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6073())
                    Case 2
                        'Get the Lowest price
                        If value > 0 Then
                            value = Math.Min(value, CDbl(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6073())))
                        Else
                            value = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6073())
                        End If
                    Case 3
                        'Get the MAX price
                        value = Math.Max(value, CDbl(DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6073())))
                    Case 4
                        value = DataHelpers.ConnectionHolder2.Reader(StringTable.CachedText6073())
                    Case Else
                        value = defaultValue
                End Select
            Loop

            DataHelpers.CloseCommand(DataHelpers.ConnectionHolder2.Command, DataHelpers.ConnectionHolder2.Reader, Nothing)
            'Get Average Price
            If mode = 1 Then
                If quantitySum > 0 Then
                    value = weightedSum / quantitySum
                End If
            End If

            result = value
        Catch
            If DataHelpers.ConnectionHolder2.Reader IsNot Nothing Then DataHelpers.ConnectionHolder2.Reader.Close()
            MsgBox(Err.Description, MsgBoxStyle.Critical)
        End Try
        Return value
    End Function
    '-------------------------------------------------

    Public Function ProcessYearDatabases(ByVal recordCode As Integer, ByVal mode As Integer) As Boolean
        Dim result As Boolean = True
        Dim yearConnection As OleDbConnection = Nothing
        Dim yearPath As String = DataHelpers.PreviousBasePath
        Dim checkQuery As String = StringTable.EmptyText()
        Dim statusQuery As String = StringTable.EmptyText()
        Dim insertQuery As String = StringTable.EmptyText()
        Select Case mode
            Case Choice15
                checkQuery = StringTable.CheckQueryText1() & recordCode
                insertQuery = StringTable.ResourceString14199() & recordCode
                statusQuery = StringTable.LookupString28422() & recordCode
            Case Choice17
                checkQuery = StringTable.CheckQueryText2() & recordCode
                insertQuery = StringTable.LookupString15352() & recordCode
                statusQuery = StringTable.StatusQueryText2() & recordCode
            Case Choice19
                checkQuery = StringTable.CheckQueryText3() & recordCode
                insertQuery = StringTable.InsertQueryText3() & recordCode
                statusQuery = StringTable.StatusQueryText3() & recordCode
            Case Else
                result = False
        End Select

        If result Then
            Dim year As Integer = 0
            Forms2.MainForm.GetProgressForm().GetProgressBar().Maximum = DataHelpers.RunCounter - 2017
            Forms2.MainForm.GetProgressForm().GetProgressBar().Value = 0
            Forms2.MainForm.GetProgressForm().GetProgressBar().Step = 1
            Forms2.MainForm.GetProgressForm().SetMessage(StringTable.EmptyText())

            For year = 2017 To DataHelpers.RunCounter

                Try
                    Forms2.MainForm.GetProgressForm().StepProgress()

                    yearPath = DataHelpers.PreviousBasePath & StringTable.GetString1043() & year

                    If Forms2.FileHelper.FileSystem.DirectoryExists(yearPath) Then

                        If year = DataHelpers.RunCounter Then
                            yearConnection = DataHelpers.ConnectionHolder2.connectionString
                        Else
                            If Forms2.FileHelper.FileSystem.FileExists(yearPath & StringTable.GetCachedText12601()) Then
                                If yearConnection IsNot Nothing Then yearConnection.Close()
                                yearConnection = New OleDbConnection(StringTable.GetString1037() & yearPath & StringTable.GetString1044() & StatusFiles.TitleText)
                                yearConnection.Open()
                            Else
                                Continue For
                            End If
                        End If

                        If DataHelpers.QueryValue(yearConnection, checkQuery, True) > 0 Then
                            result = False
                            If year <> DataHelpers.RunCounter Then
                                yearConnection.Close()
                            End If
                            Exit For
                        End If

                        Dim reader As OleDbDataReader = Nothing
                        Try
                            If result Then
                                If DataHelpers.SettingsStore(DataHelpers.SettingKey) = 2 Then
                                    If year <> DataHelpers.RunCounter Then
                                        yearConnection.Close()
                                    End If

                                    Dim command As New OleDbCommand(StringTable.LoadString31251() & DataHelpers.SettingsStore(DataHelpers.SettingKey) & StringTable.LoadString31252() & DataHelpers.SettingsStore(DataHelpers.SettingFilterKey), DataHelpers.DbSession.connectionString)

                                    reader = command.ExecuteReader
                                    Do While reader.Read
                                        yearPath = DataHelpers.BasePath & StringTable.GetString1043() & reader(StringTable.KeyFieldText()) & StringTable.GetString1043() & year

                                        If Forms2.FileHelper.FileSystem.DirectoryExists(yearPath) Then
                                            If year <> DataHelpers.RunCounter Then
                                                If Forms2.FileHelper.FileSystem.FileExists(yearPath & StringTable.GetCachedText12601()) Then
                                                    If yearConnection IsNot Nothing Then yearConnection.Close()
                                                    yearConnection = New OleDbConnection(StringTable.GetString1037() & yearPath & StringTable.GetString1044() & StatusFiles.TitleText)
                                                    yearConnection.Open()
                                                Else
                                                    Continue Do
                                                End If
                                            End If

                                            If DataHelpers.QueryValue(yearConnection, checkQuery, True) > 0 Then
                                                result = False
                                                If year <> DataHelpers.RunCounter Then
                                                    yearConnection.Close()
                                                End If
                                                Exit Do
                                            End If
                                        End If
                                    Loop

                                    DataHelpers.CloseCommand(command, reader, Nothing)
                                End If
                            End If
                        Catch
                            If reader IsNot Nothing Then reader.Close()
                            result = False
                            MsgBox(Err.Description, MsgBoxStyle.Critical)
                        End Try

                        If Not result Then
                            Exit For
                        End If
                    End If

                Catch
                    If year <> DataHelpers.RunCounter AndAlso yearConnection IsNot Nothing Then yearConnection.Close()
                    result = False
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    Exit For
                End Try

            Next

            If result Then
                DataHelpers.RunCommand(yearConnection, insertQuery, True, True, StringTable.EmptyText())

                If year - 1 <> DataHelpers.RunCounter Then
                    yearConnection.Close()
                End If
                DataHelpers.RunCommand(DataHelpers.ConnectionHolder.connectionString, statusQuery, True, True, StringTable.EmptyText())
            End If

            Forms2.MainForm.GetProgressForm().Close()
        End If

        Return result

    End Function

    Public Sub WriteSignedAmount(ByVal voucherCode As Integer, ByVal entryType As Integer, ByVal direction As Integer, ByVal amount As Double, ByVal connection As OleDbConnection)
        Dim signedAmount As Double = IIf(direction = Choice11, amount, -amount)
        If entryType = Choice13 Then
            DataHelpers.RunCommand(connection, StringTable.CachedString14882() & signedAmount & StringTable.GetString1046() & voucherCode, True, True, StringTable.EmptyText())
        Else
            DataHelpers.RunCommand(connection, StringTable.CachedString14883() & signedAmount & StringTable.GetString1046() & voucherCode, True, True, StringTable.EmptyText())
        End If
        WriteSectionTitle(voucherCode, connection)
    End Sub

    Public Sub WriteSectionTitle(ByVal voucherCode As Integer, ByVal connection As OleDbConnection)
        DataHelpers.RunCommand(connection, StringTable.TotalUpdateText() & IIf(voucherCode > 0, StringTable.GetString1046() & voucherCode, StringTable.EmptyText()), True, True, StringTable.EmptyText())
    End Sub

    Public Sub WriteYearRange(ByVal fromCode As Integer, ByVal toCode As Integer, ByVal connection As OleDbConnection)
        DataHelpers.RunCommand(connection, StringTable.StringEntry11099() & fromCode & StringTable.CachedString14884() & toCode, True, True, StringTable.EmptyText())
    End Sub

    '----------------------------------------------------------------

    Public Sub WriteComparisonRows(ByVal record As Object, ByVal isAdd As Boolean, ByVal voucherNumber As Integer, ByVal sourceConnection As OleDbConnection, ByVal targetConnection As OleDbConnection)
        If isAdd Then WriteYearRange(voucherNumber, CInt(record(Choice59)), targetConnection)

        Dim nextNumber As Integer = DataHelpers.GetNextNumber(targetConnection, StringTable.MaxNumberQueryText(), -1)
        Dim debitName As String = CStr(DataHelpers.QueryValue(sourceConnection, StringTable.NameQueryText() & record(Choice56), True))
        Dim debitAccount As String = CStr(DataHelpers.QueryValue(sourceConnection, StringTable.GetString8767() & record(Choice56), True))
        Dim creditName As String = CStr(DataHelpers.QueryValue(sourceConnection, StringTable.NameQueryText() & record(Choice53), True))
        Dim creditAccount As String = CStr(DataHelpers.QueryValue(sourceConnection, StringTable.GetString8767() & record(Choice53), True))

        DataHelpers.RunCommand(targetConnection, StringTable.CachedString14885() & nextNumber & StringTable.GetString1160() & _
                                record(AccountColumn) & StringTable.LazyString2228() & _
                                record(CategoryColumn) & StringTable.GetString1094() & _
                                record(Choice56) & StringTable.GetString1076() & _
                                record(AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & _
                                record(Choice55) & StringTable.GetString1094() & _
                                record(Choice53) & StringTable.GetString1160() & _
                                record(Choice57) & StringTable.GetString1094() & _
                                record(Choice59) & StringTable.GetString1076() & _
                                voucherNumber & StringTable.CachedString14886() & StringTable.GetString1059() & _
                                debitName & StringTable.LazyString2228() & _
                                debitAccount & StringTable.LazyString2228() & _
                                creditName & StringTable.LazyString2228() & _
                                creditAccount & StringTable.GetString1129(), True, False, StringTable.EmptyText())

        DataHelpers.RunCommand(targetConnection, StringTable.CachedString14885() & (nextNumber + 1) & StringTable.GetString1160() & _
                                record(AccountColumn) & StringTable.LazyString2228() & _
                                record(CategoryColumn) & StringTable.GetString1094() & _
                                record(Choice53) & StringTable.GetString1076() & _
                                -record(AmountColumn) & StringTable.GetString1076() & StringTable.GetString1059() & _
                                record(Choice55) & StringTable.GetString1094() & _
                                record(Choice56) & StringTable.GetString1160() & _
                                record(Choice57) & StringTable.GetString1094() & _
                                record(Choice59) & StringTable.GetString1076() & _
                                voucherNumber & StringTable.CachedString14886() & StringTable.GetString1059() & _
                                debitName & StringTable.LazyString2228() & _
                                debitAccount & StringTable.LazyString2228() & _
                                creditName & StringTable.LazyString2228() & _
                                creditAccount & StringTable.GetString1129(), True, False, StringTable.EmptyText())
    End Sub

End Module
End Namespace
